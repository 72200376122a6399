' Handles the toolbar buttons of a form's articles, orders and warehouse grids. Most handlers
' first read the current row of grvArti, grvOrd or grvMag, and show a message and stop when no row
' is focused. They then either open another module through oMenu.RunChild with an "APRI;..."
' script built from the row's key fields, or refill another grid of the same form by passing a
' §-separated criteria string to OrdCaricaGriglia, MagCaricaGriglia, ListCaricaGriglia or
' ScoCaricaGriglia. The last two RunChild arguments are the negation of tlbNoModal in every call
' except the locate handler, and each handler passes its exceptions to GestError.
Imports DevExpress.Utils
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid
Imports DevExpress.XtraEditors
Imports System.Math
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors.Controls
Imports SytaVan.CLN__STD

Partial Public Class FRMDKKONS_F
    Inherits FRM__CHIL

#Region "Toolbar Articoli"

    ''' <summary>
    ''' Opens the record of the selected article in one of three modules; cMng and cDll are always
    ''' set as a matching pair.
    ''' </summary>
    Overridable Sub tlbArtiApriArtico_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbArtiApriArtico.ItemClick
        Dim cMng As String = ""
        Dim gesVar As String = ""
        Dim cScr As String = ""
        Dim cDll As String = ""
        Try
            ' NTSGetCurrentDataRow is Nothing when the grid has no focused data row; each handler
            ' here that reads the current row starts with this guard, so the string building after
            ' it never sees a missing row.
            If grvArti.NTSGetCurrentDataRow Is Nothing Then
                oApp.MsgBoxInfo(oApp.Tr(Me, 129186650402500000, "Posizionarsi prima su una riga della griglia articoli"))
                Exit Sub
            End If
            gesVar = NTSCStr(grvArti.NTSGetCurrentDataRow("ar_gesvar"))
            ' The module depends on two columns: ar_gesvar "S" with ar_codtagl 0 gives BSMGARTV,
            ' "S" with any non-zero ar_codtagl gives BSTCARTV, and any other ar_gesvar value,
            ' empty included, gives BSMGARTI.
            If gesVar = "S" Then
                If NTSCInt(grvArti.NTSGetCurrentDataRow("ar_codtagl")) = 0 Then
                    cMng = "BSMGARTV"
                    cDll = "CLSMGARTV"
                Else
                    cMng = "BSTCARTV"
                    cDll = "CLSTCARTV"
                End If
            Else
                cMng = "BSMGARTI"
                cDll = "CLSMGARTI"
            End If

            ' The script is "APRI;" followed by the raw article code, e.g. code ABC gives
            ' "APRI;ABC"; no padding is applied, unlike the order and warehouse scripts.
            cScr = "APRI;" & NTSCStr(grvArti.NTSGetCurrentDataRow("ar_codart"))

            ' The caption goes through oApp.Tr with a numeric key and an Italian fallback text;
            ' both trailing Booleans are Not tlbNoModal.Checked, so checking that toolbar item
            ' passes False twice.
            oMenu.RunChild(cMng, cDll, oApp.Tr(Me, 129186668472744140, "Anagrafica articoli"), DittaCorrente, "", "", Nothing, cScr, Not tlbNoModal.Checked, Not tlbNoModal.Checked)
        Catch ex As Exception
            Dim sMessErr As String = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    ''' <summary>
    ''' Opens BSMGARTI with an empty script, so no article is preselected; it needs no selected row
    ''' and never picks the variant modules chosen above.
    ''' </summary>
    Overridable Sub tlbArtiNuovoArtico_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbArtiNuovoArtico.ItemClick
        Try
            oMenu.RunChild("BSMGARTI", "CLSMGARTI", oApp.Tr(Me, 129205424591279297, "Anagrafica articoli"), DittaCorrente, "", "", Nothing, "", Not tlbNoModal.Checked, Not tlbNoModal.Checked)
        Catch ex As Exception
            Dim sMessErr As String = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    Overridable Sub tlbArtiVisOrdDaEva_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbArtiVisOrdDaEva.ItemClick
        Try
            If grvArti.NTSGetCurrentDataRow Is Nothing Then
                oApp.MsgBoxInfo(oApp.Tr(Me, 129188422352822266, "Posizionarsi prima su una riga della griglia articoli"))
                Exit Sub
            End If
            ' Conditions are joined with § and a field name is followed by |-separated
            ' alternatives; here td_tipork lists O and H, the article code is quoted by CStrSQL,
            ' and False is passed as the second argument.
            OrdCaricaGriglia("td_tipork|='O'|='H'§mo_flevas='C'§mo_codart=" & CStrSQL(grvArti.NTSGetCurrentDataRow("ar_codart")).ToString & "§mo_flevas='C'", False)
        Catch ex As Exception
            Dim sMessErr As String = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    Overridable Sub tlbArtiVisImpDaEva_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbArtiVisImpDaEva.ItemClick
        Try
            If grvArti.NTSGetCurrentDataRow Is Nothing Then
                oApp.MsgBoxInfo(oApp.Tr(Me, 129188423931757812, "Posizionarsi prima su una riga della griglia articoli"))
                Exit Sub
            End If
            ' Same shape as the previous handler, but td_tipork lists R, #, Y and X.
            OrdCaricaGriglia("td_tipork|='R'|='#'|='Y'|='X'§mo_flevas='C'§mo_codart=" & CStrSQL(grvArti.NTSGetCurrentDataRow("ar_codart")).ToString & "§mo_flevas='C'", False)
        Catch ex As Exception
            Dim sMessErr As String = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    Overridable Sub tlbArtAcqRecent_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbArtAcqRecent.ItemClick
        Dim ggMagazRecenti As Integer = 0
        Dim dataLim As String = ""
        Try
            If grvArti.NTSGetCurrentDataRow Is Nothing Then
                oApp.MsgBoxInfo(oApp.Tr(Me, 129191817500314451, "Posizionarsi prima su una riga della griglia articoli"))
                Exit Sub
            End If
            ' The day window is read from the BSDKKONS OPZIONI settings with "90" as the default
            ' and converted by NTSCInt.
            ggMagazRecenti = NTSCInt(oMenu.GetSettingBus("BSDKKONS", "OPZIONI", ".", "GGMagazRecenti", "90", " ", "90"))
            ' The limit is that many days before now, cut to a short date so the time part is
            ' dropped; with the default 90 it is the date 90 days ago, with 0 it is today.
            dataLim = Date.Now.AddDays(ggMagazRecenti * -1).ToShortDateString
            ' Types J, L, M and T are listed here, while the sales handler uses A, B, C, E, F, N,
            ' S and U; the sets do not overlap, so the two buttons fill the grid with different
            ' documents for the same article and window.
            MagCaricaGriglia("tm_tipork|='J'|='L'|='M'|='T'" & _
                             "§mm_codart=" & CStrSQL(grvArti.NTSGetCurrentDataRow("ar_codart")).ToString & _
                             "§tm_datdoc>" & CDataSQL(dataLim), False)
        Catch ex As Exception
            Dim sMessErr As String = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    Overridable Sub tlbArtVendRecent_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbArtVendRecent.ItemClick
        Dim ggMagazRecenti As Integer = 0
        Dim dataLim As String = ""
        Try
            If grvArti.NTSGetCurrentDataRow Is Nothing Then
                oApp.MsgBoxInfo(oApp.Tr(Me, 129191832526505857, "Posizionarsi prima su una riga della griglia articoli"))
                Exit Sub
            End If
            ' Same setting and same default as the purchases handler, so both buttons always cover
            ' the same period.
            ggMagazRecenti = NTSCInt(oMenu.GetSettingBus("BSDKKONS", "OPZIONI", ".", "GGMagazRecenti", "90", " ", "90"))
            dataLim = Date.Now.AddDays(ggMagazRecenti * -1).ToShortDateString
            MagCaricaGriglia("tm_tipork|='A'|='B'|='C'|='E'|='F'|='N'|='S'|='U'" & _
                             "§mm_codart=" & CStrSQL(grvArti.NTSGetCurrentDataRow("ar_codart")) & _
                             "§tm_datdoc>" & CDataSQL(dataLim), False)
        Catch ex As Exception
            Dim sMessErr As String = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    Overridable Sub tlbArtListini_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbArtListini.ItemClick
        Try
            If grvArti.NTSGetCurrentDataRow Is Nothing Then
                oApp.MsgBoxInfo(oApp.Tr(Me, 129193339624531250, "Posizionarsi prima su una riga della griglia articoli"))
                Exit Sub
            End If
            ' Only price-list rows valid today are requested: lc_datagg <= today and lc_datscad >=
            ' today, both bounds inclusive, so a row that expires today still appears.
            ListCaricaGriglia("lc_codart=" & CStrSQL(grvArti.NTSGetCurrentDataRow("ar_codart")) & "§lc_datagg<=" & CDataSQL(Date.Now.ToShortDateString) & _
                              "§lc_datscad>=" & CDataSQL(Date.Now.ToShortDateString), False)
        Catch ex As Exception
            Dim sMessErr As String = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    Overridable Sub tlbArtSconti_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbArtSconti.ItemClick
        Try
            If grvArti.NTSGetCurrentDataRow Is Nothing Then
                oApp.MsgBoxInfo(oApp.Tr(Me, 129193382173339843, "Posizionarsi prima su una riga della griglia articoli"))
                Exit Sub
            End If
            ' Same validity window as the price lists, applied to the discount fields so_datagg
            ' and so_datscad.
            ScoCaricaGriglia("so_codart=" & CStrSQL(grvArti.NTSGetCurrentDataRow("ar_codart")) & "§so_datagg<=" & CDataSQL(Date.Now.ToShortDateString) & _
                              "§so_datscad>=" & CDataSQL(Date.Now.ToShortDateString), False)
        Catch ex As Exception
            Dim sMessErr As String = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

