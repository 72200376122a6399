' Toolbar actions for this form's article and order grids. Each handler reads the focused row of
' grvArti or grvOrd and then does one of two things: it builds a filter of conditions joined by
' "§" and reloads another grid through the matching CaricaGriglia method, or it opens another
' program through oMenu.RunChild. Most handlers show a message and stop when no row is focused,
' and every handler passes exceptions to GestError. The two drag-drop toggles reset the selection
' columns of dsArti and dsOrd and switch which grid columns can be edited. The feasibility check
' flags rows in MOVORD from material data returned by oCleKons.OrdineFattibile, then recolors
' them.
Imports SytaVan.CLN__STD
Imports DevExpress.XtraEditors
Imports System.Data.SqlClient
Imports DevExpress.XtraTab
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Columns
Imports SytaVan.CLE__APP
Imports SytaVan.CLE__PARML
Imports SytaVan.CLE__CLDP
Imports SytaVan.CLS__GRID
Imports SytaVan.CLE__GRID
Imports SytaVan.CLE__MENU
Imports SytaVan.CLE__MENUACCE
Imports SytaVan.CLE__FRMK
Imports SytaVan.CLE__UTEN

Partial Public Class FRMDKKONS
    Inherits FRM__CHIL


#Region "Azioni da toolbar/menu"
    Public Overridable Sub tlbArtListini_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbArtListini.ItemClick
        Try
            If grvArti.NTSGetCurrentDataRow Is Nothing Then
                oApp.MsgBoxInfo(oApp.Tr(Me, 129193339624531250, "Posizionarsi prima su una riga della griglia articoli"))
                Exit Sub
            End If
            ' The filter keeps only entries for the focused article whose lc_datagg is on or
            ' before today and whose lc_datscad is on or after today, so an entry expiring today
            ' is still included.
            ListCaricaGriglia("lc_codart=" & CStrSQL(grvArti.NTSGetCurrentDataRow("ar_codart")) & "§lc_datagg<=" & CDataSQL(DateTime.Now.ToShortDateString) & "§lc_datscad>=" & CDataSQL(DateTime.Now.ToShortDateString), False)
        Catch ex As Exception
            GestError(ex, Me, , oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub
    Public Overridable Sub tlbArtSconti_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbArtSconti.ItemClick
        Try
            If grvArti.NTSGetCurrentDataRow Is Nothing Then
                oApp.MsgBoxInfo(oApp.Tr(Me, 129193382173339843, "Posizionarsi prima su una riga della griglia articoli"))
                Exit Sub
            End If
            ' Uses the same today-inclusive date window as the price list action, applied to the
            ' so_ columns.
            ScoCaricaGriglia("so_codart=" & CStrSQL(grvArti.NTSGetCurrentDataRow("ar_codart")) & "§so_datagg<=" & CDataSQL(DateTime.Now.ToShortDateString) & "§so_datscad>=" & CDataSQL(DateTime.Now.ToShortDateString), False)
        Catch ex As Exception
            GestError(ex, Me, , oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub
    ''' <summary>
    ''' Fires after the toggle has changed its Checked state, so every setting below follows the new
    ''' state.
    ''' </summary>
    Public Overridable Sub tlbArtAbilitadragDrop_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbArtAbilitadragDrop.ItemClick
        Try
            If Not dsArti Is Nothing Then
                Dim r As DataRow
                ' Each row's selection fields are reset, and xx_aforn/xx_adesforn are reloaded
                ' from ar_forn/xx_forn. AcceptChanges stops these resets from showing up as
                ' pending edits.
                For Each r In dsArti.Tables("ARTICO").Rows
                    r("xx_asel") = "N"
                    r("xx_aqtaord") = 0
                    r("xx_aforn") = r("ar_forn")
                    r("xx_adesforn") = r("xx_forn")
                    r.AcceptChanges()
                Next
            End If
            Dim col As NTSGridColumn
            ' Normal columns are locked while the mode is on, and the xx_a columns are shown and
            ' enabled only while it is on. The rest of the grid stays read-only.
            For Each col In grvArti.Columns
                col.Enabled = Not tlbArtAbilitadragDrop.Checked
            Next
            ' xx_adesforn only has its visibility switched, so whatever Enabled value it already
            ' had is kept.
            xx_asel.Visible = tlbArtAbilitadragDrop.Checked
            xx_asel.Enabled = tlbArtAbilitadragDrop.Checked
            xx_aqtaord.Visible = tlbArtAbilitadragDrop.Checked
            xx_aqtaord.Enabled = tlbArtAbilitadragDrop.Checked
            xx_adatcons.Visible = tlbArtAbilitadragDrop.Checked
            xx_adatcons.Enabled = tlbArtAbilitadragDrop.Checked
            xx_aforn.Visible = tlbArtAbilitadragDrop.Checked
            xx_aforn.Enabled = tlbArtAbilitadragDrop.Checked
            xx_adesforn.Visible = tlbArtAbilitadragDrop.Checked
            If tlbArtAbilitadragDrop.Checked Then GctlSetVisEnab(xx_magaz, False)
            ' The whole grid is enabled only in this mode, so with the toggle off its rows cannot
            ' be edited at all.
            grvArti.Enabled = tlbArtAbilitadragDrop.Checked
        Catch ex As Exception
            GestError(ex, Me, , oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub
    Public Overridable Sub tlbOrdApriDoc_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbOrdApriDoc.ItemClick
        Dim strPar As String = ""
        Dim ClsParDoc As New CLE__CLDP
        Dim dt As New DataTable

        Try
            If grvOrd.NTSGetCurrentDataRow Is Nothing Then
                oApp.MsgBoxInfo(oApp.Tr(Me, 129187324710761718, "Posizionarsi prima su una riga della griglia ordini/impegni"))
                Exit Sub
            End If

            ' Builds a de-duplicated list of document keys (type, year, series, number) from every
            ' MOVORD row, not just the focused one, and hands it to the opened program.
            dt.Columns.Add("td_tipork", GetType(String))
            dt.Columns.Add("td_anno", GetType(Integer))
            dt.Columns.Add("td_serie", GetType(String))
            dt.Columns.Add("td_numord", GetType(Integer))

            ' The four-column primary key makes each document key unique in dt. A duplicate
            ' Rows.Add would throw, which is why the Select check runs first.
            dt.PrimaryKey = New DataColumn() {dt.Columns("td_tipork"), dt.Columns("td_anno"), dt.Columns("td_serie"), dt.Columns("td_numord")}

            Dim colSort As String = ""
            If grvOrd.SortedColumns.Count > 0 Then
                colSort = grvOrd.SortedColumns(0).Name
            End If

            Dim r As DataRow
            ' Rows are ordered by the name of the grid's first sorted column, if there is one, so
            ' the key list follows that column. With no sort the Select keeps the table's own
            ' order.
            For Each r In dsOrd.Tables("MOVORD").Select("", colSort)
                ' Type "Y" is stored as "H". For example, rows of type Y and H with the same year,
                ' series and number collapse into one "H" entry.
                If dt.Select("td_tipork = " & CStrSQL(IIf(NTSCStr(r("td_tipork")) = "Y", "H", NTSCStr(r("td_tipork"))).ToString) & " AND td_anno = " & NTSCInt(r("td_anno")) & " AND td_serie = " & CStrSQL(r("td_serie")) & " AND td_numord = " & NTSCInt(r("td_numord"))).Length = 0 Then
                    dt.Rows.Add(New Object() {IIf(NTSCStr(r("td_tipork")) = "Y", "H", NTSCStr(r("td_tipork"))).ToString, r("td_anno"), r("td_serie"), r("td_numord")})
                End If
            Next
            dt.AcceptChanges()
            ClsParDoc.ctlPar1 = dt
            ' Passes the focused row's key as "type;year;series;number" so the opened program can
            ' start on that document. The same Y-to-H mapping is applied here.
            ClsParDoc.strPar5 = IIf(NTSCStr(grvOrd.NTSGetCurrentDataRow("td_tipork")) = "Y", "H", NTSCStr(grvOrd.NTSGetCurrentDataRow("td_tipork"))).ToString & ";" & NTSCStr(grvOrd.NTSGetCurrentDataRow("td_anno")) & ";" & NTSCStr(grvOrd.NTSGetCurrentDataRow("td_serie")) & ";" & NTSCStr(grvOrd.NTSGetCurrentDataRow("td_numord"))
            ' Both trailing flags come from tlbNoModal: they are True when that toggle is off.
            oMenu.RunChild("BSORGSOR", "CLSORGSOR", oApp.Tr(Me, 129187547739453125, "Gestione ordini/impegni"), DittaCorrente, "", "", ClsParDoc, strPar, Not tlbNoModal.Checked, Not tlbNoModal.Checked)
        Catch ex As Exception
            GestError(ex, Me, , oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub
    Public Overridable Sub tlbOrdNuovoDoc_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbOrdNuovoDoc.ItemClick
        Try
            ' Opens the same program as tlbOrdApriDoc but with no document list, so no existing
            ' document is preselected.
            oMenu.RunChild("BSORGSOR", "CLSORGSOR", oApp.Tr(Me, 129205424947265625, "Gestione ordini/impegni"), DittaCorrente, "", "", Nothing, , Not tlbNoModal.Checked, Not tlbNoModal.Checked)
        Catch ex As Exception
            GestError(ex, Me, , oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub
#End Region

#Region "Disponibilità TERMINATA/FATTIBILE"
    Public Overridable Sub tlbOrdProdFattibili_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbOrdProdFattibili.ItemClick
        Dim righeMovOrd() As DataRow = Nothing
        Dim dtOrdMat As New DataTable
        Dim i As Integer = 0
        Dim j As Integer = 0
        Dim fattibile As Boolean = False

        Try
            ' Picks rows of type H with mo_flevas "C" and a positive residual quantity. Their
            ' xx_opfattibile is set to 0 first, so a flag from an earlier run cannot survive.
            righeMovOrd = dsOrd.Tables("MOVORD").Select("td_tipork = 'H' AND mo_flevas = 'C' AND xx_ordqtares > 0")
            For i = 0 To righeMovOrd.Length - 1
                righeMovOrd(i)("xx_opfattibile") = 0
            Next
            If righeMovOrd.Length = 0 Then
                oApp.MsgBoxInfo(oApp.Tr(Me, 129187569928847657, "Nella griglia degli ordini/impegni non sono presenti righe di tipo 'ordini di produzione' non evase con quanttità residua da eseguire maggiori di 0"))
                Exit Sub
            End If

            Me.Cursor = Cursors.WaitCursor
            For i = 0 To righeMovOrd.Length - 1
                ' dtOrdMat is reused for every row; OrdineFattibile fills it with the material
                ' rows of that order line.
                oCleKons.OrdineFattibile("H", NTSCInt(righeMovOrd(i)("td_anno")), NTSCStr(righeMovOrd(i)("td_serie")), NTSCInt(righeMovOrd(i)("td_numord")), NTSCInt(righeMovOrd(i)("mo_riga")), dtOrdMat)
                ' A row starts out feasible and stays feasible only if every material row passes.
                ' With no material rows it is flagged 1.
                fattibile = True
                For j = 0 To dtOrdMat.Rows.Count - 1
                    ' The test is strict. A residual of 10 against a net availability of 12
                    ' passes, but 10 against 10 fails and ends the scan for that row.
                    If NTSCStr(dtOrdMat.Rows(j)("mo_flevas")) = "C" And NTSCDec(dtOrdMat.Rows(j)("xx_resid")) < NTSCDec(dtOrdMat.Rows(j)("xx_dispnetta")) Then
                    Else
                        fattibile = False
                        Exit For
                    End If
                Next
                If fattibile Then righeMovOrd(i)("xx_opfattibile") = 1
                ' The row is recolored right away so its color matches the new flag. RefreshData
                ' afterwards repaints the grid once.
                AssegnaColoriGrigliaOrd(righeMovOrd(i))
            Next
            grvOrd.RefreshData()
        Catch ex As Exception
            GestError(ex, Me, , oApp.InfoError, oApp.ErrorLogFile, True)
        Finally
            ' Runs even after an error, so the wait cursor is always removed.
            Me.Cursor = Cursors.Default
            dtOrdMat.Clear()
        End Try
    End Sub
#End Region

#Region "Visualizzazione impegni ordini"
    Public Overridable Sub tlbOrdProdVisImpegni_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbOrdProdVisImpegni.ItemClick
        Dim dt As New DataTable
        Try
            If grvOrd.NTSGetCurrentDataRow Is Nothing Then
                oApp.MsgBoxInfo(oApp.Tr(Me, 129187568849277344, "Posizionarsi prima su una riga della griglia ordini/impegni"))
                Exit Sub
            End If

            ' Only rows of type H are accepted. Rows mapped to H elsewhere, such as "Y", are
            ' refused here.
            If Not grvOrd.NTSGetCurrentDataRow("td_tipork").ToString = "H" Then
                oApp.MsgBoxInfo(oApp.Tr(Me, 129187568866064454, "Posizionarsi prima su una riga della griglia ordini/impegni di tipo 'Ordine di produzione'"))
                Exit Sub
            End If

            ' Loads the order grid with the rows whose mo_..or fields point back to the focused
            ' order line (year, series, number, row).
            OrdCaricaGriglia("mo_tiporkor='H'§mo_annoor=" & grvOrd.NTSGetCurrentDataRow("td_anno").ToString & "§mo_serieor=" & CStrSQL(grvOrd.NTSGetCurrentDataRow("td_serie").ToString) & "§mo_numordor=" & CStrSQL(grvOrd.NTSGetCurrentDataRow("td_numord").ToString) & "§mo_rigaor=" & CStrSQL(grvOrd.NTSGetCurrentDataRow("mo_riga").ToString), False)
        Catch ex As Exception
            GestError(ex, Me, , oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub
#End Region

#Region "Visualizzazione avanzamenti - lavorazioni"
    Public Overridable Sub tlbOrdProdVisLavor_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbOrdProdVisLavor.ItemClick
        Dim dt As New DataTable
        Try
            If grvOrd.NTSGetCurrentDataRow Is Nothing Then
                oApp.MsgBoxInfo(oApp.Tr(Me, 129192741611289062, "Posizionarsi prima su una riga della griglia ordini/impegni"))
                Exit Sub
            End If

            If Not grvOrd.NTSGetCurrentDataRow("td_tipork").ToString = "H" Then
                oApp.MsgBoxInfo(oApp.Tr(Me, 129192741625283203, "Posizionarsi prima su una riga della griglia ordini/impegni di tipo 'Ordine di produzione'"))
                Exit Sub
            End If

            ' Loads the grid filled by LavCaricaGriglia with at_ rows for the focused H order
            ' line, matched on year, series, number and row.
            LavCaricaGriglia("at_tipork='H'§at_anno=" & grvOrd.NTSGetCurrentDataRow("td_anno").ToString & "§at_serie=" & CStrSQL(grvOrd.NTSGetCurrentDataRow("td_serie").ToString) & "§at_numord=" & CStrSQL(grvOrd.NTSGetCurrentDataRow("td_numord").ToString) & "§at_riga=" & CStrSQL(grvOrd.NTSGetCurrentDataRow("mo_riga").ToString), False)
        Catch ex As Exception
            GestError(ex, Me, , oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub
#End Region

#Region "Visualizzazione flusso documentale"
    Public Overridable Sub tlbOrdProdVisFlusso_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbOrdProdVisFlusso.ItemClick
        Dim strPar As String = ""
        Try
            If grvOrd.NTSGetCurrentDataRow Is Nothing Then
                oApp.MsgBoxInfo(oApp.Tr(Me, 129188407336386719, "Posizionarsi prima su una riga della griglia ordini/impegni"))
                Exit Sub
            End If
            ' Types $, H, Q, V and Y are refused before any parameter string is built.
            If grvOrd.NTSGetCurrentDataRow("td_tipork").ToString = "$" Or grvOrd.NTSGetCurrentDataRow("td_tipork").ToString = "H" Or grvOrd.NTSGetCurrentDataRow("td_tipork").ToString = "Q" Or grvOrd.NTSGetCurrentDataRow("td_tipork").ToString = "V" Or grvOrd.NTSGetCurrentDataRow("td_tipork").ToString = "Y" Then
                oApp.MsgBoxInfo(oApp.Tr(Me, 129188407360390625, "Funzione non disponibile per questo tipo di documento"))
                Exit Sub
            End If
            ' The parameter is a fixed-width record: number and account are zero-padded to 9
            ' digits (42 becomes "000000042"), and the date is formatted dd/MM/yyyy and
            ' right-aligned in 10 characters. The trailing fields are constants.
            strPar = "APRI;" & grvOrd.NTSGetCurrentDataRow("td_tipork").ToString & ";" & grvOrd.NTSGetCurrentDataRow("td_anno").ToString & ";" & grvOrd.NTSGetCurrentDataRow("td_serie").ToString & ";" & Strings.Right(NTSCInt(grvOrd.NTSGetCurrentDataRow("td_numord").ToString).ToString.PadLeft(9, "0"c), 9) & ";" & Strings.Right(NTSCInt(grvOrd.NTSGetCurrentDataRow("td_conto")).ToString.PadLeft(9, "0"c), 9) & ";" & Strings.Right("          " & NTSCDate(grvOrd.NTSGetCurrentDataRow("td_datord")).ToString("dd/MM/yyyy"), 10) & ";000000000;0000;0000; ;000000000;0000;1"
            oMenu.RunChild("BS__FLDO", "CLS__FLDO", oApp.Tr(Me, 129682398949410428, "Navigazione Documentale"), DittaCorrente, "", "", Nothing, strPar, Not tlbNoModal.Checked, Not tlbNoModal.Checked)
        Catch ex As Exception
            GestError(ex, Me, , oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub
#End Region

#Region "Dettaglio evasione materiali"
    Public Overridable Sub tlbOrdProdDettEvasione_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbOrdProdDettEvasione.ItemClick
        Try
            If grvOrd.NTSGetCurrentDataRow Is Nothing Then
                oApp.MsgBoxInfo(oApp.Tr(Me, 129191800703996091, "Posizionarsi prima su una riga della griglia ordini/impegni"))
                Exit Sub
            End If

            ' Loads the grid filled by MagCaricaGriglia with the mm_ rows whose mm_or fields match
            ' the focused row's type, year, series, number and row.
            MagCaricaGriglia("mm_ortipo=" & CStrSQL(grvOrd.NTSGetCurrentDataRow("td_tipork")) & "§mm_oranno=" & grvOrd.NTSGetCurrentDataRow("td_anno").ToString & "§mm_orserie=" & CStrSQL(grvOrd.NTSGetCurrentDataRow("td_serie")) & "§mm_ornum=" & grvOrd.NTSGetCurrentDataRow("td_numord").ToString & "§mm_orriga=" & grvOrd.NTSGetCurrentDataRow("mo_riga").ToString, False)
        Catch ex As Exception
            GestError(ex, Me, , oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub
#End Region

#Region "Azioni su griglia ordini/impegni"
    Public Overridable Sub tlbOrdAbilitadragDrop_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbOrdAbilitadragDrop.ItemClick
        Try
            If Not dsOrd Is Nothing Then
                Dim r As DataRow
                ' Every row's xx_osel is set to "N", and AcceptChanges keeps these resets from
                ' being treated as user edits.
                For Each r In dsOrd.Tables("MOVORD").Rows
                    r("xx_osel") = "N"
                    r.AcceptChanges()

                Next
            End If
            ' xx_osel is always left enabled and is skipped in the loop, so it stays editable in
            ' both states while every other column locks when the toggle is on.
            xx_osel.Enabled = True
            Dim col As NTSGridColumn
            For Each col In grvOrd.Columns
                If col.Name <> "xx_osel" Then col.Enabled = Not tlbOrdAbilitadragDrop.Checked
            Next
        Catch ex As Exception
            GestError(ex, Me, , oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub
#End Region

End Class
