' Runs a multi-tab form's startup, its closing and one of its remote events, and opens related
' programs for the selected account row. On load it checks the CRM operator type. It then reads
' the user and company settings that choose the mail mode, the refresh timer and the tab slot of
' each data panel. Next it sets the initial lock and drag states and builds the field list that
' the warehouse grid selects. On close it saves the non-modal choice and disposes the data
' controls and datasets. Toolbar handlers pack the current account row into parameter objects for
' RunChild or NTSZOOM.ZoomStrIn.
Imports System.Data
Imports System.Diagnostics.Process
Imports System.ComponentModel
Imports System.Data.SqlClient

Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.Utils.Drawing
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports DevExpress.Utils.Menu
Imports DevExpress.Utils.ToolTipControllerShowMode

Imports DevExpress.XtraBars
Imports DevExpress.XtraBars.Docking


Partial Public Class FRMDKKONS
  Inherits FRM__CHIL

#Region "Generic events & methods that call Real-Time method in NTSEntityDataSource"

  ''' <summary>
  ''' Handles a remote event string made of pipe-separated tokens; only a token whose first ten
  ''' characters are "FOCUSCRUS:" triggers an action.
  ''' </summary>
  Public Overrides Sub GestisciEventiEntity(ByVal sender As Object, ByRef e As NTSEventArgs)
    Dim i As Integer = 0, nErr As Integer = 0, clsCldp As CLE__CLDP = Nothing, strMsgErr As String = ""
    Dim dstIn As DataSet = Nothing     ' Dati oggetto in ingresso
    Dim astr() As String
    Dim actrl As Control

    ' Unless IsMyThrowRemoteEvent is true, the method returns here, before the base class sees the
    ' event.
    If Not Me.IsMyThrowRemoteEvent Then Exit Sub

    Call MyBase.GestisciEventiEntity(sender, e)

#If Not Debug Then
    Try
#End If

      ' A trimmed event type shorter than ten characters cannot hold a full ten-character token,
      ' so it is ignored.
      If e.TipoEvento.Trim.Length < 10 Then Exit Sub

      ' Each token is padded to ten characters before the comparison, so short tokens never throw
      ' in Substring. For "FOCUSCRUS:|X", astr(0) matches and "X" is passed on as astr(1).
      astr = e.TipoEvento.Split("|"c)
      For i = 0 To astr.Length - 1
        Select Case astr(i).PadRight(10).Substring(0, 10)

#If Debug Then
          Case "FOCUSCRUS:" : FocusCruscottoCorrente(astr(1))
#Else
            Case "FOCUSCRUS:" : Call FocusCruscottoCorrente(astr(1))
#End If

        End Select
      Next i