#End Region

#Region "Toolbar Ordini"

    ''' <summary>
    ''' Opens the selected order/commitment line's document in BSORGSOR.
    ''' </summary>
    Overridable Sub tlbOrdApriDoc_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbOrdApriDoc.ItemClick
        Dim cScr As String = ""
        Try
            If grvOrd.NTSGetCurrentDataRow Is Nothing Then
                oApp.MsgBoxInfo(oApp.Tr(Me, 129187324710761718, "Posizionarsi prima su una riga della griglia ordini/impegni"))
                Exit Sub
            End If
            With grvOrd.NTSGetCurrentDataRow
                ' Type Y is sent as H and any other type as it is; the year is left-padded to 4
                ' digits and the number to 9, so number 125 becomes "000000125" and the script
                ' ends with "000000125;".
                cScr = "APRI;" & IIf(.Item("td_tipork").ToString = "Y", "H", .Item("td_tipork").ToString).ToString & ";" & _
                       .Item("td_anno").ToString.PadLeft(4, "0"c) & ";" & _
                       .Item("td_serie").ToString & ";" & _
                       .Item("td_numord").ToString.PadLeft(9, "0"c) & ";"
            End With

            oMenu.RunChild("BSORGSOR", "CLSORGSOR", oApp.Tr(Me, 129187547739453125, "Gestione ordini/impegni"), DittaCorrente, "", "", Nothing, cScr, Not tlbNoModal.Checked, Not tlbNoModal.Checked)
        Catch ex As Exception
            Dim sMessErr As String = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    ''' <summary>
    ''' Opens BSORGSOR with an empty script, so it works even with no row selected.
    ''' </summary>
    Overridable Sub tlbOrdNuovoDoc_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbOrdNuovoDoc.ItemClick
        Try
            oMenu.RunChild("BSORGSOR", "CLSORGSOR", oApp.Tr(Me, 129205424947265625, "Gestione ordini/impegni"), DittaCorrente, "", "", Nothing, "", Not tlbNoModal.Checked, Not tlbNoModal.Checked)
        Catch ex As Exception
            Dim sMessErr As String = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    Overridable Sub tlbOrdProdVisFlusso_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbOrdProdVisFlusso.ItemClick
        Dim cScr As String = ""
        Try
            If grvOrd.NTSGetCurrentDataRow Is Nothing Then
                oApp.MsgBoxInfo(oApp.Tr(Me, 129188407336386719, "Posizionarsi prima su una riga della griglia ordini/impegni"))
                Exit Sub
            End If
            ' Types $, H, Q, V and Y are refused with a message before any script is built.
            If grvOrd.NTSGetCurrentDataRow("td_tipork").ToString = "$" Or grvOrd.NTSGetCurrentDataRow("td_tipork").ToString = "H" Or grvOrd.NTSGetCurrentDataRow("td_tipork").ToString = "Q" Or grvOrd.NTSGetCurrentDataRow("td_tipork").ToString = "V" Or grvOrd.NTSGetCurrentDataRow("td_tipork").ToString = "Y" Then
                oApp.MsgBoxInfo(oApp.Tr(Me, 129188407360390625, "Funzione non disponibile per questo tipo di documento"))
                Exit Sub
            End If
            ' Fields are fixed width: td_numord and td_conto go through NTSCInt, are padded to 9
            ' digits and cut by Strings.Right to the last 9, so 42 becomes "000000042"; the date
            ' is formatted dd/MM/yyyy and right-aligned in 10 characters. The rest are constant
            ' zero-filled fields ending in "1"; td_anno is not padded here, unlike tlbOrdApriDoc.
            cScr = "APRI;" & grvOrd.NTSGetCurrentDataRow("td_tipork").ToString & ";" & grvOrd.NTSGetCurrentDataRow("td_anno").ToString & ";" & grvOrd.NTSGetCurrentDataRow("td_serie").ToString & _
                ";" & Strings.Right(NTSCInt(grvOrd.NTSGetCurrentDataRow("td_numord").ToString).ToString.PadLeft(9, "0"c), 9) & _
                ";" & Strings.Right(NTSCInt(grvOrd.NTSGetCurrentDataRow("td_conto")).ToString.PadLeft(9, "0"c), 9) & _
                ";" & Strings.Right("          " & NTSCDate(grvOrd.NTSGetCurrentDataRow("td_datord")).ToString("dd/MM/yyyy"), 10) & _
                ";000000000" & ";" & "0000" & ";" & "0000" & ";" & " " & ";" & "000000000" & ";" & "0000" & ";" & "1"
            oMenu.RunChild("BS__FLDO", "CLS__FLDO", oApp.Tr(Me, 129682398949410428, "Navigazione Documentale"), DittaCorrente, "", "", Nothing, cScr, Not tlbNoModal.Checked, Not tlbNoModal.Checked)

        Catch ex As Exception
            Dim sMessErr As String = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    Overridable Sub tlbOrdProdDettEvasione_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbOrdProdDettEvasione.ItemClick
        Try
            If grvOrd.NTSGetCurrentDataRow Is Nothing Then
                oApp.MsgBoxInfo(oApp.Tr(Me, 129191800703996091, "Posizionarsi prima su una riga della griglia ordini/impegni"))
                Exit Sub
            End If

            ' Requests the warehouse movements whose mm_or* fields point back to the selected
            ' order line; type and serie are quoted with CStrSQL, while year, number and mo_riga
            ' are inserted as plain text, so they must hold numeric values.
            MagCaricaGriglia("mm_ortipo=" & CStrSQL(grvOrd.NTSGetCurrentDataRow("td_tipork")) & _
                            "§mm_oranno=" & grvOrd.NTSGetCurrentDataRow("td_anno").ToString & _
                            "§mm_orserie=" & CStrSQL(grvOrd.NTSGetCurrentDataRow("td_serie")) & _
                            "§mm_ornum=" & grvOrd.NTSGetCurrentDataRow("td_numord").ToString & _
                            "§mm_orriga=" & grvOrd.NTSGetCurrentDataRow("mo_riga").ToString, False)

        Catch ex As Exception
            Dim sMessErr As String = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    ''' <summary>
    ''' Switches the order grid between normal viewing and selection through the xx_osel column.
    ''' </summary>
    Overridable Sub tlbOrdAbilitadragDrop_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbOrdAbilitadragDrop.ItemClick
        Dim row As DataRow
        Dim col As NTSGridColumn
        Try
            ' Every MOVORD row gets xx_osel reset to "N"; AcceptChanges right after each
            ' assignment keeps the reset from leaving the rows marked as modified.
            If Not dsOrd Is Nothing Then
                For Each row In dsOrd.Tables("MOVORD").Rows
                    row("xx_osel") = "N"
                    row.AcceptChanges()
                Next
            End If
            ' The loop disables every column, xx_osel included, while the item is checked; the
            ' xx_osel lines must stay after it, or the loop would undo their Enabled setting.
            For Each col In grvOrd.Columns
                col.Enabled = Not tlbOrdAbilitadragDrop.Checked
            Next
            xx_osel.Visible = tlbOrdAbilitadragDrop.Checked
            xx_osel.Enabled = tlbOrdAbilitadragDrop.Checked
            ' grvOrd.Enabled follows the check state, so when the item is unchecked the whole grid
            ' is disabled, not only the columns.
            grvOrd.Enabled = tlbOrdAbilitadragDrop.Checked
        Catch ex As Exception
            Dim sMessErr As String = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    ''' <summary>
    ''' Builds a table of the distinct customer/destination pairs in the orders grid and passes it
    ''' to the FRM__LOCA child.
    ''' </summary>
    Overridable Sub tlbOrdLocalizza_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbOrdLocalizza.ItemClick
        Dim oChild As New CLE__CLDP
        Dim dtCrit As DataTable = New DataTable
        Dim x As Integer = 0
        Dim row As DataRow
        Try
            dtCrit.Columns.Add("xx_sel", GetType(String))
            dtCrit.Columns.Add("xx_order", GetType(Integer))
            dtCrit.Columns.Add("xx_tipo", GetType(String))
            dtCrit.Columns.Add("xx_conto", GetType(Integer))
            dtCrit.Columns.Add("xx_coddest", GetType(Integer))
            dtCrit.TableName = "ANAGRAFICHE"

            ' Rows are read in the grid's current sort order (dcOrd.Sort) with no filter, so the
            ' order numbers follow what the user sees.
            For Each row In dsOrd.Tables("MOVORD").Select("", dcOrd.Sort)
                ' A (td_conto, td_coddest) pair is added only the first time it is seen, and x
                ' numbers pairs by first appearance: pairs 10/0, 10/0, 12/1 give two rows,
                ' S,1,A,10,0 and S,2,A,12,1. The values go into the Select expression as plain
                ' text, so both must be numeric and non-empty.
                If dtCrit.Select("xx_conto = " & row("td_conto").ToString & " AND xx_coddest = " & row("td_coddest").ToString).Length = 0 Then
                    x += 1
                    dtCrit.Rows.Add("S", x, "A", row("td_conto"), row("td_coddest"))
                End If
            Next
            ' The table reaches the child through ctlPar1 of CLE__CLDP; this call passes True,
            ' True whatever the state of tlbNoModal.
            oChild.ctlPar1 = dtCrit
            oMenu.RunChild("SytaVan", "FRM__LOCA", "", DittaCorrente, "", "BN__LOCA", oChild, "", True, True)
        Catch ex As Exception
            Dim sMessErr As String = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        Finally
            ' Clears dtCrit's rows once RunChild has returned or thrown.
            dtCrit.Clear()
        End Try
    End Sub

#End Region

#Region "Toolbar Magazzino"

    ''' <summary>
    ''' Opens the selected warehouse document in BSVEBOLL.
    ''' </summary>
    Overridable Sub tlbMagApriDoc_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbMagApriDoc.ItemClick
        Dim cScr As String = ""
        Try
            If grvMag.NTSGetCurrentDataRow Is Nothing Then
                oApp.MsgBoxInfo(oApp.Tr(Me, 129191806095841794, "Posizionarsi prima su una riga della griglia magazzino"))
                Exit Sub
            End If
            With grvMag.NTSGetCurrentDataRow
                ' Type T is sent as U and any other type as it is; the year is padded to 4 digits
                ' and the document number to 9, e.g. number 7 becomes "000000007".
                cScr = "APRI;" & IIf(.Item("tm_tipork").ToString = "T", "U", .Item("tm_tipork").ToString).ToString & ";" & _
                       .Item("tm_anno").ToString.PadLeft(4, "0"c) & ";" & _
                       .Item("tm_serie").ToString & ";" & _
                       .Item("tm_numdoc").ToString.PadLeft(9, "0"c) & ";"
            End With

            oMenu.RunChild("BSVEBOLL", "CLSVEBOLL", oApp.Tr(Me, 129191806372794919, "Gestione documenti di magazzino"), DittaCorrente, "", "", Nothing, cScr, Not tlbNoModal.Checked, Not tlbNoModal.Checked)
        Catch ex As Exception
            Dim sMessErr As String = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    ''' <summary>
    ''' Opens BSVEBOLL with an empty script, so no document is loaded and no row is needed.
    ''' </summary>
    Overridable Sub tlbMagNuovoDoc_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbMagNuovoDoc.ItemClick
        Try
            oMenu.RunChild("BSVEBOLL", "CLSVEBOLL", oApp.Tr(Me, 129205425147021485, "Gestione documenti di magazzino"), DittaCorrente, "", "", Nothing, "", Not tlbNoModal.Checked, Not tlbNoModal.Checked)
        Catch ex As Exception
            Dim sMessErr As String = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    ''' <summary>
    ''' Opens BSVEFDIN with an empty script; like the other new-item buttons it ignores the grid
    ''' selection.
    ''' </summary>
    Overridable Sub tlbMagNuovaFattDiff_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbMagNuovaFattDiff.ItemClick
        Try
            oMenu.RunChild("BSVEFDIN", "CLSVEFDIN", oApp.Tr(Me, 129219290509511719, "Fatturazione differita interattiva"), DittaCorrente, "", "", Nothing, "", Not tlbNoModal.Checked, Not tlbNoModal.Checked)
        Catch ex As Exception
            Dim sMessErr As String = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

#End Region

End Class
