' Toolbar and menu handlers of the partial form class that fill the detail grids for the current
' customer/supplier or article row, or open other forms for that row. Each handler that needs a
' row checks the current row of grvConto or grvArti first. When there is none it shows a
' translated message and stops. Otherwise it builds a filter string of conditions joined by "§"
' from the row's an_conto or ar_codart, and passes it with False to one of the CaricaGriglia
' loaders. The "recent" handlers read a day count from the BSDKKONS/OPZIONI settings and add a
' date cutoff, while the others pass values in a CLE__CLDP object to oMenu.RunChild. Each handler
' catches its own exceptions and hands them to CLN__STD.GestError, discarding the returned string.
Imports System.Data.SqlClient
Imports System.Windows.Forms
Imports System.Drawing.Drawing2D
Imports System.Drawing.Imaging
Imports VB = Microsoft.VisualBasic
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls

Partial Public Class FRMDKKONS
    Inherits FRM__CHIL

#Region "Variabili"
    'BUSINESS
#End Region

#Region " Codice generato da Progettazione Windows Form "

#End Region

#Region "Business - Metodi"

#Region "Operazioni Clienti/Fornitori - Menu e Toolbar"
    ''' <summary>
    ''' Fills seven account detail views in one click by calling their handlers directly with
    ''' Nothing as the event args, which none of them reads. Each called handler has its own
    ''' Try/Catch, so a failure in one is reported there and the following calls still run. The
    ''' recent orders handler and the notes handler are not part of this sequence.
    ''' </summary>
    Public Overridable Sub tlbContoGlobale_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) _
        Handles tlbContoGlobale.ItemClick

        Try
            ' Checking here gives one message and stops the whole sequence when no account row is
            ' current, even though each called handler repeats the same check.
            If Me.grvConto.NTSGetCurrentDataRow Is Nothing Then
                oApp.MsgBoxInfo(oApp.Tr(Me, 129883919798201662, "Posizionarsi prima su una riga della griglia clienti/fornitori"))
                Exit Sub
            End If
            tlbContoOffRecent_ItemClick(tlbContoOffRecent, Nothing)
            tlbContoVendAcqRecent_ItemClick(tlbContoVendAcqRecent, Nothing)
            tlbContoProposte_ItemClick(tlbContoProposte, Nothing)
            tlbContoScadenze_ItemClick(tlbContoScadenze, Nothing)
            tlbContoListini_ItemClick(tlbContoListini, Nothing)
            tlbContoSconti_ItemClick(tlbContoSconti, Nothing)
            tlbContoOrdDaEva_ItemClick(tlbContoOrdDaEva, Nothing)
        Catch exc As Exception
            Dim strAppoggio As String = CLN__STD.GestError(exc, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try

    End Sub
    Public Overridable Sub tlbContoOrdDaEva_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) _
        Handles tlbContoOrdDaEva.ItemClick

        Try
            If Me.grvConto.NTSGetCurrentDataRow Is Nothing Then
                oApp.MsgBoxInfo(oApp.Tr(Me, 129188216961621094, "Posizionarsi prima su una riga della griglia clienti/fornitori"))
                Exit Sub
            End If
            ' Excludes four td_tipork values, restricts to the current account and adds
            ' mo_flevas='C'. The account number goes in as plain text because an_conto is numeric
            ' here and is not passed through CStrSQL.
            OrdCaricaGriglia("td_tipork<>'Q'§td_tipork<>'$'§td_tipork<>'V'§td_tipork<>'Y'§td_conto=" & Me.grvConto.NTSGetCurrentDataRow.Item("an_conto").ToString & "§mo_flevas='C'", False)
        Catch exc As Exception
            Dim strAppoggio As String = CLN__STD.GestError(exc, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try

    End Sub
    Public Overridable Sub tlbContoOrdRecent_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) _
        Handles tlbContoOrdRecent.ItemClick
        ' Cutoff date kept as a short date string and converted for SQL by CDataSQL when the
        ' filter is built.
        Dim dtData As String
        Dim nGGRecenti As Integer
        nGGRecenti = 0
        dtData = ""
        Try
            If Me.grvConto.NTSGetCurrentDataRow Is Nothing Then
                oApp.MsgBoxInfo(oApp.Tr(Me, 129188416712822266, "Posizionarsi prima su una riga della griglia clienti/fornitori"))
                Exit Sub
            End If
            ' The day count comes from the GGOrdiniRecenti setting, with "90" as the default. It
            ' is converted with NTSCInt before use.
            nGGRecenti = CLN__STD.NTSCInt(oMenu.GetSettingBus("BSDKKONS", "OPZIONI", ".", "GGOrdiniRecenti", "90", " ", "90"))
            ' Subtracts the day count from today. With the default 90 the cutoff is the day 90
            ' days before today. Because the filter below uses a strict ">", that day itself is
            ' excluded. A setting of 0 makes the cutoff today, so only orders dated after today
            ' would match.
            dtData = Date.Now.AddDays(nGGRecenti * (-1)).ToShortDateString
            ' Same document-type exclusions as the open orders view, plus the date cutoff and the
            ' current account, but with no mo_flevas condition.
            OrdCaricaGriglia("td_tipork<>'Q'§td_tipork<>'$'§td_tipork<>'V'§td_tipork<>'Y'§td_datord>" & CLN__STD.CDataSQL(dtData) & "§td_conto=" & Me.grvConto.NTSGetCurrentDataRow.Item("an_conto").ToString, False)
        Catch exc As Exception
            Dim strAppoggio As String = CLN__STD.GestError(exc, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try

    End Sub
    Public Overridable Sub tlbContoOffRecent_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) _
        Handles tlbContoOffRecent.ItemClick
        Dim nLead As Integer
        Dim dtData As String
        Dim nGGRecenti As Integer
        nGGRecenti = 0
        nLead = 0
        dtData = ""
        Try
            If Me.grvConto.NTSGetCurrentDataRow Is Nothing Then
                oApp.MsgBoxInfo(oApp.Tr(Me, 129730772609579032, "Posizionarsi prima su una riga della griglia clienti/fornitori"))
                Exit Sub
            End If

            ' Offers are filtered by lead, not by account. The lead number is looked up from the
            ' row's an_tipo and an_conto, together with the current company's module flags.
            ' Whatever number comes back, 0 included, goes into the filter unchanged.
            nLead = oCleKons.CercaLeadDaConto(grvConto.NTSGetCurrentDataRow.Item("an_tipo").ToString, _
                CLN__STD.NTSCInt(grvConto.NTSGetCurrentDataRow.Item("an_conto")), 0, oMenu.ModuliDittaDitt(DittaCorrente), _
                oMenu.ModuliExtDittaDitt(DittaCorrente), oMenu.ModuliSupDittaDitt(DittaCorrente))

            ' Reuses the GGOrdiniRecenti setting, so offers and orders share the same recent
            ' window.
            nGGRecenti = CLN__STD.NTSCInt(oMenu.GetSettingBus("BSDKKONS", "OPZIONI", ".", "GGOrdiniRecenti", "90", " ", "90"))
            dtData = Date.Now.AddDays(nGGRecenti * (-1)).ToShortDateString
            ' Only two conditions apply here: the offer date after the cutoff and the looked-up
            ' lead.
            OffCaricaGriglia("td_datord>" & CLN__STD.CDataSQL(dtData) & "§td_codlead=" & nLead.ToString, False)
        Catch exc As Exception
            Dim strAppoggio As String = CLN__STD.GestError(exc, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub
    Public Overridable Sub tlbContoNoteDaEva_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) _
        Handles tlbContoNoteDaEva.ItemClick

        Try
            If Me.grvConto.NTSGetCurrentDataRow Is Nothing Then
                oApp.MsgBoxInfo(oApp.Tr(Me, 129191810747443357, "Posizionarsi prima su una riga della griglia clienti/fornitori"))
                Exit Sub
            End If
            ' Warehouse documents of tm_tipork 'W' for the current account whose mm_nprflevas is
            ' 'C'.
            MagCaricaGriglia("tm_tipork='W'§tm_conto=" & Me.grvConto.NTSGetCurrentDataRow.Item("an_conto").ToString & "§mm_nprflevas='C'", False)
        Catch exc As Exception
            Dim strAppoggio As String = CLN__STD.GestError(exc, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try


    End Sub

    Public Overridable Sub tlbContoProposte_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) _
        Handles tlbContoProposte.ItemClick

        Try
            If Me.grvConto.NTSGetCurrentDataRow Is Nothing Then
                oApp.MsgBoxInfo(oApp.Tr(Me, 129191864465871091, "Posizionarsi prima su una riga della griglia clienti/fornitori"))
                Exit Sub
            End If
            ' Proposals for the current account, excluding those with ol_stato 'T'.
            PropCaricaGriglia("ol_conto=" & Me.grvConto.NTSGetCurrentDataRow.Item("an_conto").ToString & "§ol_stato<>'T'", False)
        Catch exc As Exception
            Dim strAppoggio As String = CLN__STD.GestError(exc, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try


    End Sub
    Public Overridable Sub tlbContoScadenze_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) _
        Handles tlbContoScadenze.ItemClick

        Try
            If Me.grvConto.NTSGetCurrentDataRow Is Nothing Then
                oApp.MsgBoxInfo(oApp.Tr(Me, 129192464819707031, "Posizionarsi prima su una riga della griglia clienti/fornitori"))
                Exit Sub
            End If
            ' Unsettled due items (sc_flsaldato='N') for the account. The third argument forwards
            ' the current state of the ckRbEmesseNoScad check box, so the result depends on that
            ' option at the moment of the click.
            ScadCaricaGriglia("sc_conto=" & Me.grvConto.NTSGetCurrentDataRow.Item("an_conto").ToString & "§sc_flsaldato='N'", False, Me.ckRbEmesseNoScad.Checked)
        Catch exc As Exception
            Dim strAppoggio As String = CLN__STD.GestError(exc, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub
    Public Overridable Sub tlbContoVendAcqRecent_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) _
        Handles tlbContoVendAcqRecent.ItemClick
        Dim dtData As String
        Dim nGGRecenti As Integer
        nGGRecenti = 0
        dtData = ""
        Try
            If Me.grvConto.NTSGetCurrentDataRow Is Nothing Then
                oApp.MsgBoxInfo(oApp.Tr(Me, 129191821942042966, "Posizionarsi prima su una riga della griglia clienti/fornitori"))
                Exit Sub
            End If

            ' Warehouse movements use their own GGMagazRecenti setting, also defaulting to "90",
            ' which is independent of the order window.
            nGGRecenti = CLN__STD.NTSCInt(oMenu.GetSettingBus("BSDKKONS", "OPZIONI", ".", "GGMagazRecenti", "90", " ", "90"))
            dtData = Date.Now.AddDays(nGGRecenti * (-1)).ToShortDateString
            ' Unlike the order filters, the account value here is passed through CStrSQL before it
            ' is concatenated.
            MagCaricaGriglia("tm_conto=" & CLN__STD.CStrSQL(grvConto.NTSGetCurrentDataRow.Item("an_conto")).ToString & "§tm_datdoc>" & CLN__STD.CDataSQL(dtData), False)
        Catch exc As Exception
            Dim strAppoggio As String = CLN__STD.GestError(exc, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try


    End Sub
    Public Overridable Sub tlbContoListini_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) _
        Handles tlbContoListini.ItemClick

        Try
            If Me.grvConto.NTSGetCurrentDataRow Is Nothing Then
                oApp.MsgBoxInfo(oApp.Tr(Me, 129193338139833984, "Posizionarsi prima su una riga della griglia clienti/fornitori"))
                Exit Sub
            End If
            ' Keeps only price lists valid today: lc_datagg on or before today and lc_datscad on
            ' or after today, both bounds inclusive.
            ListCaricaGriglia("lc_conto=" & CLN__STD.CStrSQL(Me.grvConto.NTSGetCurrentDataRow.Item("an_conto")).ToString & _
                "§lc_datagg<=" & CLN__STD.CDataSQL(Date.Now.ToShortDateString) & "§lc_datscad>=" & CLN__STD.CDataSQL(Date.Now.ToShortDateString), False)
        Catch exc As Exception
            Dim strAppoggio As String = CLN__STD.GestError(exc, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub
    Public Overridable Sub tlbContoSconti_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) _
        Handles tlbContoSconti.ItemClick

        Try
            If Me.grvConto.NTSGetCurrentDataRow Is Nothing Then
                oApp.MsgBoxInfo(oApp.Tr(Me, 129193381907412109, "Posizionarsi prima su una riga della griglia clienti/fornitori"))
                Exit Sub
            End If
            ' Same validity window as the price lists, applied to the so_datagg and so_datscad
            ' discount dates.
            ScoCaricaGriglia("so_conto=" & CLN__STD.CStrSQL(Me.grvConto.NTSGetCurrentDataRow.Item("an_conto")).ToString & _
                             "§so_datagg<=" & CLN__STD.CDataSQL(Date.Now.ToShortDateString) & "§so_datscad>=" & CLN__STD.CDataSQL(Date.Now.ToShortDateString), False)
        Catch exc As Exception
            Dim strAppoggio As String = CLN__STD.GestError(exc, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try


    End Sub
    ''' <summary>
    ''' Needs no current row, because it sends every loaded account rather than only the selected
    ''' one.
    ''' </summary>
    Public Overridable Sub tlbContoLocalizza_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) _
        Handles tlbContoLocalizza.ItemClick

        Dim myCTLink As New CLE__CLDP
        Dim tb As New DataTable
        Dim nRecSel As Integer
        nRecSel = 0
        Try
            ' The column layout (selection flag, order, type, account, destination) is the table
            ' shape handed to the localisation form through ctlPar1.
            tb.Columns.Add("xx_sel", GetType(System.String))
            tb.Columns.Add("xx_order", GetType(System.Int32))
            tb.Columns.Add("xx_tipo", GetType(System.String))
            tb.Columns.Add("xx_conto", GetType(System.Int32))
            tb.Columns.Add("xx_coddest", GetType(System.Int32))
            tb.TableName = "ANAGRAFICHE"
            ' Select with an empty filter and the grid's sort expression returns all ANAGRA rows
            ' in the order the user currently sees them. nRecSel then numbers them 1, 2, 3 and so
            ' on in that order.
            For Each myRow As DataRow In dsConto.Tables("ANAGRA").Select("", dcConto.Sort)
                nRecSel = nRecSel + 1
                ' Each row is marked "S" and typed "A", and gets destination 0, so every account
                ' is sent with its main address.
                tb.Rows.Add("S", nRecSel, "A", myRow.Item("an_conto"), 0)
            Next

            myCTLink.ctlPar1 = tb
            oMenu.RunChild("SytaVan", "FRM__LOCA", "", DittaCorrente, "", "BN__LOCA", myCTLink, "", True, True)

        Catch exc As Exception
            Dim strAppoggio As String = CLN__STD.GestError(exc, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        Finally
            ' Runs after RunChild returns or after an error, emptying the rows of the table that
            ' was passed to the child.
            tb.Clear()
        End Try


    End Sub
    Public Overridable Sub tlbContoVisContratti_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) _
        Handles tlbContoVisContratti.ItemClick

        Dim myCTLink As New CLE__CLDP
        Try
            ' Returns silently when no account row is current, with no message, unlike the other
            ' account handlers.
            If Me.grvConto.NTSGetCurrentDataRow Is Nothing Then
                Exit Sub
            End If

            ' The account number goes in dPar1 and bPar1 is set to True before the contracts form
            ' is opened.
            myCTLink.dPar1 = CLN__STD.NTSCInt(grvConto.NTSGetCurrentDataRow.Item("an_conto"))
            myCTLink.bPar1 = True

            oMenu.RunChild("SytaVan", "FRMREGTES", "", DittaCorrente, "", "BNREGTES", myCTLink, "", True, True)
        Catch exc As Exception
            Dim strAppoggio As String = CLN__STD.GestError(exc, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try

    End Sub
#End Region

#Region "Operazioni Articoli - Menu e Toolbar"
    ''' <summary>
    ''' Opens the article master form. For articles with variants the form is reached through an
    ''' "APRI;code" search string. Otherwise the form receives the full list of loaded articles, so
    ''' the user can move through the same set the grid shows.
    ''' </summary>
    Public Overridable Sub tlbArtiApriArtico_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) _
        Handles tlbArtiApriArtico.ItemClick

        Dim ctlLink As String = ""
        Dim strTipoTg As String = ""
        Dim strRicerca As String = ""
        Dim strSql As String = ""
        Dim myCTLink As CLE__CLDP = Nothing

        Try
            If Me.grvArti.NTSGetCurrentDataRow Is Nothing Then
                oApp.MsgBoxInfo(oApp.Tr(Me, 129186650402500000, "Posizionarsi prima su una riga della griglia articoli"))
                Exit Sub
            End If
            strTipoTg = CLN__STD.NTSCStr(grvArti.NTSGetCurrentDataRow.Item("ar_gesvar"))
            ' ar_gesvar "S" selects one of the two variant forms. ar_codtagl 0 picks BSMGARTV, and
            ' any other value picks BSTCARTV. In this branch myCTLink stays Nothing.
            If strTipoTg = "S" Then
                If CLN__STD.NTSCInt(grvArti.NTSGetCurrentDataRow.Item("ar_codtagl")) = 0 Then
                    strSql = "BSMGARTV"
                    ctlLink = "CLSMGARTV"
                    ' The code is read from the ARTICO row at the binding position of dcArti, not
                    ' from the grid row object.
                    strRicerca = "APRI" & ";" & _
                        CLN__STD.NTSCStr(Me.dsArti.Tables("ARTICO").Rows(Me.dcArti.Position).Item("ar_codart"))
                Else
                    strSql = "BSTCARTV"
                    ctlLink = "CLSTCARTV"
                    strRicerca = "APRI" & ";" & _
                        CLN__STD.NTSCStr(Me.dsArti.Tables("ARTICO").Rows(Me.dcArti.Position).Item("ar_codart"))
                End If
            Else
                strSql = "BSMGARTI"
                ctlLink = "CLSMGARTI"
                myCTLink = New CLE__CLDP
                ' Adds every ARTICO row's code, after CStrSQL, followed by a comma. For two rows
                ' this gives "x,y,", and the next line trims the last comma to make
                ' "artico.ar_codart IN (x,y)".
                For i As Integer = 0 To Me.dsArti.Tables("ARTICO").Rows.Count - 1
                    myCTLink.strPar1 &= CLN__STD.CStrSQL(Me.dsArti.Tables("ARTICO").Rows(i).Item("ar_codart")) & ","
                Next
                myCTLink.strPar1 = "artico.ar_codart IN (" & myCTLink.strPar1.Remove(myCTLink.strPar1.Length - 1) & ")"
                ' The first sorted grid column name, or artico.ar_codart when the grid is
                ' unsorted, is passed in strPar2 as the ordering for the opened form.
                If grvArti.SortedColumns.Count = 0 Then
                    myCTLink.strPar2 = "artico.ar_codart"
                Else
                    myCTLink.strPar2 = grvArti.SortedColumns(0).Name
                End If
                ' strPar3 carries the current article code, and strRicerca stays empty in this
                ' branch.
                myCTLink.strPar3 = CLN__STD.NTSCStr(grvArti.NTSGetCurrentDataRow.Item("ar_codart"))
            End If
            ' Both modal flags are the inverse of tlbNoModal. With that toolbar item checked the
            ' child opens non-modal, and unchecked it opens modal.
            oMenu.RunChild(strSql, ctlLink, oApp.Tr(Me, 129186668472744140, _
                "Anagrafica articoli"), DittaCorrente, "", "", myCTLink, strRicerca, _
                Not Me.tlbNoModal.Checked, Not Me.tlbNoModal.Checked)
        Catch exc As Exception
            Dim strAppoggio As String = CLN__STD.GestError(exc, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub
    ''' <summary>
    ''' Needs no current row. It opens the plain article form with no link object and an empty
    ''' search string.
    ''' </summary>
    Public Overridable Sub tlbArtiNuovoArtico_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) _
        Handles tlbArtiNuovoArtico.ItemClick

        Try
            oMenu.RunChild("BSMGARTI", "CLSMGARTI", oApp.Tr(Me, 129205424591279297, "Anagrafica articoli"), DittaCorrente, _
            "", "", Nothing, "", Not Me.tlbNoModal.Checked, _
            Not Me.tlbNoModal.Checked)

        Catch exc As Exception
            Dim strAppoggio As String = CLN__STD.GestError(exc, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try

    End Sub
    Public Overridable Sub tlbArtiVisOrdDaEva_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) _
        Handles tlbArtiVisOrdDaEva.ItemClick

        Try
            If Me.grvArti.NTSGetCurrentDataRow Is Nothing Then
                oApp.MsgBoxInfo(oApp.Tr(Me, 129188422352822266, "Posizionarsi prima su una riga della griglia articoli"))
                Exit Sub
            End If
            ' Restricts td_tipork to the values 'O' and 'H', written in the field|=value|=value
            ' form of the filter string. It also restricts to the current article, quoted with
            ' CStrSQL, and mo_flevas='C'.
            OrdCaricaGriglia("td_tipork|='O'|='H'§mo_flevas='C'§mo_codart=" & CLN__STD.CStrSQL(Me.grvArti.NTSGetCurrentDataRow.Item("ar_codart")).ToString _
                & "§mo_flevas='C'", False)
        Catch exc As Exception
            Dim strAppoggio As String = CLN__STD.GestError(exc, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try

    End Sub
    Public Overridable Sub tlbArtiVisImpDaEva_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) _
        Handles tlbArtiVisImpDaEva.ItemClick

        Try
            If Me.grvArti.NTSGetCurrentDataRow Is Nothing Then
                oApp.MsgBoxInfo(oApp.Tr(Me, 129188423931757812, "Posizionarsi prima su una riga della griglia articoli"))
                Exit Sub
            End If
            ' Same shape as the previous handler, but over the four td_tipork values 'R', '#', 'Y'
            ' and 'X'.
            OrdCaricaGriglia("td_tipork|='R'|='#'|='Y'|='X'§mo_flevas='C'§mo_codart=" & CLN__STD.CStrSQL(Me.grvArti.NTSGetCurrentDataRow.Item("ar_codart")).ToString _
                & "§mo_flevas='C'", False)
        Catch exc As Exception
            Dim strAppoggio As String = CLN__STD.GestError(exc, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try


    End Sub

    Public Overridable Sub tlbArtiNoteDaEva_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) _
            Handles tlbArtiNoteDaEva.ItemClick

        Try
            If Me.grvArti.NTSGetCurrentDataRow Is Nothing Then
                oApp.MsgBoxInfo(oApp.Tr(Me, 129191812261984372, "Posizionarsi prima su una riga della griglia articoli"))
                Exit Sub
            End If
            ' The article counterpart of the account notes view: tm_tipork 'W' lines for this
            ' mm_codart with mm_nprflevas 'C'.
            MagCaricaGriglia("tm_tipork='W'§mm_codart=" & CLN__STD.CStrSQL(Me.grvArti.NTSGetCurrentDataRow.Item("ar_codart")).ToString _
                & "§mm_nprflevas='C'", False)
        Catch exc As Exception
            Dim strAppoggio As String = CLN__STD.GestError(exc, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try

    End Sub
    Public Overridable Sub tlbArtAcqRecent_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) _
        Handles tlbArtAcqRecent.ItemClick
        Dim dtData As String
        Dim nGGRecenti As Integer
        nGGRecenti = 0
        dtData = ""
        Try
            If Me.grvArti.NTSGetCurrentDataRow Is Nothing Then
                oApp.MsgBoxInfo(oApp.Tr(Me, 129191817500314451, "Posizionarsi prima su una riga della griglia articoli"))
                Exit Sub
            End If

            ' Shares the GGMagazRecenti window with the account movements view.
            nGGRecenti = CLN__STD.NTSCInt(oMenu.GetSettingBus("BSDKKONS", "OPZIONI", ".", "GGMagazRecenti", "90", " ", "90"))
            dtData = Date.Now.AddDays(nGGRecenti * (-1)).ToShortDateString
            ' Limits movements to tm_tipork 'J', 'L', 'M' and 'T' for this article, dated strictly
            ' after the cutoff.
            MagCaricaGriglia("tm_tipork|='J'|='L'|='M'|='T'§mm_codart=" & CLN__STD.CStrSQL(Me.grvArti.NTSGetCurrentDataRow.Item("ar_codart")).ToString & "§tm_datdoc>" & CLN__STD.CDataSQL(dtData), False)
        Catch exc As Exception
            Dim strAppoggio As String = CLN__STD.GestError(exc, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try

    End Sub
    Public Overridable Sub tlbArtVendRecent_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) _
        Handles tlbArtVendRecent.ItemClick
        Dim dtData As String
        Dim nGGRecenti As Integer
        nGGRecenti = 0
        dtData = ""
        Try
            If Me.grvArti.NTSGetCurrentDataRow Is Nothing Then
                oApp.MsgBoxInfo(oApp.Tr(Me, 129191832526505857, "Posizionarsi prima su una riga della griglia articoli"))
                Exit Sub
            End If

            nGGRecenti = CLN__STD.NTSCInt(oMenu.GetSettingBus("BSDKKONS", "OPZIONI", ".", "GGMagazRecenti", "90", " ", "90"))
            dtData = Date.Now.AddDays(nGGRecenti * (-1)).ToShortDateString
            ' Same cutoff rule as the previous handler, but over the eight tm_tipork values listed
            ' here.
            MagCaricaGriglia("tm_tipork|='A'|='B'|='C'|='E'|='F'|='N'|='S'|='U'§mm_codart=" & CLN__STD.CStrSQL(Me.grvArti.NTSGetCurrentDataRow.Item("ar_codart")) & "§tm_datdoc>" & CLN__STD.CDataSQL(dtData), False)
        Catch exc As Exception
            Dim strAppoggio As String = CLN__STD.GestError(exc, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try


    End Sub

    Public Overridable Sub tlbArtProposte_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) _
        Handles tlbArtProposte.ItemClick

        Try
            If Me.grvArti.NTSGetCurrentDataRow Is Nothing Then
                oApp.MsgBoxInfo(oApp.Tr(Me, 129191866489591794, "Posizionarsi prima su una riga della griglia articoli"))
                Exit Sub
            End If
            ' Article proposals, excluding those with ol_stato 'T', as in the account proposals
            ' view.
            PropCaricaGriglia("ol_codart=" & CLN__STD.CStrSQL(Me.grvArti.NTSGetCurrentDataRow.Item("ar_codart")).ToString & "§ol_stato<>'T'", False)
        Catch exc As Exception
            Dim strAppoggio As String = CLN__STD.GestError(exc, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try

    End Sub
#End Region

#End Region

End Class
