' Handles the toolbar, tab and grid events of a consultation form with several grids. Launch
' handlers read the current row of the warehouse grid (grvMag) or the due-date grid (grvScad).
' They build a semicolon-separated parameter string that starts with "APRI" and pass it to
' oMenu.RunChild, and the toolbar toggle tlbNoModal drives the window mode. Reload and filter
' display share, for each grid, a list of stored queries (arConto, arArti, arOrd and so on) and
' the index of the current one, whose conditions are separated by "§". strTsPageEntered records
' which tab pages have been visited, so each default query loads only on the first visit.
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraTab
Imports DevExpress.XtraBars
Imports System.Windows.Forms
Imports SytaVan.CLN__STD
Imports SytaVan.CLDKKONS

Partial Public Class FRMDKKONS_F
    Inherits SytaVan.FRM__CHIL


#Region "Gestione PopUp"
    ''' <summary>
    ''' Opens document navigation for the warehouse row that has focus. The parameter carries type,
    ''' year, series, document number, account and document date. After these come fixed filler
    ''' fields and a final "1".
    ''' </summary>
    Public Overridable Sub tlbMagVisFlusso_ItemClick(ByVal sender As System.Object, ByVal e As ItemClickEventArgs) Handles tlbMagVisFlusso.ItemClick
        Dim strErrore As String
        Dim strParm As String
        strParm = ""
        Try
            ' Without a current row the parameters cannot be built, so the user is told and
            ' nothing opens.
            If grvMag.NTSGetCurrentDataRow Is Nothing Then
                oApp.MsgBoxInfo(oApp.Tr(Me, 129191806797033201, "Posizionarsi prima su una riga della griglia magazzino"))
                Exit Sub
            End If
            ' Document number and account are converted to integers, zero-padded to nine digits
            ' and cut with Right to the last nine characters, so 123 becomes "000000123". The date
            ' is formatted dd/MM/yyyy and right-aligned in a ten-character field.
            strParm = "APRI;" + grvMag.NTSGetCurrentDataRow("tm_tipork").ToString + ";" + grvMag.NTSGetCurrentDataRow("tm_anno").ToString + ";" + grvMag.NTSGetCurrentDataRow("tm_serie").ToString + ";" + Microsoft.VisualBasic.Right(NTSCInt(grvMag.NTSGetCurrentDataRow("tm_numdoc").ToString).ToString.PadLeft(9, "0"c), 9) + ";" + Microsoft.VisualBasic.Right(NTSCInt(grvMag.NTSGetCurrentDataRow("tm_conto")).ToString.PadLeft(9, "0"c), 9) + ";" + Microsoft.VisualBasic.Right("          " + NTSCDate(grvMag.NTSGetCurrentDataRow("tm_datdoc")).ToString("dd/MM/yyyy"), 10) + ";000000000;0000;0000; ;000000000;0000;1"
            ' The last two arguments are both the inverse of the tlbNoModal check state, and every
            ' launcher in this region passes them the same way.
            oMenu.RunChild("BS__FLDO", _
                           "CLS__FLDO", _
                           oApp.Tr(Me, 129191807574542966, "Navigazione Documentale"), DittaCorrente, "", "", Nothing, strParm, _
                           (Not CType(tlbNoModal, BarCheckItem).Checked), Not CType(tlbNoModal, BarCheckItem).Checked)
        Catch Err As Exception
            ' Exceptions are not propagated. GestError reports and logs them with the
            ' application's error settings, and every handler here follows the same pattern.
            strErrore = GestError(Err, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub
    ''' <summary>
    ''' The check state of tlbMagAbilitaModificheDoc drives the grid and its columns. When checked,
    ''' each column's Enabled is cleared, the price and three discount columns also go through
    ''' GctlSetVisEnab with False, and the grid itself is enabled. When unchecked, columns are
    ''' enabled and the grid is disabled.
    ''' </summary>
    Public Overridable Sub tlbMagAbilitaModificheDoc_ItemClick(ByVal sender As System.Object, ByVal e As ItemClickEventArgs) Handles tlbMagAbilitaModificheDoc.ItemClick
        Dim strErrore As String
        Try
            Dim col As NTSGridColumn
            For Each col In grvMag.Columns
                col.Enabled = Not CType(tlbMagAbilitaModificheDoc, BarCheckItem).Checked
                If CType(tlbMagAbilitaModificheDoc, BarCheckItem).Checked = True Then
                    Select Case col.Name
                        Case "mm_prezzo", "mm_scont1", "mm_scont2", "mm_scont3"
                            GctlSetVisEnab(col, False)
                    End Select
                End If
            Next
            grvMag.Enabled = CType(tlbMagAbilitaModificheDoc, BarCheckItem).Checked
        Catch Err As Exception
            strErrore = GestError(Err, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub
    ''' <summary>
    ''' Opens the prima nota registration recorded on the selected due date. It passes the
    ''' registration date as a short date and sc_numreg formatted to six digits, so 42 becomes
    ''' "000042". Larger numbers are not truncated by the format.
    ''' </summary>
    Public Overridable Sub tlbScadApriCG_ItemClick(ByVal sender As System.Object, ByVal e As ItemClickEventArgs) Handles tlbScadApriCG.ItemClick
        Dim strErrore As String
        Dim strParm As String
        Try
            If grvScad.NTSGetCurrentDataRow Is Nothing Then
                oApp.MsgBoxInfo(oApp.Tr(Me, 129192470280634765, "Posizionarsi prima su una riga della griglia scadenze"))
                Exit Sub
            End If
            ' A zero registration number means the due date has no originating registration, so
            ' nothing can be opened.
            If NTSCInt(grvScad.NTSGetCurrentDataRow("sc_numreg")) = 0 Then
                oApp.MsgBoxErr(oApp.Tr(Me, 129192488303701172, "La scadenza non è stata generata da prima nota"))
                Exit Sub
            End If
            strParm = "APRI;" + NTSCDate(grvScad.NTSGetCurrentDataRow("sc_datreg")).ToShortDateString + ";" + NTSCInt(grvScad.NTSGetCurrentDataRow("sc_numreg")).ToString("000000")
            oMenu.RunChild("BSCGPRIN", "CLSCGPRIN", "", DittaCorrente, "", "", Nothing, strParm, (Not CType(tlbNoModal, BarCheckItem).Checked), Not CType(tlbNoModal, BarCheckItem).Checked)
        Catch Err As Exception
            strErrore = GestError(Err, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub
    ''' <summary>
    ''' Same flow as tlbScadApriCG_ItemClick, but it uses the settlement registration fields
    ''' sc_dtsaldato and sc_rgsaldato. A zero sc_rgsaldato stops the call with an error message.
    ''' </summary>
    Public Overridable Sub tlbScadApriCGpag_ItemClick(ByVal sender As System.Object, ByVal e As ItemClickEventArgs) Handles tlbScadApriCGpag.ItemClick
        Dim strErrore As String
        Dim strParm As String
        Try
            If grvScad.NTSGetCurrentDataRow Is Nothing Then
                oApp.MsgBoxInfo(oApp.Tr(Me, 129192470340791015, "Posizionarsi prima su una riga della griglia scadenze"))
                Exit Sub
            End If
            If NTSCInt(grvScad.NTSGetCurrentDataRow("sc_rgsaldato")) = 0 Then
                oApp.MsgBoxErr(oApp.Tr(Me, 129192487970742187, "La scadenza non è sadata"))
                Exit Sub
            End If
            strParm = "APRI;" + NTSCDate(grvScad.NTSGetCurrentDataRow("sc_dtsaldato")).ToShortDateString + ";" + NTSCInt(grvScad.NTSGetCurrentDataRow("sc_rgsaldato")).ToString("000000")
            oMenu.RunChild("BSCGPRIN", "CLSCGPRIN", "", DittaCorrente, "", "", Nothing, strParm, (Not CType(tlbNoModal, BarCheckItem).Checked), Not CType(tlbNoModal, BarCheckItem).Checked)
        Catch Err As Exception
            strErrore = GestError(Err, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub
    ''' <summary>
    ''' Opens document navigation starting from a due date rather than a document. Type, year,
    ''' series, number and date are sent as fixed placeholders. Account, partita year, partita
    ''' letter, partita number and installment come from the row, and the final code is "6" instead
    ''' of "1".
    ''' </summary>
    Public Overridable Sub tlbScadVisFlusso_ItemClick(ByVal sender As System.Object, ByVal e As ItemClickEventArgs) Handles tlbScadVisFlusso.ItemClick
        Dim strErrore As String
        Dim strParm As String
        strParm = ""
        Try
            If grvScad.NTSGetCurrentDataRow Is Nothing Then
                oApp.MsgBoxInfo(oApp.Tr(Me, 129192493822343750, "Posizionarsi prima su una riga della griglia scadenze"))
                Exit Sub
            End If
            ' The installment is padded to nine digits and then Right keeps four, so installment 3
            ' becomes "000000003" and then "0003". The account and partita number keep all nine
            ' digits.
            strParm = "APRI; ;0000; ;999999999;" + Microsoft.VisualBasic.Right(NTSCInt(grvScad.NTSGetCurrentDataRow("sc_conto")).ToString.PadLeft(9, "0"c), 9) + ";          ;000000000;0000;" + NTSCInt(grvScad.NTSGetCurrentDataRow("sc_annpar")).ToString + ";" + NTSCStr(grvScad.NTSGetCurrentDataRow("sc_alfpar")) + ";" + Microsoft.VisualBasic.Right(NTSCInt(grvScad.NTSGetCurrentDataRow("sc_numpar")).ToString.PadLeft(9, "0"c), 9) + ";" + Microsoft.VisualBasic.Right(NTSCInt(grvScad.NTSGetCurrentDataRow("sc_numrata")).ToString.PadLeft(9, "0"c), 4) + ";6"
            oMenu.RunChild("BS__FLDO", _
                           "CLS__FLDO", _
                            oApp.Tr(Me, 129192493907460937, "Navigazione Documentale"), DittaCorrente, "", "", Nothing, strParm, _
                           (Not CType(tlbNoModal, BarCheckItem).Checked), Not CType(tlbNoModal, BarCheckItem).Checked)
        Catch Err As Exception
            strErrore = GestError(Err, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub
    ''' <summary>
    ''' Opens the prima nota program with an empty parameter string, so no grid row is required.
    ''' </summary>
    Public Overridable Sub tlbScadApriNuovaCG_ItemClick(ByVal sender As System.Object, ByVal e As ItemClickEventArgs) Handles tlbScadApriNuovaCG.ItemClick
        Dim strErrore As String
        Try
            oMenu.RunChild("BSCGPRIN", "CLSCGPRIN", "", DittaCorrente, "", "", Nothing, "", (Not CType(tlbNoModal, BarCheckItem).Checked), Not CType(tlbNoModal, BarCheckItem).Checked)
        Catch Err As Exception
            strErrore = GestError(Err, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub
    ''' <summary>
    ''' Reloads the grid on the selected page of the upper tab control with its current stored
    ''' query. The second argument, True, is what the loaders receive on a reload, while default
    ''' loads pass False. The outer Try/Finally restores the cursor on every path, including the
    ''' early Exit Sub calls.
    ''' </summary>
    Public Overridable Sub tlbRicaricaGriglia_ItemClick(ByVal sender As System.Object, ByVal e As ItemClickEventArgs) Handles tlbRicaricaGriglia.ItemClick
        Dim oCtrl As Windows.Forms.Control
        Dim strTsPageName As String
        oCtrl = Nothing
        Try
            Try
                ' Only focus inside tsKonsTop is considered, so with focus elsewhere oCtrl stays
                ' Nothing and the message below is shown.
                If tsKonsTop.ContainsFocus Then
                    ' Each page holds a container whose first child is the grid panel. Its name
                    ' selects the loader below.
                    oCtrl = tsKonsTop.SelectedTabPage.Controls(0).Controls(0)
                End If
                If oCtrl Is Nothing Then
                    oApp.MsgBoxErr(oApp.Tr(Me, 129683542847121518, "Posizionarsi prima sulla griglia da aggiornare"))
                    Exit Sub
                End If
                ' The check uses the runtime type name, so any type whose full name contains
                ' "NTSPanel" passes.
                If oCtrl.GetType.ToString.IndexOf("NTSPanel") = -1 Then
                    oApp.MsgBoxErr(oApp.Tr(Me, 129683522688014116, "Posizionarsi prima sulla griglia da aggiornare"))
                    Exit Sub
                End If
                Me.Cursor = Cursors.WaitCursor

                strTsPageName = oCtrl.Name
                Select Case strTsPageName
                    Case "pnConto"
                        ' Each branch reloads only when queries exist for that grid. It uses the
                        ' entry at the grid's current index, so an empty list leaves the grid
                        ' untouched.
                        If arConto.Count > 0 Then
                            ContoCaricaGriglia(arConto.Item(nContoQueryCorrente).ToString, True)
                        End If
                    Case "pnArticoli"
                        If arArti.Count > 0 Then
                            ArtiCaricaGriglia(arArti.Item(nArtiQueryCorrente).ToString, True)
                        End If
                    Case "pnOrdini"
                        If arOrd.Count > 0 Then
                            OrdCaricaGriglia(arOrd.Item(nOrdQueryCorrente).ToString, True)
                        End If
                    Case "pnMagaz"
                        If arMag.Count > 0 Then
                            MagCaricaGriglia(arMag.Item(nMagQueryCorrente).ToString, True)
                        End If
                    Case "pnScadenze"
                        If arScad.Count > 0 Then
                            ' The due-date loader also receives the state of ckRbEmesseNoScad, as
                            ' in the default load.
                            ScadCaricaGriglia(arScad.Item(nScadQueryCorrente).ToString, True, ckRbEmesseNoScad.Checked)
                        End If
                    Case "pnListini"
                        If arList.Count > 0 Then
                            ListCaricaGriglia(arList.Item(nListQueryCorrente).ToString, True)
                        End If
                    Case "pnSconti"
                        If arSco.Count > 0 Then
                            ScoCaricaGriglia(arSco.Item(nScoQueryCorrente).ToString, True)
                        End If
                End Select

            Catch Err As Exception
                Dim strErrore As String
                strErrore = GestError(Err, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
            End Try

        Finally
            Me.Cursor = Cursors.Default
        End Try

    End Sub
    Public Overridable Sub tlbGuida_ItemClick(ByVal sender As System.Object, ByVal e As ItemClickEventArgs) Handles tlbGuida.ItemClick
        ' Help is triggered by simulating an F1 keypress on the control with focus, not by opening
        ' help directly.
        SendKeys.Send("{F1}")
    End Sub
    Public Overridable Sub tlbEsci_ItemClick(ByVal sender As System.Object, ByVal e As ItemClickEventArgs) Handles tlbEsci.ItemClick
        Me.Close()
    End Sub
#End Region

#Region "Gestione tabcontrol"
    ''' <summary>
    ''' The menu is refreshed on every page change, before the first-visit check. The default grid
    ''' load runs only the first time a page is entered. Page names are stored upper-case and
    ''' followed by ";" in strTsPageEntered.
    ''' </summary>
    Public Overridable Sub tsKonsTop_SelectedPageChanged(ByVal sender As Object, ByVal e As TabPageChangedEventArgs) Handles tsKonsTop.SelectedPageChanged
        Dim strErrore As String
        Try
            VisMenu(e.Page.Controls(0))
            If strTsPageEntered.IndexOf(e.Page.Name.ToUpper + ";") > -1 Then Exit Sub
            Me.strTsPageEntered = Me.strTsPageEntered + e.Page.Name.ToUpper + ";"
            CaricaGrigliaDefault(e.Page.Controls(0))
        Catch Err As Exception
            strErrore = GestError(Err, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    ''' <summary>
    ''' This handler has no Handles clause, so it runs only if attached to an event at run time. It
    ''' shares strTsPageEntered with tsKonsTop_SelectedPageChanged, so a page recorded by either one
    ''' counts for both.
    ''' </summary>
    Public Overridable Sub tsKonsBottom_SelectedPageChanged(ByVal sender As Object, ByVal e As TabPageChangedEventArgs)
        Dim strErrore As String
        Try
            VisMenu(e.Page.Controls(0))
            If strTsPageEntered.IndexOf(e.Page.Name.ToUpper + ";") > -1 Then Exit Sub
            Me.strTsPageEntered = Me.strTsPageEntered + e.Page.Name.ToUpper + ";"
            CaricaGrigliaDefault(e.Page.Controls(0))
        Catch Err As Exception
            strErrore = GestError(Err, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

#End Region

#Region "Gestione griglie"

    ''' <summary>
    ''' Receives a tab page's container and picks a default query by the name of its first child.
    ''' Articles load with an empty query. Orders and due dates load with date-bounded filters, and
    ''' the other panels load nothing. It returns True on success and the default False if an
    ''' exception is caught.
    ''' </summary>
    Public Overridable Function CaricaGrigliaDefault(ByRef oCtrl As Windows.Forms.Control) As Boolean
        Dim strWhere As String
        Dim intDgg As Integer
        strWhere = ""
        intDgg = 0
        Try
            ' A page with an empty container has nothing to load and counts as success.
            If oCtrl.Controls.Count = 0 Then Return True
            Select Case oCtrl.Controls(0).Name
                Case "pnConto"
                Case "pnArticoli"
                    ArtiCaricaGriglia("", False)
                Case "pnOrdini"
                    ' The order cutoff is today, shifted by nDays when that is nonzero, so nDays =
                    ' 7 includes deliveries up to a week ahead. The conditions are joined with "§"
                    ' like every stored query.
                    strWhere = Date.Now.ToShortDateString
                    If nDays <> 0 Then
                        strWhere = Date.Now.AddDays(nDays).ToShortDateString
                    End If
                    OrdCaricaGriglia("td_tipork<>'Q'§td_tipork<>'$'§td_tipork<>'V'§mo_flevas='C'§td_tipork<>'Y'§mo_datcons <= " + CDataSQL(strWhere), False)
                Case "pnMagaz"
                Case "pnScadenze"
                    ' The horizon comes from the GGScadenzeOnLoad setting, which defaults to 15.
                    ' The filter keeps unsettled due dates with sc_codincdiff = 0 that fall due
                    ' within that many days from today.
                    intDgg = NTSCInt(oMenu.GetSettingBus("BSDKKONS", "OPZIONI", ".", "GGScadenzeOnLoad", "15", " ", "15"))
                    strWhere = Date.Now.AddDays(intDgg).ToShortDateString
                    ScadCaricaGriglia("sc_flsaldato='N'§sc_codincdiff=0§sc_datsca<=" + CDataSQL(strWhere), False, ckRbEmesseNoScad.Checked)
                Case "pnListini"
                Case "pnSconti"
            End Select
            Return True
        Catch Err As Exception
            Dim strErrore As String
            strErrore = GestError(Err, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Function
#End Region

#Region "Gestione ridimensionamento sottocontrolli"
    Public Overridable Sub pnMainTop_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try

        Catch Err As Exception
            Dim strErrore As String
            strErrore = GestError(Err, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub
#End Region

#Region " Mostra Pannello Info Filtri "
    ''' <summary>
    ''' Shows the current stored query of the named grid in a message box. Each "§" is turned into "
    ''' e" plus a line break, so conditions read one per line. It returns True after showing it, or
    ''' False if an exception is caught, for example when the grid's query list is empty.
    ''' </summary>
    Public Overridable Function VisFiltro(ByVal strOggetto As String) As Boolean
        Dim strQuery As String
        Dim strInfo As String
        Dim strTest As String
        strQuery = ""
        strInfo = ""
        Dim intPos As Integer
        intPos = 0
        Try
            Select Case strOggetto
                Case "Conto"
                    strQuery = arConto.Item(nContoQueryCorrente).ToString
                Case "Articoli"
                    strQuery = arArti.Item(nArtiQueryCorrente).ToString
                    ' An article query starts with three §-terminated fields: warehouse mode,
                    ' warehouse list and stock test code. If any "§" is missing, IndexOf returns
                    ' -1, Substring throws, and GestError handles the error.
                    intPos = strQuery.IndexOf("§")
                    ' Mode -1 means warehouses are ignored, 0 means all warehouses, and 1 means
                    ' only the listed ones. For 1 no line break is added, so the list from the
                    ' next field follows on the same line.
                    Select Case NTSCInt(strQuery.Substring(0, intPos))
                        Case -1
                            strInfo = oApp.Tr(Me, 129188447490205078, "Magazzino: Ignora magazzino") + vbNewLine
                        Case 0
                            strInfo = oApp.Tr(Me, 129188447689482422, "Magazzino: Tutti i magazzini") + vbNewLine
                        Case 1
                            strInfo = oApp.Tr(Me, 129188447705878906, "Solo i magazzini: ")
                    End Select
                    strQuery = strQuery.Substring(intPos + 1)
                    intPos = strQuery.IndexOf("§")
                    If strQuery.Substring(0, intPos) <> "" Then
                        strInfo = strInfo + strQuery.Substring(0, intPos) + vbNewLine
                    End If
                    strQuery = strQuery.Substring(intPos + 1)
                    intPos = strQuery.IndexOf("§")
                    strTest = NTSCStr(strQuery.Substring(0, intPos))
                    ' A blank code means no stock test. Codes 1 to 4 compare stock against zero,
                    ' minimum stock, availability and net availability, and any other value adds
                    ' no text.
                    Select Case strTest
                        Case " "
                            strInfo = strInfo + oApp.Tr(Me, 129188448535234375, "Test esist.: Tutto")
                        Case "1"
                            strInfo = strInfo + oApp.Tr(Me, 129188448795947266, "Test esist.: esistenza minori di 0")
                        Case "2"
                            strInfo = strInfo + oApp.Tr(Me, 129188448810664062, "Test esist.: esistenza minore di scorta minima")
                        Case "3"
                            strInfo = strInfo + oApp.Tr(Me, 129188448822988281, "Test esist.: esistenza minore di disponibilità")
                        Case "4"
                            strInfo = strInfo + oApp.Tr(Me, 129188448836103516, "Test esist.: esistenza minore di disponibilità netta")
                    End Select
                    strQuery = strQuery.Substring(intPos + 1)
                    ' The decoded description is placed above the remaining conditions. For
                    ' example, "1§01,02§2§cond" displays "Solo i magazzini: 01,02", then the
                    ' minimum-stock test line, a blank line and "cond".
                    strQuery = strInfo + vbNewLine + strQuery
                Case "Ordini"
                    strQuery = arOrd.Item(nOrdQueryCorrente).ToString
                Case "Magaz"
                    strQuery = arMag.Item(nMagQueryCorrente).ToString
                Case "Scadenze"
                    strQuery = arScad.Item(nScadQueryCorrente).ToString
                Case "Listini"
                    strQuery = arList.Item(nListQueryCorrente).ToString
                Case "Sconti"
                    strQuery = arSco.Item(nScoQueryCorrente).ToString
            End Select
            strQuery = strQuery.Replace("§", " e" + vbNewLine)
            oApp.MsgBoxInfo(strQuery)
            Return True
        Catch Err As Exception
            Dim strErrore As String
            strErrore = GestError(Err, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Function
#End Region

#Region " Gestione Timer su Conto "
    Public Overridable Sub tmTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmTimer.Tick
        Dim strErrore As String
        Try

        Catch Err As Exception
            strErrore = GestError(Err, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub
#End Region

End Class
