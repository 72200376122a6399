' Toolbar handlers for a child form that shows orders, offers, processing rows (lavorazioni) and
' warehouse movements in separate grids. Most handlers read either the current row of one grid or
' all rows of its dataset (dsOrd, dsOff, dsMag). They turn that into a semicolon-delimited
' parameter string or a small DataTable and pass it to oMenu.RunChild, which opens another module
' for the current company. Where the final two RunChild flags are not fixed to True, they come
' from Not tlbNoModal.Checked. Exceptions are caught in every handler and routed to GestError
' instead of propagating.
Imports System.Windows.Forms
Imports SytaVan.CLN__STD
Imports System.Data.SqlClient
Imports SytaVan.CLE__APP.APPEsito
Imports SytaVan.CLN__CFG
Imports SytaVan.CLE__APP
Partial Public Class FRMDKKONS
    Inherits FRM__CHIL

#Region " Variabili di lavoro "
    'ORDINI 

    'OFFERTE

    'MAGAZZINO

#End Region

    ''' <summary>
    ''' Builds a list of distinct customer/destination pairs from every order row, in grid sort
    ''' order, and hands it to FRM__LOCA. For example, rows with conto 10/dest 0, 10/0 and 12/3 give
    ''' two entries: order 1 (10,0) and order 2 (12,3), both typed "A" and preselected "S".
    ''' </summary>
    Public Overridable Sub tlbOrdLocalizza_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbOrdLocalizza.ItemClick

        Dim oPar As New CLE__CLDP
        Dim dtMenu As New DataTable
        Dim nCountC As Integer = 0

        Try

            dtMenu.Columns.Add("xx_sel", GetType(String))
            dtMenu.Columns.Add("xx_order", GetType(Integer))
            dtMenu.Columns.Add("xx_tipo", GetType(String))
            dtMenu.Columns.Add("xx_conto", GetType(Integer))
            dtMenu.Columns.Add("xx_coddest", GetType(Integer))
            dtMenu.TableName = "ANAGRAFICHE"

            Dim drv As DataRow
            ' An empty filter returns every MOVORD row, sorted by dcOrd.Sort, so xx_order
            ' numbering follows the order currently shown in the grid.
            Dim rws() As DataRow = dsOrd.Tables("MOVORD").Select("", dcOrd.Sort)

            For Each drv In rws

                ' A pair is added only if no earlier row has the same conto and coddest; nCountC
                ' therefore numbers the pairs contiguously from 1.
                If dtMenu.Select("xx_conto = " & drv("td_conto").ToString & " AND xx_coddest = " & drv("td_coddest").ToString).Length = 0 Then
                    nCountC += 1
                    dtMenu.Rows.Add("S", nCountC, "A", drv("td_conto"), drv("td_coddest"))
                End If

            Next

            oPar.ctlPar1 = dtMenu
            ' The final two flags are fixed to True here, whereas the document-opening handlers
            ' derive them from tlbNoModal.
            oMenu.RunChild("SytaVan", "FRM__LOCA", "", DittaCorrente, "", "BN__LOCA", oPar, "", True, True)

        Catch ex As Exception
            Dim strerr As String = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)

        Finally
            ' Runs on both the success and error paths, emptying the local table once RunChild has
            ' returned.
            dtMenu.Clear()
        End Try

    End Sub

    ''' <summary>
    ''' Sends the ticked order rows to delivery-document generation, then reloads the order grid.
    ''' </summary>
    Public Overridable Sub tlbOrdEvadi_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbOrdEvadi.ItemClick
        Dim oPar As New CLE__CLDP
        Dim oParV As New CLE__PATB

        Dim strErr As String = ""
        Dim strInfoErr As String

        Try
            ' Runs before AcceptChanges so that the value in the last edited control is part of
            ' the dataset when its changes are accepted and the selection is read.
            ValidaLastControl()
            dsOrd.AcceptChanges()

            ' Only rows ticked in the grid (xx_osel = 'S') and having mo_flevas = 'C' are
            ' considered.
            Dim rws() As DataRow = dsOrd.Tables("MOVORD").Select("xx_osel = 'S' AND mo_flevas = 'C'")
            ' If preparation reports False, the handler ends quietly. Otherwise the text left in
            ' strErr becomes the zoom's description.
            If oCleKons.OrdPreparaQueryRigheEvadi(rws, strErr) = False Then Exit Sub

            oParV.strDescr = strErr
            ' The document type for the zoom is taken from the first selected row.
            oParV.strTipo = NTSCStr(rws(0).Item("mo_tipork"))
            oParV.bFlag1 = True
            oParV.nTipologia = 2
            oParV.strTipoBil = "BNDKKONS"

            ' The zoom is expected to fill oParV.oParam with a DataTable, plus nAnno and
            ' strAlfpar. If oParam is left unset, nothing is opened.
            NTSZOOM.ZoomStrIn("ZOOMMOVORD", DittaCorrente, oParV)
            If oParV Is Nothing Then Exit Sub
            If oParV.oParam Is Nothing Then Exit Sub
            CType(oParV.oParam, DataTable).AcceptChanges()

            ' Example: type "X", year 5 and alfpar "A" give "EVAD;X;5;A".
            oPar.strParam = "EVAD;" & oParV.strTipo & ";" & oParV.nAnno & ";" & oParV.strAlfpar
            oPar.ctlPar1 = oParV.oParam
            oPar.Ditta = DittaCorrente

            oMenu.RunChild("SytaVan", "FRMVEBOLL", "", DittaCorrente, "", "BNVEBOLL", oPar, "", True, True)

            ' Reloads the grid with the query currently selected in arOrd, so evaded rows show
            ' their new state.
            OrdCaricaGriglia(arOrd(nOrdQueryCorrente).ToString, True)

        Catch ex As Exception
            strInfoErr = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)

        End Try

    End Sub

    ''' <summary>
    ''' Ticks every row that belongs to the same order as the current row, matching on type, year,
    ''' series and number. The current row itself is included. Rows already ticked stay ticked, and
    ''' nothing is unticked.
    ''' </summary>
    Public Overridable Sub tlbOrdStessoOrdine_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbOrdStessoOrdine.ItemClick
        Dim dtrCurr As DataRow

        Try
            If grvOrd.NTSGetCurrentDataRow Is Nothing Then Exit Sub

            Dim dtrChk As DataRow = grvOrd.NTSGetCurrentDataRow

            ' CStrSQL quotes the string fields and NTSCInt turns the numeric ones into plain
            ' integers, so the filter compares each field by its own type.
            Dim rws() As DataRow = dsOrd.Tables("MOVORD").Select( _
                                       "td_tipork = " & CStrSQL(dtrChk("td_tipork")) & _
                                       " AND td_anno = " & NTSCInt(dtrChk("td_anno")) & _
                                       " AND td_serie = " & CStrSQL(dtrChk("td_serie")) & _
                                       " AND td_numord = " & NTSCInt(dtrChk("td_numord")))

            For Each dtrCurr In rws
                dtrCurr("xx_osel") = "S"
            Next

            dtrChk = Nothing

        Catch ex As Exception
            Dim strErr As String = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try

    End Sub

    ''' <summary>
    ''' Opens the offer module on the current offer. Example: year 24, series "A", number 15,
    ''' version 1 give "APRI;0024;A;000000015;000000001;".
    ''' </summary>
    Public Overridable Sub tlbOffApriDoc_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbOffApriDoc.ItemClick
        Dim strpar As String = ""

        Try
            If grvOff.NTSGetCurrentDataRow Is Nothing Then
                oApp.MsgBoxInfo(oApp.Tr(Me, 129682384704145645, "Posizionarsi prima su una riga della griglia offerte"))
                Exit Sub
            End If

            With grvOff.NTSGetCurrentDataRow
                strpar = "APRI;" & _
                          .Item("otd_anno").ToString.PadLeft(4, "0"c) & ";" & _
                          .Item("otd_serie").ToString & ";" & _
                          .Item("otd_numord").ToString.PadLeft(9, "0"c) & ";" & _
                          .Item("otd_vers").ToString.PadLeft(9, "0"c) & ";"
            End With

            ' Unlike the order handlers, no parameter object is passed; the offer key travels only
            ' in strpar.
            oMenu.RunChild("BSCRGSOF", "CLSCRGSOF", oApp.Tr(Me, 129682384180875716, "Gestione offerte"), DittaCorrente, "", "", Nothing, strpar, Not tlbNoModal.Checked, Not tlbNoModal.Checked)


        Catch ex As Exception
            Dim strErr As String = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try

    End Sub

    Public Overridable Sub tlbOffNuovoDoc_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbOffNuovoDoc.ItemClick
        Try
            oMenu.RunChild("BSCRGSOF", "CLSCRGSOF", oApp.Tr(Me, 129682384062708957, "Gestione offerte"), DittaCorrente, "", "", Nothing, "", Not tlbNoModal.Checked, Not tlbNoModal.Checked)

        Catch ex As Exception
            Dim strErr As String = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try

    End Sub

    ''' <summary>
    ''' Opens customer-commitment generation for the current offer. The checks run in this order:
    ''' CRM operator, row present, not evaded, not cancelled, not rejected, released. Only the first
    ''' failing check is reported.
    ''' </summary>
    Public Overridable Sub tlbOffGeneraIC_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbOffGeneraIC.ItemClick
        Dim strPar As String = ""

        Try
            If Not oMenu.IsCrmUser(DittaCorrente, False, "", "", "", "") Then
                oApp.MsgBoxErr(oApp.Tr(Me, 129828598947326495, "Attenzione!" & vbCrLf & "Operatore non definito come utente CRM nella tabella degli operatori e/o nell'anagrafica ditta -> ditte abilitate per operatore." & vbCrLf & "Operazione di 'Generazione Impegno da Offerta' non possibile."))
                Exit Sub
            End If

            If grvOff.NTSGetCurrentDataRow Is Nothing Then
                oApp.MsgBoxInfo(oApp.Tr(Me, 129720509164517994, "Posizionarsi prima su una riga della griglia offerte"))
                Exit Sub
            End If

            With grvOff.NTSGetCurrentDataRow
                ' The flag checks from here down to the annulled and rejected tests block only an
                ' exact "S"; any other value lets the offer pass.
                If .Item("otd_flevas").ToString = "S" Then
                    oApp.MsgBoxErr(oApp.Tr(Me, 129720509086489852, "L'offerta è già stata evasa"))
                    Exit Sub
                End If

                If .Item("otd_annull").ToString = "S" Then
                    oApp.MsgBoxErr(oApp.Tr(Me, 129720509073041824, "L'offerta è stata annullata"))
                    Exit Sub
                End If

                If .Item("otd_abband").ToString = "S" Then
                    oApp.MsgBoxErr(oApp.Tr(Me, 129720509058421796, "L'offerta è stata rifiutata"))
                    Exit Sub
                End If

                ' This check is inverted: anything other than "S", including an empty value,
                ' counts as not released and blocks generation.
                If .Item("otd_rilasciato").ToString <> "S" Then
                    oApp.MsgBoxErr(oApp.Tr(Me, 129720509042721760, "L'offerta non è stata rilasciata"))
                    Exit Sub
                End If

                ' Uses the same key layout as the offer-opening string, but with the "NUOV"
                ' prefix.
                strPar = "NUOV;" & _
                          .Item("otd_anno").ToString.PadLeft(4, "0"c) & ";" & _
                          .Item("otd_serie").ToString & ";" & _
                          .Item("otd_numord").ToString.PadLeft(9, "0"c) & ";" & _
                          .Item("otd_vers").ToString.PadLeft(9, "0"c) & ";"
            End With
            ' The generation module always opens with both flags True, whatever tlbNoModal says.
            oMenu.RunChild("SytaVan", "FRMCRGNIC", oApp.Tr(Me, 129720508977761642, "Genera impegni clienti da offerte"), DittaCorrente, "", "BNCRGNIC", Nothing, strPar, True, True)

        Catch ex As Exception
            Dim strErr As String = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try

    End Sub

    ''' <summary>
    ''' Opens document-flow navigation starting from the current offer.
    ''' </summary>
    Public Overridable Sub tlbOffProdVisFlusso_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbOffProdVisFlusso.ItemClick
        Dim strpar As String = ""

        Try
            If grvOff.NTSGetCurrentDataRow Is Nothing Then
                oApp.MsgBoxInfo(oApp.Tr(Me, 129682383643354972, "Posizionarsi prima su una riga della griglia offerte"))
                Exit Sub
            End If

            ' The year is passed unpadded. Number, lead code and version are zero-padded and then
            ' cut to their rightmost 9 digits, and the date is formatted as dd/MM/yyyy,
            ' right-aligned in 10 characters. Example: number 15 gives "000000015". The trailing
            ' fields are passed as fixed text.
            strpar = "APRI;!;" & _
                     grvOff.NTSGetCurrentDataRow.Item("otd_anno").ToString & ";" & _
                     grvOff.NTSGetCurrentDataRow.Item("otd_serie").ToString & ";" & _
                     Strings.Right(NTSCInt(grvOff.NTSGetCurrentDataRow.Item("otd_numord").ToString).ToString.PadLeft(9, "0"c), 9) & ";" & _
                     Strings.Right(NTSCInt(grvOff.NTSGetCurrentDataRow.Item("otd_codlead")).ToString.PadLeft(9, "0"c), 9) & ";" & _
                     Strings.Right("          " & NTSCDate(grvOff.NTSGetCurrentDataRow.Item("otd_datord")).ToString("dd/MM/yyyy"), 10) & ";" & _
                      Strings.Right(NTSCInt(grvOff.NTSGetCurrentDataRow.Item("otd_vers")).ToString.PadLeft(9, "0"c), 9) & _
                     ";0000;0000; ;000000000;0000;7"

            oMenu.RunChild("BS__FLDO", "CLS__FLDO", oApp.Tr(Me, 128154847220982619, "Navigazione Documentale"), DittaCorrente, "", "", Nothing, strpar, Not tlbNoModal.Checked, Not tlbNoModal.Checked)

        Catch ex As Exception
            Dim strErr As String = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try

    End Sub

    ''' <summary>
    ''' Same scheme as the order locate handler, but entries are distinct lead codes typed "L" with
    ''' coddest 0. Deduplication is therefore on otd_codlead alone.
    ''' </summary>
    Public Overridable Sub tlbOffLocalizza_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbOffLocalizza.ItemClick

        Dim oPar As New CLE__CLDP
        Dim dtMenu As New DataTable
        Dim nCountC As Integer = 0

        Try

            dtMenu.Columns.Add("xx_sel", GetType(String))
            dtMenu.Columns.Add("xx_order", GetType(Integer))
            dtMenu.Columns.Add("xx_tipo", GetType(String))
            dtMenu.Columns.Add("xx_conto", GetType(Integer))
            dtMenu.Columns.Add("xx_coddest", GetType(Integer))
            dtMenu.TableName = "ANAGRAFICHE"

            Dim drv As DataRow
            Dim dtr() As DataRow = dsOff.Tables("MOVOFF").Select("", dcOff.Sort)

            For Each drv In dtr

                If dtMenu.Select("xx_conto = " & drv("otd_codlead").ToString).Length = 0 Then
                    nCountC += 1
                    dtMenu.Rows.Add("S", nCountC, "L", drv("otd_codlead"), 0)
                End If

            Next

            oPar.ctlPar1 = dtMenu
            oMenu.RunChild("SytaVan", "FRM__LOCA", "", DittaCorrente, "", "BN__LOCA", oPar, "", True, True)

        Catch ex As Exception
            Dim strerr As String = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)

        Finally
            dtMenu.Clear()
        End Try

    End Sub

    ''' <summary>
    ''' Opens the order/commitment module on the order behind the current processing row. The type
    ''' is always "H"; the year is padded to 4 digits and the number to 9.
    ''' </summary>
    Public Overridable Sub tlbLavApriDoc_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbLavApriDoc.ItemClick

        Dim strpar As String = ""

        Try
            If grvLav.NTSGetCurrentDataRow Is Nothing Then
                oApp.MsgBoxInfo(oApp.Tr(Me, 129192744952578125, "Posizionarsi prima su una riga della griglia lavorazioni"))
                Exit Sub
            End If

            With grvLav.NTSGetCurrentDataRow
                strpar = "APRI;H;" & _
                          .Item("at_anno").ToString.PadLeft(4, "0"c) & ";" & _
                          .Item("at_serie").ToString & ";" & _
                          .Item("at_numord").ToString.PadLeft(9, "0"c) & ";"
            End With

            oMenu.RunChild("BSORGSOR", "CLSORGSOR", oApp.Tr(Me, 129192745267773437, "Gestione ordini/impegni"), DittaCorrente, "", "", Nothing, strpar, Not tlbNoModal.Checked, Not tlbNoModal.Checked)

        Catch ex As Exception
            Dim strErr As String = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try

    End Sub

    ''' <summary>
    ''' Reloads the order grid with a filter for commitments linked to the current processing row.
    ''' Conditions are separated by "§" and match origin type 'H', year, series, number and line.
    ''' </summary>
    Public Overridable Sub tlbLavImpegni_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbLavImpegni.ItemClick
        Dim dtcLav As New DataTable

        Try
            If grvLav.NTSGetCurrentDataRow Is Nothing Then
                oApp.MsgBoxInfo(oApp.Tr(Me, 129192745631923828, "Posizionarsi prima su una riga della griglia lavorazioni"))
                Exit Sub
            End If

            ' The second argument is False here, whereas the evasion handler passes True.
            OrdCaricaGriglia("mo_tiporkor='H'§mo_annoor=" & grvLav.NTSGetCurrentDataRow.Item("at_anno").ToString & _
                              "§mo_serieor=" & CStrSQL(grvLav.NTSGetCurrentDataRow.Item("at_serie").ToString) & _
                              "§mo_numordor=" & CStrSQL(grvLav.NTSGetCurrentDataRow.Item("at_numord").ToString) & _
                              "§mo_rigaor=" & CStrSQL(grvLav.NTSGetCurrentDataRow.Item("at_riga").ToString), _
                              False)

        Catch ex As Exception
            Dim strErr As String = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try

    End Sub

    ''' <summary>
    ''' Opens the warehouse-document module with the list of all documents in the grid and the
    ''' current one marked as the starting point.
    ''' </summary>
    Public Overridable Sub tlbMagApriDoc_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbMagApriDoc.ItemClick
        Dim strpar As String = ""

        Dim oPar As New CLE__CLDP
        Dim dtcMov As New DataTable
        Dim strSort As String = ""

        Try

            If grvMag.NTSGetCurrentDataRow Is Nothing Then
                oApp.MsgBoxInfo(oApp.Tr(Me, 129191806095841794, "Posizionarsi prima su una riga della griglia magazzino"))
                Exit Sub
            End If

            dtcMov.Columns.Add("tm_tipork", GetType(String))
            dtcMov.Columns.Add("tm_anno", GetType(Integer))
            dtcMov.Columns.Add("tm_serie", GetType(String))
            dtcMov.Columns.Add("tm_numdoc", GetType(Integer))
            ' The primary key covers all four key fields. The duplicate check below keeps Rows.Add
            ' from hitting a key violation.
            dtcMov.PrimaryKey = New DataColumn() {dtcMov.Columns("tm_tipork"), dtcMov.Columns("tm_anno"), dtcMov.Columns("tm_serie"), dtcMov.Columns("tm_numdoc")}

            ' Only the first sorted grid column is used, by its Name. With no sorted column,
            ' strSort stays empty and Select returns the rows unsorted.
            If grvMag.SortedColumns.Count > 0 Then
                strSort = grvMag.SortedColumns.Item(0).Name
            End If

            Dim rws() As DataRow = dsMag.Tables("MOVMAG").Select("", strSort)
            For Each drv As DataRow In rws

                ' The conversion writes "T" back into the MOVMAG row itself, so the dataset behind
                ' the grid changes, not only the list being built. Two documents that differ only
                ' in "U" versus "T" collapse into one entry.
                If NTSCStr(drv("tm_tipork")) = "U" Then
                    drv("tm_tipork") = "T"
                End If

                If dtcMov.Select("tm_tipork = " & CStrSQL(drv("tm_tipork")) & _
                                 " AND tm_anno = " & NTSCInt(drv("tm_anno")) & _
                                 " AND tm_serie = " & CStrSQL(drv("tm_serie")) & _
                                 " AND tm_numdoc = " & NTSCInt(drv("tm_numdoc"))).Length = 0 Then
                    dtcMov.Rows.Add(drv("tm_tipork"), drv("tm_anno"), drv("tm_serie"), drv("tm_numdoc"))
                End If

            Next

            ' Marks the added rows as unchanged before the table is handed to the child module.
            dtcMov.AcceptChanges()

            oPar.ctlPar1 = dtcMov
            ' The current document's key is passed separately as "type;year;series;number", while
            ' strpar stays empty.
            oPar.strPar5 = NTSCStr(grvMag.NTSGetCurrentDataRow.Item("tm_tipork")) & ";" & _
                           NTSCStr(grvMag.NTSGetCurrentDataRow.Item("tm_anno")) & ";" & _
                           NTSCStr(grvMag.NTSGetCurrentDataRow.Item("tm_serie")) & ";" & _
                           NTSCStr(grvMag.NTSGetCurrentDataRow.Item("tm_numdoc"))

            oMenu.RunChild("BSVEBOLL", "CLSVEBOLL", oApp.Tr(Me, 129191806372794919, "Gestione documenti di magazzino"), DittaCorrente, "", "", oPar, strpar, Not tlbNoModal.Checked, Not tlbNoModal.Checked)

        Catch ex As Exception
            Dim strErr As String = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try

    End Sub

    ''' <summary>
    ''' Opens the warehouse-document module without a preselected document.
    ''' </summary>
    Public Overridable Sub tlbMagNuovoDoc_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbMagNuovoDoc.ItemClick
        Try
            oMenu.RunChild("BSVEBOLL", "CLSVEBOLL", oApp.Tr(Me, 129205425147021485, "Gestione documenti di magazzino"), DittaCorrente, "", "", Nothing, "", Not tlbNoModal.Checked, Not tlbNoModal.Checked)

        Catch ex As Exception
            Dim strErr As String = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try

    End Sub

End Class
