' Lays out and drives a multi-panel inquiry form over customers/suppliers, articles, orders,
' warehouse documents, due dates, price lists and discounts, and routes remote entity events
' through the base handler. On load it reads company module bits and user settings, moves each
' data panel onto the tab slot chosen in the settings, and sets the toolbar states that later
' handlers read. The customer-grid toolbar handlers take the current row of grvConto and either
' open another program through oMenu.RunChild or build "§"-separated filter strings for the
' grid-loading methods of the other panels. On close the modeless flag is saved and the seven data
' sets and their binding pairs are disposed.
Imports SytaVan.CLN__STD
Imports System.Windows.Forms
Imports System.Data

Partial Public Class FRMDKKONS_F
    Inherits FRM__CHIL


    '----------------------------------------------
    Public Overrides Sub GestisciEventiEntity(ByVal sender As Object, ByRef e As NTSEventArgs)
        Dim i As Integer = 0
        Dim n As Integer = 0
        Dim pdx As CLE__CLDP = Nothing
        Dim filtroCorr As String = ""
        Dim dsDettag As DataSet = Nothing
        Dim sErr As String
        '-----------------
        If Not IsMyThrowRemoteEvent() Then
            Exit Sub
        End If
        MyBase.GestisciEventiEntity(sender, e)
        Try
            ' Each piece after splitting on "|" is padded or cut to 10 characters, the length of a
            ' tag such as "FOCUSCRUS:".
            If e.TipoEvento.Trim().Length < 10 Then
                Exit Sub
            End If
            ' A TipoEvento may carry several events joined by "|"; each piece is matched on its
            ' own.
            Dim spleventi As String() = e.TipoEvento.Split("|"c)
            For i = 0 To spleventi.Length - 1
                Select Case spleventi(i).PadRight(10).Substring(0, 10)
                    Case "FOCUSCRUS:"

                End Select
            Next
        Catch ex As Exception
            ' Any exception, including one from the base handler, is logged through GestError and
            ' not rethrown to the caller.
            sErr = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    '------------------------------------------------------------------------------
    Public Overridable Function DisponiOggetti(ByVal oPanel As Control) As Boolean
        '-------------
        Dim sDisponi As String = "0"
        Dim sPannello As String = ""
        Dim sErr As String
        '--------------
        Try
            ' The slot number is taken from the name of the panel's current parent, so the panel
            ' must already be sitting in its default container.
            sPannello = oPanel.Parent.Name
            ' Mid is 1-based, so this tests the second-to-last character: a parent named "pnPag12"
            ' has "1" there and yields "12", while "pnPag3" has "g" there and yields "3". A
            ' one-character name makes Mid start at 0, which throws and is caught below.
            If IsNumeric(Mid(sPannello, sPannello.Length - 1, 1)) Then
                sPannello = sPannello.Substring(sPannello.Length - 2)
            Else
                sPannello = sPannello.Substring(sPannello.Length - 1)
            End If
            ' The setting key is the panel name and the default is the current slot, so with no
            ' saved option the value equals the existing slot, and the panel stays put unless that
            ' slot is one of the cases below.
            sDisponi = CLN__STD.NTSCStr(oMenu.GetSettingBus("BSDKKONS", "OPZIONIUT", ".", oPanel.Name, sPannello, " ", sPannello))

            ' Only values 1, 2, 5, 6, 7, 8 and 9 move the panel; any other value, such as "3" or
            ' "4", leaves it in its current container.
            Select Case sDisponi
                Case "1"
                    oPanel.Parent = pnDati1
                    ' The caption goes on the container's parent, and its mnemonic follows tab
                    ' order, not the setting value: setting "5" moves the panel to pnDati5 but
                    ' labels the tab "&3 - " plus the panel text.
                    pnDati1.Parent.Text = "&1 - " & oPanel.Text

                Case "2"
                    oPanel.Parent = pnDati2
                    pnDati2.Parent.Text = "&2 - " & oPanel.Text

                Case "5"
                    oPanel.Parent = pnDati5
                    pnDati5.Parent.Text = "&3 - " & oPanel.Text

                Case "6"
                    oPanel.Parent = pnDati6
                    pnDati6.Parent.Text = "&4 - " & oPanel.Text

                Case "7"
                    oPanel.Parent = pnDati7
                    pnDati7.Parent.Text = "&5 - " & oPanel.Text

                Case "8"
                    oPanel.Parent = pnDati8
                    pnDati8.Parent.Text = "&6 - " & oPanel.Text

                Case "9"
                    oPanel.Parent = pnDati9
                    pnDati9.Parent.Text = "&7 - " & oPanel.Text
            End Select
            ' If an exception is logged, execution skips this line and the Function returns the
            ' Boolean default False.
            Return True
        Catch ex As Exception
            sErr = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Function

    '----------------------------------------------------------------------------------
    Public Overridable Function VisualizzaOggetto(ByVal oCtrl As Control) As Boolean
        Dim C As Control = Nothing
        Dim sErr As String
        '--------------
        Try
            ' Starting from the control itself, the loop climbs the Parent chain until the runtime
            ' type name contains "NTSTabPage".
            C = oCtrl
            Do While C.GetType().ToString().IndexOf("NTSTabPage") = -1
                ' If no ancestor is a tab page, C becomes Nothing, the next GetType throws, and
                ' the method logs the error and returns False.
                C = C.Parent
            Loop
            ' The comparison is by name, so the selected page is assigned only when a different
            ' page is currently shown.
            If Not CType(C.Parent, NTSTabControl).SelectedTabPage.Name = C.Name Then
                CType(C.Parent, NTSTabControl).SelectedTabPage = CType(C, NTSTabPage)
            End If
            Return True
        Catch ex As Exception
            sErr = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Function

    '---------------------------------------------------------------------------------------
    Public Overridable Sub FRMDKKONS_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim bIsCRMUser As Boolean = False
        Dim sErr As String
        '-----------------
        Try
            ' IsCrmUser fills bIsCRMUser by reference; if the check itself fails the form closes
            ' at once and none of the setup below runs.
            If Not oCleKons.IsCrmUser(bIsCRMUser) Then
                oApp.MsgBoxErr(oApp.Tr(Me, 129304229170528420, "Non è stato possibile verificare il tipo operatore CRM. Impossibile continuare."))
                Me.Close()
                Exit Sub
            End If

            '--Verifica se è attivo il modulo della mail integrata
            '(32 il bit relativo al mosulo supl. 'Mail integrata')
            If oMenu.ModuliSupDittaDitt(DittaCorrente) And 32 Then
                ' Bit 32 of the supplementary modules turns integrated mail on regardless of CRM
                ' status; the nonzero result of And converts to True.
                Me.bUsaMailIntegrata = True
            Else
                ' Without the supplementary bit, integrated mail needs both bit 32 of the extended
                ' modules and a CRM user, and even then the UsaEmailIntegrata option decides,
                ' defaulting to "0".
                If (oMenu.ModuliExtDittaDitt(DittaCorrente) And 32) <> 0 And bIsCRMUser Then
                    Me.bUsaMailIntegrata = oMenu.GetSettingBus("OPZIONI", ".", ".", "UsaEmailIntegrata", "0", "", "0")
                Else
                    Me.bUsaMailIntegrata = False
                End If
            End If

            '--Verifica se è attivo il modulo Document Work Environment

            If oMenu.ModuliSupDittaDitt(DittaCorrente) And 64 Then
                ' Bit 64 of the same supplementary module mask drives the DWE flag on oCleKons.
                oCleKons.bModSupDWE = True
            Else
                oCleKons.bModSupDWE = False
            End If
            ' Of the four flags on oCleKons only the upper-left one starts True.
            oCleKons.bceCrusSxUp = True
            oCleKons.bceCrusDxUp = False
            oCleKons.bceCrusSxDw = False
            oCleKons.bceCrusDxDw = False

            ' InitControls runs before the combo assignments and panel moves below, which rely on
            ' the controls it sets up.
            InitControls()
            ' "2" is assigned first so the following assignment of " " is a change from the
            ' previous value; the combo ends on " ".
            cbTestEsist.SelectedValue = "2"
            cbTestEsist.SelectedValue = " "

            'GG anticipo scadenze ordini x verifica evadibilità
            Me.nDays = CLN__STD.NTSCInt(oMenu.GetSettingBus("BSDKKONS", "OPZIONI", ".", "GGScadOrdiniOnLoad", "5", " ", "5"))
            'NON USATO NEI CRITERI DI RICERCA DEGLI ARTICOLI xchè non vuole, usato solo al lancio della skeda modale articolo x no evadib
            oCleKons.bNoArtDescrittivi = oMenu.GetSettingBus("BSDKKONS", "OPZIONI", ".", "NoArtDescrittivi", "-1", " ", "-1")

            ' The modeless box is forced on and locked, so every RunChild call that passes Not
            ' tlbNoModal.Checked receives False for both flags, and the closing handler saves
            ' "-1".
            tlbNoModal.Checked = True
            tlbNoModal.Enabled = False

            ' Each panel is moved to its configured tab slot; a failure for one panel is logged
            ' and returns False without stopping the others.
            DisponiOggetti(pnConto)
            DisponiOggetti(pnArticoli)
            DisponiOggetti(pnOrdini)
            DisponiOggetti(pnMagaz)
            DisponiOggetti(pnScadenze)
            DisponiOggetti(pnListini)
            DisponiOggetti(pnSconti)

            ' Grid rules and default values are applied only after the panels have been moved to
            ' their final containers.
            GctlSetRoules()
            GctlApplicaDefaultValue(False)

            'Gestione freccie affiancate ai campi su tutti i Bloccasblocca
            ContoBloccasbloccaPrecSucc()
            ArtiBloccasbloccaPrecSucc()
            OrdBloccasbloccaPrecSucc()
            MagBloccasbloccaPrecSucc()
            ScadBloccasbloccaPrecSucc()
            ListBloccasbloccaPrecSucc()
            ScoBloccasbloccaPrecSucc()

            'Abilitazione dragdrop su griglia ordini d cliente
            'Poco prima l'abilitazione disabilita il tool di abilitazione in automatico del dragdrop su b.sx
            opMagazSolo_CheckedChanged(opMagazSolo, Nothing)
            ' Both handlers are called directly with Nothing as event args, so their code must not
            ' read e.
            tlbOrdAbilitadragDrop_ItemClick(tlbOrdAbilitadragDrop, Nothing)

            'Abilitazione modifiche a docum di magazzino
            tlbMagAbilitaModificheDoc_ItemClick(tlbMagAbilitaModificheDoc, Nothing)

            '.. Forzo il reorder delle tabs
            tsKonsTop.SelectedTabPageIndex = 0

            'arrangiato alla veloce
            'Listini
            xx_disponnet.Visible = False
            lc_fase.Visible = False
            xx_listdesfase.Visible = False
            'Sconti
            so_fase.Visible = False
            xx_scondesfase.Visible = False

            'Metto i campi in lista magazzini e movimenti in bianco prima di aprire la grid
            Dim CampoG As NTSGridColumn
            ' Only columns whose names start with "mm_" or "tm_" are collected, each followed by a
            ' comma: columns mm_codart, tm_datdoc and xx_note add "mm_codart,tm_datdoc,". The text
            ' is appended with +=, so whatever oCleKons.strCampiSelectMag already held is kept in
            ' front.
            For Each CampoG In CType(grvMag.Columns, System.Collections.CollectionBase)
                If ((CampoG.Name.StartsWith("mm_") OrElse CampoG.Name.StartsWith("tm_"))) Then
                    oCleKons.strCampiSelectMag += CampoG.Name & ","
                End If
            Next
        Catch ex As Exception
            sErr = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    '-----------------------------------------------------------------------------------------------
    Public Overridable Sub FRMDKKONS_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) _
                    Handles Me.FormClosed

        Try

            '------> Salvataggio dei settings in INI <-------
            If Me.tlbNoModal.Checked Then
                ' The flag is saved as "-1" when checked and "0" otherwise, under the RECENT
                ' section of BSDKKONS.
                oMenu.SaveSettingBus("BSDKKONS", "RECENT", ".", "ChildNoModal", "-1", " ", "NS.", "...", "...")
            Else
                oMenu.SaveSettingBus("BSDKKONS", "RECENT", ".", "ChildNoModal", "0", " ", "NS.", "...", "...")
            End If

            ' Each data set is disposed after its paired binding object, in the same order as the
            ' seven panels.
            dcConto.Dispose()
            dsConto.Dispose()
            dcArti.Dispose()
            dsArti.Dispose()
            dcOrd.Dispose()
            dsOrd.Dispose()
            dcMag.Dispose()
            dsMag.Dispose()
            dcScad.Dispose()
            dsScad.Dispose()
            dcList.Dispose()
            dsList.Dispose()
            dcSco.Dispose()
            ' The empty Catch discards any error; an exception from one Dispose skips every
            ' Dispose after it.
            dsSco.Dispose()
        Catch
        End Try
    End Sub

    '----------------------------------------------------------------------------------------------------------------------
    Public Overridable Sub tlbContoApriAnagra_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) _
                   Handles tlbContoApriAnagra.ItemClick
        Dim pdx As String = ""
        Dim sErr As String
        '-------------------
        Try
            '.. Verifico se è stata selezionata una riga della griglia
            If Me.grvConto.NTSGetCurrentDataRow() Is Nothing Then
                ' Without a current row the handler tells the user and returns before building any
                ' parameter.
                oApp.MsgBoxInfo(oApp.Tr(Me, 129186477657626953, "Posizionarsi prima su una riga della griglia clienti/fornitori"))
                Exit Sub
            End If

            ' The parameter is "APRI;", the account type, ";" and the account number left-padded
            ' with zeros to 9 digits: type "C" with account 1234 gives "APRI;C:000001234" written
            ' with a semicolon, i.e. "APRI;C;000001234".
            pdx = "APRI;" & CLN__STD.NTSCStr(Me.grvConto.NTSGetCurrentDataRow()("an_tipo")) & ";" & _
                     CLN__STD.NTSCStr(Me.grvConto.NTSGetCurrentDataRow()("an_conto")).PadLeft(9, "0"c)
            ' The last two arguments are False while tlbNoModal stays checked, as set in the load
            ' handler.
            oMenu.RunChild("BS--CLIE", _
                           "CLS--CLIE", _
                           oApp.Tr(Me, 129187314865986328, "Anagrafica clienti/fornitori"), _
                           DittaCorrente, "", _
                           "", Nothing, pdx, _
                            Not tlbNoModal.Checked, Not tlbNoModal.Checked)
        Catch ex As Exception
            sErr = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    '------------------------------------------------------------------------------------------------------------------------    
    Public Overridable Sub tlbContoNuovaAnagra_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) _
                   Handles tlbContoNuovaAnagra.ItemClick
        Dim sErr As String
        '--------------------
        Try
            ' An empty parameter string is passed where the open handler passes an APRI command,
            ' so no record is named.
            oMenu.RunChild("BS--CLIE", _
                "CLS--CLIE", _
                oApp.Tr(Me, 129205424396005860, "Anagrafica clienti/fornitori"), _
                DittaCorrente, "", _
                 "", Nothing, "", _
                 Not tlbNoModal.Checked, Not tlbNoModal.Checked)
        Catch ex As Exception
            sErr = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    '--------------------------------------------------------------------------------------------
    Public Overridable Sub tlbContoVisDestdiv_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) _
                   Handles tlbContoVisDestdiv.ItemClick
        Dim pDbx As New CLE__PATB
        '-----------------
        Try
            ' With no current row this handler returns without any message, unlike the other
            ' customer-grid handlers.
            If Me.grvConto.NTSGetCurrentDataRow() Is Nothing Then
                Exit Sub
            End If
            'lanciamo la zoom di destinazioni diverse relativa al cliente in griglia
            pDbx.lContoCF = CLN__STD.NTSCInt(Me.grvConto.NTSGetCurrentDataRow()("an_conto"))
            pDbx.bFlag1 = True
            NTSZOOM.ZoomStrIn("ZOOMDESTDIV", DittaCorrente, pDbx)
        Catch ex As Exception
            Dim sErr As String = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    '--------------------------------------------------------------------------------------------------------------
    Public Overridable Sub tlbContoDcst_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) _
                    Handles tlbContoDcst.ItemClick
        Dim pDta As New CLE__CLDP
        Dim p1Dcst As New CLE__DCST
        Dim TabAnaz As New DataTable
        '--------------------
        Try
            If Me.grvConto.NTSGetCurrentDataRow() Is Nothing Then
                oApp.MsgBoxInfo(oApp.Tr(Me, 129185860587861328, "Posizionarsi prima su una riga della griglia clienti/fornitori"))
                Exit Sub
            End If

            '---Verifico l'escomp sulla tab anaz delle tabelle
            With p1Dcst
                ' TABANAZ is loaded into TabAnaz; if it comes back with no rows, Rows(0) throws
                ' and the exception is logged without opening the child form.
                oMenu.ValCodiceDb(DittaCorrente, DittaCorrente, "TABANAZ", "S", "", TabAnaz, "", "", "")
                .nEscomp = CLN__STD.NTSCInt(TabAnaz.Rows(0).Item("tb_escomp"))
                TabAnaz.Clear()


                .lConto = CLN__STD.NTSCInt(Me.grvConto.NTSGetCurrentDataRow()("an_conto"))
                ' The date is passed as a string in the current culture's short date format.
                .strData = Date.Now.ToShortDateString
                .bVisForm = True
                .bControllaFido = True
                .bControllaInsoluti = True
                .bStatPagamenti = False

            End With

            ' The DCST parameters travel to the child form inside ctlPar1 of the CLE__CLDP object,
            ' together with the company and the program name.
            pDta.ctlPar1 = p1Dcst
            pDta.Ditta = DittaCorrente
            pDta.strNomProg = "BNCGPART"

            oMenu.RunChild("SytaVan", _
                            "FRMCGDCST", _
                            "", DittaCorrente, "", _
                            "BNCGDCST", pDta, "", _
                            Not tlbNoModal.Checked, Not tlbNoModal.Checked)

        Catch ex As Exception
            Dim sErr As String = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        Finally
            ' The table is cleared in Finally as well, so it is emptied even when the lookup or
            ' RunChild throws.
            TabAnaz.Clear()
        End Try
    End Sub

    '---------------------------------------------------------------------------------------------------------------
    Public Overridable Sub tlbContoGlobale_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) _
                    Handles tlbContoGlobale.ItemClick
        Dim sErr As String
        '--------------------
        Try
            If Me.grvConto.NTSGetCurrentDataRow() Is Nothing Then
                oApp.MsgBoxInfo(oApp.Tr(Me, 129883919798201662, "Posizionarsi prima su una riga della griglia clienti/fornitori"))
                Exit Sub
            End If
            ' The five loaders run in this order with Nothing as event args; each repeats the
            ' current-row check, and a failure in one is logged inside it without stopping the
            ' rest. The recent-orders loader is not among them.
            tlbContoVendAcqRecent_ItemClick(tlbContoVendAcqRecent, Nothing)
            tlbContoScadenze_ItemClick(tlbContoScadenze, Nothing)
            tlbContoListini_ItemClick(tlbContoListini, Nothing)
            tlbContoSconti_ItemClick(tlbContoSconti, Nothing)
            tlbContoOrdDaEva_ItemClick(tlbContoOrdDaEva, Nothing)


        Catch ex As Exception
            sErr = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    '-------------------------------------------------------------------------------------------------------------------
    Public Overridable Sub tlbContoOrdDaEva_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) _
                    Handles tlbContoOrdDaEva.ItemClick
        Dim sErr As String
        '------------------------
        Try
            '.. Verifico se è stata selezionata una riga della griglia
            If Me.grvConto.NTSGetCurrentDataRow() Is Nothing Then
                oApp.MsgBoxInfo(oApp.Tr(Me, 129188216961621094, "Posizionarsi prima su una riga della griglia clienti/fornitori"))
                Exit Sub
            End If

            ' Conditions are joined with "§": order types Q, $, V and Y are excluded, the account
            ' is inserted as plain text and mo_flevas must be 'C'. For account 1234 the string
            ' ends in "td_conto=1234§mo_flevas='C'".
            OrdCaricaGriglia("td_tipork<>'Q'§td_tipork<>'$'§td_tipork<>'V'§td_tipork<>'Y'§td_conto=" & Me.grvConto.NTSGetCurrentDataRow()("an_conto").ToString() & "§mo_flevas='C'", False)

        Catch ex As Exception
            sErr = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    '----------------------------------------------------------------------------------------------------------------
    Public Overridable Sub tlbContoOrdRecent_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) _
                    Handles tlbContoOrdRecent.ItemClick
        Dim gg As Integer = 0
        Dim datapù As String = ""
        Dim sErr As String
        '-----------------
        Try
            '.. Verifico se è stata selezionata una riga della griglia
            If Me.grvConto.NTSGetCurrentDataRow() Is Nothing Then
                oApp.MsgBoxInfo(oApp.Tr(Me, 129188416712822266, "Posizionarsi prima su una riga della griglia clienti/fornitori"))
                Exit Sub
            End If

            ' The look-back window comes from the GGOrdiniRecenti option, default 90 days.
            gg = CLN__STD.NTSCInt(oMenu.GetSettingBus("BSDKKONS", "OPZIONI", ".", "GGOrdiniRecenti", "90", " ", "90"))
            ' The cutoff is today minus gg days, as a short date string; with gg = 90, only orders
            ' dated strictly after the day 90 days back qualify because the filter uses ">".
            datapù = Date.Now.AddDays(gg * (-1)).ToShortDateString()

            ' Same type exclusions as the to-be-delivered filter, but with a date cutoff on
            ' td_datord in place of the mo_flevas condition.
            OrdCaricaGriglia("td_tipork<>'Q'§td_tipork<>'$'§td_tipork<>'V'§td_tipork<>'Y'§td_datord>" & CLN__STD.CDataSQL(datapù) & "§td_conto=" & Me.grvConto.NTSGetCurrentDataRow()("an_conto").ToString(), False)

        Catch ex As Exception
            sErr = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    '-----------------------------------------------------------------------------------------------------------------------
    Public Overridable Sub tlbContoScadenze_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) _
                    Handles tlbContoScadenze.ItemClick
        Dim sErr As String
        '-----------------
        Try
            '.. Verifico se è stata selezionata una riga della griglia
            If Me.grvConto.NTSGetCurrentDataRow() Is Nothing Then
                oApp.MsgBoxInfo(oApp.Tr(Me, 129192464819707031, "Posizionarsi prima su una riga della griglia clienti/fornitori"))
                Exit Sub
            End If

            ' Only due dates with sc_flsaldato='N' for the current account are loaded; the third
            ' argument passes the state of ckRbEmesseNoScad.
            ScadCaricaGriglia("sc_conto=" & Me.grvConto.NTSGetCurrentDataRow()("an_conto").ToString & _
                              "§sc_flsaldato='N'", False, ckRbEmesseNoScad.Checked)
        Catch ex As Exception
            sErr = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    '--------------------------------------------------------------------------------------------------------------------------
    Public Overridable Sub tlbContoVendAcqRecent_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) _
                    Handles tlbContoVendAcqRecent.ItemClick
        Dim gg As Integer = 0
        Dim datapù As String = ""
        Dim sErr As String
        '-----------------------
        Try
            '.. Verifico se è stata selezionata una riga della griglia
            If Me.grvConto.NTSGetCurrentDataRow() Is Nothing Then
                oApp.MsgBoxInfo(oApp.Tr(Me, 129191821942042966, "Posizionarsi prima su una riga della griglia clienti/fornitori"))
                Exit Sub
            End If


            ' The warehouse window uses its own option, GGMagazRecenti, also defaulting to 90
            ' days.
            gg = CLN__STD.NTSCInt(oMenu.GetSettingBus("BSDKKONS", "OPZIONI", ".", "GGMagazRecenti", "90", " ", "90"))
            datapù = Date.Now.AddDays(gg * (-1)).ToShortDateString()

            ' The account value goes through CStrSQL here, while the order filters use ToString
            ' directly; the cutoff on tm_datdoc is strict.
            MagCaricaGriglia("tm_conto=" & CLN__STD.CStrSQL(Me.grvConto.NTSGetCurrentDataRow()("an_conto")).ToString() & _
                             "§tm_datdoc>" & CLN__STD.CDataSQL(datapù), False)


        Catch ex As Exception
            sErr = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    '----------------------------------------------------------------------------------------------------------------------
    Public Overridable Sub tlbContoListini_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) _
                   Handles tlbContoListini.ItemClick
        Dim sErr As String
        '-----------------
        Try
            '.. Verifico se è stata selezionata una riga della griglia
            If Me.grvConto.NTSGetCurrentDataRow() Is Nothing Then
                oApp.MsgBoxInfo(oApp.Tr(Me, 129193338139833984, "Posizionarsi prima su una riga della griglia clienti/fornitori"))
                Exit Sub
            End If

            ' A price list row matches when lc_datagg is on or before today and lc_datscad is on
            ' or after today, so rows that start or expire today are included.
            ListCaricaGriglia("lc_conto=" & CLN__STD.CStrSQL(Me.grvConto.NTSGetCurrentDataRow()("an_conto")).ToString() & _
                                "§lc_datagg<=" & CLN__STD.CDataSQL(System.DateTime.Now.ToShortDateString()) & _
                                "§lc_datscad>=" & CLN__STD.CDataSQL(System.DateTime.Now.ToShortDateString()), False)


        Catch ex As Exception
            sErr = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    '----------------------------------------------------------------------------------------------------------------------
    Public Overridable Sub tlbContoSconti_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) _
                    Handles tlbContoSconti.ItemClick
        Dim sErr As String
        '------------------
        Try
            '.. Verifico se è stata selezionata una riga della griglia
            If Me.grvConto.NTSGetCurrentDataRow() Is Nothing Then
                oApp.MsgBoxInfo(oApp.Tr(Me, 129193381907412109, "Posizionarsi prima su una riga della griglia clienti/fornitori"))
                Exit Sub
            End If

            ' Discounts use the same today-inclusive window as the price lists, on so_datagg and
            ' so_datscad.
            ScoCaricaGriglia("so_conto=" & CLN__STD.CStrSQL(Me.grvConto.NTSGetCurrentDataRow()("an_conto")).ToString() & _
                                "§so_datagg<=" & CLN__STD.CDataSQL(System.DateTime.Now.ToShortDateString()) & _
                                "§so_datscad>=" & CLN__STD.CDataSQL(System.DateTime.Now.ToShortDateString()), False)

        Catch ex As Exception
            sErr = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    '--------------------------------------------------------------------------------------------------------------------
    Public Overridable Sub tlbContoLocalizza_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) _
                    Handles tlbContoLocalizza.ItemClick
        Dim dtAnagr As New DataTable
        Dim pDbx As New CLE__CLDP
        Dim dr As DataRow
        Dim i As Integer = 0
        '-------------------------------------
        Try
            ' Five columns are added in this order, and the Rows.Add call below supplies its
            ' values in the same order.
            dtAnagr.Columns.Add("xx_sel", GetType(String))
            dtAnagr.Columns.Add("xx_order", GetType(Integer))
            dtAnagr.Columns.Add("xx_tipo", GetType(String))
            dtAnagr.Columns.Add("xx_conto", GetType(Integer))
            dtAnagr.Columns.Add("xx_coddest", GetType(Integer))
            dtAnagr.TableName = "ANAGRAFICHE"

            ' Select with an empty filter returns every ANAGRA row, ordered by the current sort of
            ' dcConto, so the table follows the grid's order.
            For Each dr In dsConto.Tables("ANAGRA").Select("", dcConto.Sort)
                i += 1
                ' Each row is marked "S" with type "A" and destination 0, and xx_order counts from
                ' 1: three accounts get orders 1, 2 and 3. An empty grid passes an empty table.
                dtAnagr.Rows.Add("S", i, "A", dr("an_conto"), 0)
            Next
            pDbx.ctlPar1 = dtAnagr

            ' Unlike the other RunChild calls, this one passes True for both flags instead of Not
            ' tlbNoModal.Checked.
            oMenu.RunChild("SytaVan", _
                            "FRM__LOCA", _
                            "", DittaCorrente, "", _
                            "BN__LOCA", pDbx, "", True, True)

        Catch ex As Exception
            Dim sErr As String = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        Finally
            ' The table is cleared once RunChild returns or throws.
            dtAnagr.Clear()
        End Try



    End Sub
End Class