#If Not Debug Then
    Catch objEx As Exception
      Dim strTitle As String = CLN__STD.GestError(objEx, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
    End Try
#End If

  End Sub
#End Region


  ''' <summary>
  ''' Moves a data panel into the numbered or lettered slot chosen in the user options and labels
  ''' that slot's container with an accelerator prefix. It returns False only when the release-build
  ''' handler catches an error.
  ''' </summary>
  Public Overridable Function DisponiOggetti(ByVal oPanel As Control) As Boolean         ' True OK Posizionato / False =Not. 
    Dim strPos As String = "0", str As String = ""
#If Not Debug Then
      Try
#End If

    ' The slot key comes from the end of the parent's name: two characters when the second-to-last
    ' one is a digit, otherwise one. A name ending "10" gives "10"; one ending "iA" gives "A".
    str = oPanel.Parent.Name
    If IsNumeric(Mid(str, str.Length - 1, 1)) Then
      str = str.Substring(str.Length - 2)
    Else
      str = str.Substring(str.Length - 1)
    End If

    ' The current slot key is the default value, so with no saved setting the panel stays where it
    ' is. A value that matches no case below also leaves the panel unmoved.
    strPos = CLN__STD.NTSCStr(oMenu.GetSettingBus("BSDKKONS", "OPZIONIUT", ".", oPanel.Name, str, " ", str))
    Select Case strPos
      Case "1" : oPanel.Parent = Me.pnDati1 : Me.pnDati1.Parent.Text = "&1 - " & oPanel.Text
      Case "2" : oPanel.Parent = Me.pnDati2 : Me.pnDati2.Parent.Text = "&2 - " & oPanel.Text
      Case "3" : oPanel.Parent = Me.pnDati3 : Me.pnDati3.Parent.Text = "&3 - " & oPanel.Text
      Case "4" : oPanel.Parent = Me.pnDati4 : Me.pnDati4.Parent.Text = "&4 - " & oPanel.Text
      Case "5" : oPanel.Parent = Me.pnDati5 : Me.pnDati5.Parent.Text = "&5 - " & oPanel.Text
      Case "6" : oPanel.Parent = Me.pnDati6 : Me.pnDati6.Parent.Text = "&6 - " & oPanel.Text
      Case "7" : oPanel.Parent = Me.pnDati7 : Me.pnDati7.Parent.Text = "&7 - " & oPanel.Text
      Case "8" : oPanel.Parent = Me.pnDati8 : Me.pnDati8.Parent.Text = "&8 - " & oPanel.Text
      Case "9" : oPanel.Parent = Me.pnDati9 : Me.pnDati9.Parent.Text = "&9 - " & oPanel.Text
      ' Only slots 1 to 9, 10 and A to C get a mnemonic. "11" has no ampersand, so that slot has
      ' no keyboard shortcut.
      Case "10" : oPanel.Parent = Me.pnDati10 : Me.pnDati10.Parent.Text = "1&0 - " & oPanel.Text
      Case "11" : oPanel.Parent = Me.pnDati11 : Me.pnDati11.Parent.Text = "11 - " & oPanel.Text
      Case "A" : oPanel.Parent = Me.pnDatiA : Me.pnDatiA.Parent.Text = "&A - " & oPanel.Text
      Case "B" : oPanel.Parent = Me.pnDatiB : Me.pnDatiB.Parent.Text = "&B - " & oPanel.Text
      Case "C" : oPanel.Parent = Me.pnDatiC : Me.pnDatiC.Parent.Text = "&C - " & oPanel.Text
    End Select
    Return True

#If Not Debug Then
      Catch objEx As Exception
        Dim strTitle As String = CLN__STD.GestError(objEx, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        Return False
      End Try
#End If

  End Function

  ''' <summary>
  ''' Brings a control into view by selecting the NTSTabPage that contains it. It compares names so
  ''' that an already selected page is not reassigned.
  ''' </summary>
  Public Overridable Function VisualizzaOggetto(ByVal oCtrl As Control) As Boolean       ' True OK Visualizzato / False =Not.
    Dim oCtrlPar As Control = Nothing

#If Not Debug Then
    Try
#End If

    oCtrlPar = oCtrl

    ' Risalgo al Tab Page...
    Do Until oCtrlPar.GetType.ToString.IndexOf("NTSTabPage") <> -1
      oCtrlPar = oCtrlPar.Parent
    Loop

    ' Visualizzo il controllo...
    If CType(oCtrlPar.Parent, NTSTabControl).SelectedTabPage.Name <> oCtrlPar.Name Then
      CType(oCtrlPar.Parent, NTSTabControl).SelectedTabPage = CType(oCtrlPar, NTSTabPage)
    End If

    Return True

#If Not Debug Then
  Catch objEx As Exception
    Dim strTitle As String = CLN__STD.GestError(objEx, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
  End Try
#End If
  End Function

  Public Overridable Sub FRMDKKONS_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
    Dim bIsCrmOper As Boolean = False, ctlCr As NTSGridColumn

#If Not Debug Then
    Try
#End If
    ' The form closes without loading when the CRM operator check fails. bIsCrmOper is read again
    ' below to choose the mail mode.
    If Not oCleKons.IsCrmUser(bIsCrmOper) Then
      oApp.MsgBoxErr(oApp.Tr(Me, 129304229170528420, "Non è stato possibile verificare il tipo operatore CRM. Impossibile continuare."))
      Me.Close()
      Exit Sub
    End If

    ' --- Tipo di modalità invio mail ---
    If (oMenu.ModuliSupDittaDitt(DittaCorrente) And 32) <> 0 Then
      ' --- Se è attivato il modulo superiore di modalità azienda la personalizzazione viene applicata a tutte le aziende... 
      bUsaMailIntegrata = True
    ElseIf (oMenu.ModuliExtDittaDitt(DittaCorrente) And 32) <> 0 And bIsCrmOper Then
      ' The saved option is used only when the extension bit is set and the user is a CRM
      ' operator; the supplementary-module bit on the line above takes precedence over it.
      bUsaMailIntegrata = CBool(oMenu.GetSettingBus("OPZIONI", ".", ".", "UsaEmailIntegrata", "0", "", "0"))
    Else
      bUsaMailIntegrata = False
    End If
    ' --- Disattivazione bUsaMailIntegrata in caso di versione bis ----
    If CLN__STD.IsBis Then bUsaMailIntegrata = False

    ' The refresh timer runs only when this supplementary bit is set; otherwise its Tick handler
    ' is detached.
    oCleKons.bModSupDWE = ((oMenu.ModuliSupDittaDitt(DittaCorrente) And 64) <> 0)
    If oCleKons.bModSupDWE Then
      ' Timer.Interval is an Integer in milliseconds. The absolute value is therefore capped at
      ' 2147483647; the default of 7200000 ms is two hours. A stored 0 detaches the Tick handler
      ' instead of setting a zero interval.
      oCleKons.dIntervallo = Math.Min(Math.Abs(CLN__STD.NTSCDec(oMenu.GetSettingBus("BSDKKONS", "OPZIONI", ".", "IntervalloRefresh", "7200000", " ", "7200000"))), 2147483647D)
      If oCleKons.dIntervallo = 0 Then
        RemoveHandler tmTimer.Tick, AddressOf tmTimer_Tick
      Else
        tmTimer.Interval = CLN__STD.NTSCInt(oCleKons.dIntervallo)
      End If
    Else
      RemoveHandler tmTimer.Tick, AddressOf tmTimer_Tick
    End If

    ' --- Abilita menu OFFERTE ---
    If (oMenu.ModuliDittaDitt(DittaCorrente) And 32768) <> 0 Then
      Me.tlbPropEvadiProp.Visible = False
    End If
    If (oMenu.ModuliSupDittaDitt(DittaCorrente) And 33554432) = 0 Then
      'Abilita modulo CONTRATTI
      tlbContoVisContratti.Visible = False
    End If

    ' --- Impostazione dock panel ---
    oCleKons.bceCrusSxUp = True : oCleKons.bceCrusDxUp = False : oCleKons.bceCrusSxDw = False : oCleKons.bceCrusDxDw = False

    ' Controls are initialised before the saved settings and option values below are applied to
    ' them.
    Call InitControls()

    ' --- Evento OnLine Conto
    Me.cbTestEsist.SelectedValue = "2"

    ' nDays is read from the option GGScadOrdiniOnLoad, default 5; it is not used further in this
    ' method.
    nDays = CLN__STD.NTSCInt(oMenu.GetSettingBus("BSDKKONS", "OPZIONI", ".", "GGScadOrdiniOnLoad", "5", " ", "5"))

    ' --- Gestione Articoli Descrittivi ---
    oCleKons.bNoArtDescrittivi = CBool(oMenu.GetSettingBus("BSDKKONS", "OPZIONI", ".", "NoArtDescrittivi", "-1", " ", "-1"))

    ' --- Creo child singoli (disaccoppiementop) ---
    Me.tlbNoModal.Checked = CBool(oMenu.GetSettingBus("BSDKKONS", "RECENT", ".", "ChildNoModal", "0", " ", "0"))

    ' --- Disponibilita' ogggetti sulle varie schede ---
    Call DisponiOggetti(Me.pnConto)
    ' The same slot placement is applied to every data panel. A panel's saved slot key decides
    ' which pnDati container and caption it receives.
    Call DisponiOggetti(Me.pnArticoli)
    Call DisponiOggetti(Me.pnOfferte)
    Call DisponiOggetti(Me.pnOrdini)
    Call DisponiOggetti(Me.pnMagaz)
    Call DisponiOggetti(Me.pnProposte)
    Call DisponiOggetti(Me.pnScadenze)
    Call DisponiOggetti(Me.pnLavorazioni)
    Call DisponiOggetti(Me.pnListini)
    Call DisponiOggetti(Me.pnSconti)
    Call DisponiOggetti(Me.pnCruscotti)
    Call DisponiOggetti(Me.pnAgenda)
    Call DisponiOggetti(Me.pnPosta)
    Call DisponiOggetti(Me.pnGrafici)

    'Impostazione DefaultValue e Regole
    Call GctlSetRoules()

    'Impostazioni DefaultValue da form esterno
    Call GctlApplicaDefaultValue(False)

    ' Sets the initial lock/unlock state of the previous/next navigation for each grid section.
    Call ContoBloccasbloccaPrecSucc()     'Impostazioni dei controlli di blocca sblocca record
    Call ArtiBloccasbloccaPrecSucc()
    Call OffBloccasbloccaPrecSucc()
    Call OrdBloccasbloccaPrecSucc()
    Call MagBloccasbloccaPrecSucc()
    Call PropBloccasbloccaPrecSucc()
    Call ScadBloccasbloccaPrecSucc()
    Call LavBloccasbloccaPrecSucc()
    Call ListBloccasbloccaPrecSucc()
    Call ScoBloccasbloccaPrecSucc()
    ' Handlers are called directly with a Nothing argument so that the controls depending on these
    ' options match their initial checked state before the user acts.
    Call opMagazSolo_CheckedChanged(Me.opMagazSolo, Nothing)
    Call tlbOrdAbilitadragDrop_ItemClick(Me.tlbOrdAbilitadragDrop, Nothing)
    Call tlbArtAbilitadragDrop_ItemClick(Me.tlbArtAbilitadragDrop, Nothing)
    Call tlbMagAbilitaModificheDoc_ItemClick(Me.tlbMagAbilitaModificheDoc, Nothing)

    ' When IsBis is true, the mail tab, the dashboard buttons and the main splitter are hidden,
    ' matching the forced mail-mode switch-off above.
    If CLN__STD.IsBis Then
      Me.pnPosta.Parent.Visible = False
      Me.tlbCruscotti.Visible = False
      Me.tlbStampaCruscotto.Visible = False
      Me.splitterMain.Visible = False
    End If

    Me.tsKonsTop.SelectedTabPageIndex = 0
    Me.tsKonsBottom.SelectedTabPageIndex = 0
    ' Builds a comma-terminated list of the warehouse grid columns whose names start with mm_ or
    ' tm_, appending to any text already in strCampiSelectMag.
    For Each ctlCr In grvMag.Columns
      If ctlCr.Name.StartsWith("mm_") OrElse ctlCr.Name.StartsWith("tm_") Then
        oCleKons.strCampiSelectMag &= ctlCr.Name + ","
      End If
    Next
    ' The two fields are always added when missing. Checking with the trailing comma prevents a
    ' partial match on another name that starts with the same text.
    If Not oCleKons.strCampiSelectMag.Contains("tm_flevas,") Then
      oCleKons.strCampiSelectMag &= "tm_flevas,"
    End If
    If Not oCleKons.strCampiSelectMag.Contains("mm_nprflevas,") Then
      oCleKons.strCampiSelectMag &= "mm_nprflevas,"
    End If

#If Not Debug Then
    Catch objEx As Exception
      Dim strTitle As String = CLN__STD.GestError(objEx, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
    End Try
#End If
  End Sub

  ''' <summary>
  ''' On first activation, a call parameter "SITUAZ:n" loads account n and opens its global view.
  ''' </summary>
  Public Overridable Sub FRMDKKONS_ActivatedFirst(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ActivatedFirst
    Dim nSitua As Integer = 0

#If Not Debug Then
    Try
#End If

    If Not oCallParams Is Nothing AndAlso oCallParams.strParam <> "" Then
      If oCallParams.strParam.StartsWith("SITUAZ:") Then
        Me.Cursor = Cursors.WaitCursor
        ' Substring(7) skips the seven characters of "SITUAZ:", so "SITUAZ:1234" filters on
        ' "an_conto = 1234". A non-numeric tail is converted by NTSCInt.
        nSitua = CLN__STD.NTSCInt(oCallParams.strParam.Substring(7))
        Call ContoCaricaGriglia("an_conto = " & nSitua.ToString, False)
        Call tlbContoGlobale_ItemClick(Me.tlbContoGlobale, Nothing)
      End If
    End If

#If Not Debug Then
    Catch objEx As Exception
      Dim strTitle As String = CLN__STD.GestError(objEx, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
    Finally
      Me.Cursor = Cursors.Default
    End Try
#End If
  End Sub

  ''' <summary>
  ''' Recomputes the layout on every resize.
  ''' </summary>
  Public Overridable Sub FRDKKONS_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
#If Not Debug Then
    Try
#End If

    Call RicalcolaDimensioni()

#If Not Debug Then
    Catch objEx As Exception
      Dim strTitle As String = CLN__STD.GestError(objEx, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
    End Try
#End If
  End Sub

  Public Overridable Sub FRMDKKONS_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed

#If Not Debug Then
    Try
#End If
    ' The flag is stored as "-1" or "0", which CBool in the load method reads back as True or
    ' False on the next opening.
    If Me.tlbNoModal.Checked Then oMenu.SaveSettingBus("BSDKKONS", "RECENT", ".", "ChildNoModal", "-1", " ", "NS.", "...", "...") _
    Else oMenu.SaveSettingBus("BSDKKONS", "RECENT", ".", "ChildNoModal", "0", " ", "NS.", "...", "...")

    ' Close and release objects...
    If Not cePlan Is Nothing Then
      ' cePlan is disposed only if it exists, and is set to Nothing afterwards so that later
      ' Nothing checks see it as released.
      cePlan.Dispose() : cePlan = Nothing
    End If

    ' Disposes each section's data controls before their datasets. In release builds an exception
    ' here is silently ignored.
    Me.dcConto.Dispose()
    Me.dcArti.Dispose()
    Me.dcOrd.Dispose()
    Me.dcOff.Dispose()
    Me.dcMag.Dispose()
    Me.dcProp.Dispose()
    Me.dcScad.Dispose()
    Me.dcLav.Dispose()
    Me.dcList.Dispose()
    Me.dcSco.Dispose()

    Me.dsConto.Dispose()
    Me.dsArti.Dispose()
    Me.dsOrd.Dispose()
    Me.dsOff.Dispose()
    Me.dsMag.Dispose()
    Me.dsProp.Dispose()
    Me.dsScad.Dispose()
    Me.dsLav.Dispose()
    Me.dsList.Dispose()
    Me.dsSco.Dispose()

#If Not Debug Then
    Catch ex As Exception
    End Try
#End If

  End Sub

  ''' <summary>
  ''' F5 reruns the selection command of the grid that has focus. The key is marked handled even
  ''' when none of the listed grids is focused.
  ''' </summary>
  Public Overridable Sub FRMDKKONS_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
#If Not Debug Then
    Try
#End If

    If e.KeyCode = Keys.F5 Then
      If grvArti.Focused Then
        Call cmdArtiSelez_Click(Nothing, Nothing)
      ElseIf grvConto.Focused Then
        Call cmdContoSelez_Click(Nothing, Nothing)
      ElseIf grvLav.Focused Then
        Call cmdLavSelez_Click(Nothing, Nothing)
      ElseIf grvList.Focused Then
        Call cmdListSelez_Click(Nothing, Nothing)
      ElseIf grvMag.Focused Then
        Call cmdMagSelez_Click(Nothing, Nothing)
      ElseIf grvOff.Focused Then
        Call cmdOffSelez_Click(Nothing, Nothing)
      ElseIf grvOrd.Focused Then
        Call cmdOrdSelez_Click(Nothing, Nothing)
      ElseIf grvProp.Focused Then
        Call cmdPropSelez_Click(Nothing, Nothing)
      ElseIf grvScad.Focused Then
        Call cmdScadSelez_Click(Nothing, Nothing)
      ElseIf grvSco.Focused Then
        Call cmdScoSelez_Click(Nothing, Nothing)
      End If
      e.Handled = True
    End If

#If Not Debug Then
    Catch objEx As Exception
      Dim strTitle As String = CLN__STD.GestError(objEx, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
    End Try
#End If
  End Sub

#Region "Impostazione DefaultValue e Regole"


  ''' <summary>
  ''' Opens the customer/supplier program positioned on the current row. The program is given the
  ''' list of all loaded accounts of the same type, so it can browse through them.
  ''' </summary>
  Public Overridable Sub tlbContoApriAnagra_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbContoApriAnagra.ItemClick
    Dim strErr As String = "", clsCldp As New CLE__CLDP
    Dim nIdxRiga As Integer
#If Not Debug Then
    Try
#End If
    If grvConto.NTSGetCurrentDataRow Is Nothing Then
      oApp.MsgBoxInfo(oApp.Tr(Me, 129186477657626953, "Posizionarsi prima su una riga della griglia clienti/fornitori"))
      Exit Sub
    End If
    clsCldp.strPar1 = "" : clsCldp.strPar2 = "" : clsCldp.strPar3 = CLN__STD.NTSCStr(grvConto.NTSGetCurrentDataRow.Item("an_conto"))
    ' Collects the codes of every loaded ANAGRA row whose an_tipo matches the current row, each
    ' formatted by CStrSQL and followed by a comma.
    For nIdxRiga = 0 To Me.dsConto.Tables("ANAGRA").Rows.Count - 1
      If CLN__STD.NTSCStr(grvConto.NTSGetCurrentDataRow.Item("an_tipo")) = CLN__STD.NTSCStr(Me.dsConto.Tables("ANAGRA").Rows(nIdxRiga).Item("an_tipo")) Then
        clsCldp.strPar1 += CLN__STD.CStrSQL(Me.dsConto.Tables("ANAGRA").Rows(nIdxRiga).Item("an_conto")) + ","
      End If
    Next
    ' Drops the final comma and wraps the list in an IN filter. Rows 100 and 200 of type "C" give
    ' "anagra.an_conto IN (" plus both formatted codes.
    clsCldp.strPar1 = "anagra.an_conto IN (" & clsCldp.strPar1.Remove(clsCldp.strPar1.Length - 1) & ")"
    ' The child's ordering follows the first sorted grid column, falling back to an_descr1 when
    ' the grid is unsorted.
    If grvConto.SortedColumns.Count = 0 Then
      clsCldp.strPar2 = "anagra.an_descr1"
    Else
      clsCldp.strPar2 = grvConto.SortedColumns(0).Name
    End If
    clsCldp.strPar3 = CLN__STD.NTSCStr(grvConto.NTSGetCurrentDataRow.Item("an_conto"))
    clsCldp.strPar4 = CLN__STD.NTSCStr(grvConto.NTSGetCurrentDataRow.Item("an_tipo"))
    ' Both modal arguments are the inverse of tlbNoModal, so checking that option opens the child
    ' as a separate, non-modal window.
    oMenu.RunChild("BS--CLIE", "CLS--CLIE", oApp.Tr(Me, 129187314865986328, "Anagrafica clienti/fornitori"), DittaCorrente, _
    "", "", clsCldp, strErr, Not Me.tlbNoModal.Checked, Not Me.tlbNoModal.Checked)
#If Not Debug Then
    Catch objEx As Exception
      Dim strTitle As String = CLN__STD.GestError(objEx, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
    End Try
#End If
  End Sub

  Public Overridable Sub tlbContoNuovaAnagra_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbContoNuovaAnagra.ItemClick
#If Not Debug Then
    Try
#End If
    ' Opens the same program with no parameters, so no account is preselected.
    oMenu.RunChild("BS--CLIE", "CLS--CLIE", oApp.Tr(Me, 129205424396005860, "Anagrafica clienti/fornitori"), DittaCorrente, "", "", Nothing, "", Not Me.tlbNoModal.Checked, Not Me.tlbNoModal.Checked)
#If Not Debug Then
    Catch objEx As Exception
      Dim strTitle As String = CLN__STD.GestError(objEx, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
    End Try
#End If
  End Sub

  ''' <summary>
  ''' Opens the organisation-chart zoom for the current account, with commessa 0 and type "I".
  ''' </summary>
  Public Overridable Sub tlbContoVisOrganig_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbContoVisOrganig.ItemClick
    Dim clsPatb As New CLE__PATB

#If Not Debug Then
    Try
#End If
    If grvConto.NTSGetCurrentDataRow Is Nothing Then Exit Sub

    clsPatb.lContoCF = CLN__STD.NTSCInt(grvConto.NTSGetCurrentDataRow.Item("an_conto").ToString)
    clsPatb.lCommessa = 0
    clsPatb.strTipo = "I"
    clsPatb.bFlag1 = True 'Flag di avvio del Consolidato

    'devo svuotare la Varibile strIn nella classe NTSZOOM.
    NTSZOOM.strIn = ""

    ' The zoom reads the account and flags from clsPatb, which is passed in after the shared strIn
    ' has been reset.
    NTSZOOM.ZoomStrIn("ZOOMORGANIG", DittaCorrente, clsPatb)

#If Not Debug Then
    Catch objEx As Exception
      Dim strTitle As String = CLN__STD.GestError(objEx, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
    End Try
#End If
  End Sub

  ''' <summary>
  ''' Opens the delivery-destination zoom for the current account. Unlike the organisation chart,
  ''' strIn is not reset here.
  ''' </summary>
  Public Overridable Sub tlbContoVisDestdiv_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbContoVisDestdiv.ItemClick
    Dim clsPatb As New CLE__PATB

#If Not Debug Then
    Try
#End If

    If grvConto.NTSGetCurrentDataRow Is Nothing Then Exit Sub

    clsPatb.lContoCF = CLN__STD.NTSCInt(grvConto.NTSGetCurrentDataRow.Item("an_conto"))
    clsPatb.bFlag1 = True 'Flag di avvio del Consolidato

    NTSZOOM.ZoomStrIn("ZOOMDESTDIV", DittaCorrente, clsPatb)

#If Not Debug Then
  Catch objEx As Exception
    Dim strTitle As String = CLN__STD.GestError(objEx, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
  End Try
#End If

  End Sub

  ''' <summary>
  ''' Fills a CLE__DCST request for the current account with today's date and fido/unpaid checks
  ''' enabled, then runs FRMCGDCST through RunChild.
  ''' </summary>
  Public Overridable Sub tlbContoDcst_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbContoDcst.ItemClick
    Dim clsCldp As New CLE__CLDP, clsDcst As New CLE__DCST, dt As New DataTable

#If Not Debug Then
    Try
#End If
      If grvConto.NTSGetCurrentDataRow Is Nothing Then
        oApp.MsgBoxInfo(oApp.Tr(Me, 129185860587861328, "Posizionarsi prima su una riga della griglia clienti/fornitori"))
        Exit Sub
      End If

      With clsDcst
        ' Loads TABANAZ into dt and takes tb_escomp from its first row. An empty result raises an
        ' exception at the next line.
        Call oMenu.ValCodiceDb(DittaCorrente, DittaCorrente, "TABANAZ", "S", "", dt, "", "", "")
        .nEscomp = CLN__STD.NTSCInt(dt.Rows(0).Item("tb_escomp"))
        dt.Clear()

        .lConto = CLN__STD.NTSCInt(grvConto.NTSGetCurrentDataRow.Item("an_conto"))
        ' The date is passed as text in the current culture's short date format.
        .strData = Date.Now.ToShortDateString
        .bVisForm = True
        .bControllaFido = True
        .bControllaInsoluti = True
        .bStatPagamenti = False
      End With

      ' The request object travels to the child through ctlPar1, together with the company and the
      ' program name BNCGPART.
      clsCldp.ctlPar1 = clsDcst
      clsCldp.Ditta = DittaCorrente
      clsCldp.strNomProg = "BNCGPART"

      Call oMenu.RunChild("SytaVan", "FRMCGDCST", "", DittaCorrente, "", "BNCGDCST", clsCldp, "", Not Me.tlbNoModal.Checked, Not Me.tlbNoModal.Checked)

#If Not Debug Then
    Catch objEx As Exception
      Dim strTitle As String = CLN__STD.GestError(objEx, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
    Finally
      ' dt is cleared in Finally so it is emptied whether or not the child opened, but only in
      ' release builds, where the Try block exists.
      dt.Clear()
    End Try
#End If

  End Sub

#End Region

End Class
