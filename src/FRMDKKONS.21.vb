' Drives the search lists of a child form: the Conto, Arti and Off lists, each with a grid, a
' history of filters and a current index. A zoom dialog or a history step yields a filter string.
' A loader passes that string to oCleKons.Apri, binds the resulting table to a grid and, on a new
' non-empty search, pushes the filter onto the history. After every change to a history or its
' index, the matching BloccasbloccaPrecSucc routine must run so the previous, next and
' current-filter buttons and the position label stay in step. Article rows also get per-row back
' colours and can be dragged to the order grid as one delimited string. Every handler sends
' exceptions to GestError instead of rethrowing them.
Imports SytaVan.CLN__STD
Imports SytaVan.CLE__CLDP
Imports SytaVan.CLE__STDPATH
Imports SytaVan.CLE__APP
Imports SytaVan.CLE__PATB
Imports SytaVan.CLN__ENVR
Partial Public Class FRMDKKONS
    Inherits SytaVan.FRM__CHIL

    ''' <summary>
    ''' Disables the three buttons, then hands each one to GctlSetVisEnab only when its action is
    ''' possible: next when the index is below the last entry, previous when it is above 0, and
    ''' filter when any history exists. On an exception the function logs and returns the default
    ''' False.
    ''' </summary>
    Public Overridable Function ContoBloccasbloccaPrecSucc() As Boolean

        Try

            Me.cmdContoPrec.Enabled = False
            Me.cmdContoSucc.Enabled = False
            Me.cmdContoFiltroCorr.Enabled = False

            If Me.arConto.Count > 1 Then
                If Me.nContoQueryCorrente < Me.arConto.Count - 1 Then Me.GctlSetVisEnab(Me.cmdContoSucc, False)
                If Me.nContoQueryCorrente > 0 Then Me.GctlSetVisEnab(Me.cmdContoPrec, False)
            End If
            If Me.arConto.Count > 0 Then Me.GctlSetVisEnab(Me.cmdContoFiltroCorr, False)

            ' The label shows a 1-based position, for example index 0 of 3 gives "1/3", while an
            ' empty history gives "0/0" because 1 is added only when the count is positive.
            Me.lbContoPosiz.Text = NTSCStr(Me.nContoQueryCorrente + NTSCInt(IIf(arConto.Count > 0, 1, 0))) + "/" + NTSCStr(Me.arConto.Count)

            Return True

        Catch ex As Exception
            Dim Stack As String = GestError(ex, Me, , oApp.InfoError, oApp.ErrorLogFile, True)
        End Try

    End Function

    Public Overridable Sub cmdContoSelez_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdContoSelez.Click
        Dim oRichPat As New CLE__PATB

        Try
            ' These CLE__PATB settings shape the ANAGRA zoom, including the "CF" type requested
            ' through strTipo.
            oRichPat.bTipoProposto = True
            oRichPat.bVisGriglia = False
            oRichPat.strTipo = "CF"
            oRichPat.bLiv2 = True

            ' strIn is cleared first so that an empty value afterwards means the zoom returned
            ' nothing and the load is skipped.
            NTSZOOM.strIn = ""
            Call NTSZOOM.ZoomStrIn("ZOOMANAGRA", Me.DittaCorrente, oRichPat)
            If NTSZOOM.strIn = "" Then Exit Sub

            Call Me.ContoCaricaGriglia(NTSZOOM.strIn, False)

        Catch ex As Exception
            Dim Stack As String = GestError(ex, Me, , oApp.InfoError, oApp.ErrorLogFile, True)
        End Try

    End Sub

    Public Overridable Sub cmdContoPrec_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdContoPrec.Click

        Try
            ' The guard keeps the index at 0 or above, and the button is enabled only when a
            ' previous entry exists; the stored filter is reloaded with True as its second
            ' argument.
            If nContoQueryCorrente > 0 Then nContoQueryCorrente = nContoQueryCorrente - 1
            Call Me.ContoCaricaGriglia(arConto.Item(nContoQueryCorrente).ToString, True)
        Catch ex As Exception
            Dim Stack As String = GestError(ex, Me, , oApp.InfoError, oApp.ErrorLogFile, True)
        End Try

    End Sub

    Public Overridable Sub cmdContoSucc_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdContoSucc.Click

        Try
            ' This mirrors the previous handler and never moves past the last history entry.
            If nContoQueryCorrente < arConto.Count - 1 Then nContoQueryCorrente = nContoQueryCorrente + 1
            Call Me.ContoCaricaGriglia(arConto.Item(nContoQueryCorrente).ToString, True)
        Catch ex As Exception
            Dim Stack As String = GestError(ex, Me, , oApp.InfoError, oApp.ErrorLogFile, True)
        End Try

    End Sub

    Public Overridable Sub cmdContoFiltroCorr_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdContoFiltroCorr.Click

        Try
            Call VisFiltro("Conto")
        Catch ex As Exception
            Dim Stack As String = GestError(ex, Me, , oApp.InfoError, oApp.ErrorLogFile, True)
        End Try

    End Sub

    Public Overridable Sub tlbSkype_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbSkype.ItemClick
        Dim oCle As New CLE__CLDP
        Dim chiave As Integer = 0

        Try
            ' A missing current row or an an_conto of 0 leaves nothing to pass on, so the child
            ' form is opened only for a real key.
            If Me.grvConto.NTSGetCurrentDataRow Is Nothing Then Exit Sub

            chiave = NTSCInt(Me.grvConto.NTSGetCurrentDataRow("an_conto"))
            If chiave = 0 Then Exit Sub

            ' The key travels to the child form through the CLE__CLDP parameter object, with "C"
            ' in strPar1 and the account number in dPar1.
            oCle.strPar1 = "C"
            oCle.dPar1 = chiave

            oMenu.RunChild("SytaVan", "FRM__SKYP", "", DittaCorrente, "", "BN__SKYP", oCle, "", False, True)

        Catch ex As Exception
            Dim Stack As String = GestError(ex, Me, , oApp.InfoError, oApp.ErrorLogFile, True)
        End Try

    End Sub

    'Carica la griglia coi movimenti dell'articolo che arriva in strWhere
    Public Overridable Function ArtiCaricaGriglia(ByVal strWhere As String, Optional ByVal bDaRecent As Boolean = False) As Boolean
        Dim dtrT As DataRow
        Dim nTipoMagaz As Integer = -1
        Dim i As Integer

        Try
            Me.VisualizzaOggetto(Me.pnArticoli)
            Me.Cursor = Cursors.WaitCursor

            ' On a new search, the warehouse options are folded into the filter; a reload from
            ' history already carries them, so bDaRecent True skips this block.
            If bDaRecent = False Then
                ' If no option is checked, nTipoMagaz stays -1, the same value as "ignore".
                If opMagazIgnora.Checked = True Then nTipoMagaz = -1
                If opMagazTutti.Checked = True Then nTipoMagaz = 0
                If opMagazSolo.Checked = True Then nTipoMagaz = 1
                If nTipoMagaz = 1 Then
                    If Me.edMagazSolo.Text.Trim = "" Then
                        oApp.MsgBoxErr(oApp.Tr(Me, 129186680837294922, "Attenzione: con selezionato 'Solo alcuni magazzini' è necessario indicare i codici dei magazzini, separati da ','"))
                        Return False
                    Else
                        ' Before validating, a trailing comma is dropped and the remaining text is
                        ' checked as digits once spaces and commas are removed, for example "1,
                        ' 2," becomes "1, 2", which tests as "12" and passes.
                        edMagazSolo.Text = edMagazSolo.Text.Trim
                        If Strings.Right(edMagazSolo.Text, 1) = "," Then edMagazSolo.Text = edMagazSolo.Text.Substring(0, edMagazSolo.Text.Length - 1).Trim
                        If Not IsNumeric(edMagazSolo.Text.Replace(" ", "").Replace(",", "")) Then
                            oApp.MsgBoxErr(oApp.Tr(Me, 129186683263339843, "Attenzione: nel campo 'Solo alcuni magazzini' è necessario indicare solo codici magazzini separati da ','"))
                            Return False
                        End If
                    End If
                End If
                ' The stored filter has four parts separated by "§": type, warehouse codes, the
                ' value of cbTestEsist and the zoom filter, for example "1§1, 2§X§filter";
                ' cmdArticoAggiorna relies on this exact layout.
                strWhere = nTipoMagaz.ToString + "§" + edMagazSolo.Text + "§" + cbTestEsist.SelectedValue + "§" + strWhere
            End If
            If oCleKons.Apri("ARTICOLI", Me.DittaCorrente, strWhere, dsArti) = False Then Return False

            Me.dcArti.DataSource = Me.dsArti.Tables("ARTICO")

            ' Colours are computed per row before AcceptChanges, so the new colour columns do not
            ' leave rows marked as modified.
            For Each dtrT In Me.dsArti.Tables("ARTICO").Rows
                Me.AssegnaColoriGrigliaArti(dtrT)
            Next
            Me.dsArti.AcceptChanges()

            Me.dcArti.ResetBindings(False)
            Me.dcArti.MoveFirst()
            Me.grArti.DataSource = Me.dcArti

            ' Only new searches that return rows enter the history; an empty result leaves the
            ' history and index unchanged.
            If bDaRecent = False And Me.dsArti.Tables("ARTICO").Rows.Count > 0 Then
                'aggiunge alle strutture di recent
                If arArti.Count > 0 Then
                    ' The number of passes is fixed when the loop starts, so the entries after the
                    ' current one are cut from the end, for example 5 entries at index 1 lose
                    ' indices 2 to 4.
                    For i = Me.nArtiQueryCorrente + 1 To Me.arArti.Count - 1
                        Me.arArti.RemoveAt(Me.arArti.Count - 1)
                    Next i
                End If
                ' Dropping the oldest entry before adding caps the history at 20 filters, and the
                ' index then points at the new last entry.
                If arArti.Count > 19 Then Me.arArti.RemoveAt(0)
                arArti.Add(strWhere)
                nArtiQueryCorrente = arArti.Count - 1
            End If
            Call ArtiBloccasbloccaPrecSucc()

            Return True

        Catch ex As Exception
            Dim Stack As String = GestError(ex, Me, , oApp.InfoError, oApp.ErrorLogFile, True)
        Finally
            ' The cursor is restored even when validation returns early or an exception occurs.
            Me.Cursor = Cursors.Default
        End Try

    End Function

    Public Overridable Function ArtiBloccasbloccaPrecSucc() As Boolean

        Try

            Me.cmdArtiPrec.Enabled = False
            Me.cmdArtiSucc.Enabled = False
            Me.cmdArtiFiltroCorr.Enabled = False

            If Me.arArti.Count > 1 Then
                If Me.nArtiQueryCorrente < Me.arArti.Count - 1 Then Me.GctlSetVisEnab(Me.cmdArtiSucc, False)
                If Me.nArtiQueryCorrente > 0 Then Me.GctlSetVisEnab(Me.cmdArtiPrec, False)
            End If
            If Me.arArti.Count > 0 Then Me.GctlSetVisEnab(Me.cmdArtiFiltroCorr, False)

            Me.lbArtiPosiz.Text = NTSCStr(Me.nArtiQueryCorrente + NTSCInt(IIf(arArti.Count > 0, 1, 0))) + "/" + NTSCStr(Me.arArti.Count)

            Return True

        Catch ex As Exception
            Dim Stack As String = GestError(ex, Me, , oApp.InfoError, oApp.ErrorLogFile, True)
        End Try

    End Function

    Public Overridable Sub opMagazSolo_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles opMagazSolo.CheckedChanged

        Try
            If Me.opMagazSolo.Checked = True Then
                Me.GctlSetVisEnab(Me.edMagazSolo, False)
            Else
                ' Clearing the codes when the option is turned off stops stale codes from entering
                ' the filter built in ArtiCaricaGriglia.
                Me.edMagazSolo.Text = ""
                Me.edMagazSolo.Enabled = False
            End If
        Catch ex As Exception
            Dim Stack As String = GestError(ex, Me, , oApp.InfoError, oApp.ErrorLogFile, True)
        End Try

    End Sub

    Public Overridable Sub cmdArtiSelez_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdArtiSelez.Click
        Dim oRichPat As New CLE__PATB

        Try
            oRichPat.bVisGriglia = False

            NTSZOOM.strIn = ""
            ' The ARTICO zoom gets warehouse and price list 0 and the alfpar "BNDKKONS".
            oRichPat.nMagaz = 0
            oRichPat.nListino = 0
            oRichPat.strAlfpar = "BNDKKONS"
            Call NTSZOOM.ZoomStrIn("ZOOMARTICO", Me.DittaCorrente, oRichPat)
            If NTSZOOM.strIn = "" Then Exit Sub

            Call Me.ArtiCaricaGriglia(NTSZOOM.strIn)

        Catch ex As Exception
            Dim Stack As String = GestError(ex, Me, , oApp.InfoError, oApp.ErrorLogFile, True)
        End Try

    End Sub

    Public Overridable Sub cmdArtiPrec_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdArtiPrec.Click

        Try
            If nArtiQueryCorrente > 0 Then nArtiQueryCorrente = nArtiQueryCorrente - 1
            Call Me.ArtiCaricaGriglia(arArti.Item(nArtiQueryCorrente).ToString, True)
        Catch ex As Exception
            Dim Stack As String = GestError(ex, Me, , oApp.InfoError, oApp.ErrorLogFile, True)
        End Try

    End Sub

    Public Overridable Sub cmdArtiSucc_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdArtiSucc.Click

        Try
            If nArtiQueryCorrente < arArti.Count - 1 Then nArtiQueryCorrente = nArtiQueryCorrente + 1
            Call Me.ArtiCaricaGriglia(arArti.Item(nArtiQueryCorrente).ToString, True)
        Catch ex As Exception
            Dim Stack As String = GestError(ex, Me, , oApp.InfoError, oApp.ErrorLogFile, True)
        End Try

    End Sub

    Public Overridable Sub cmdArticoAggiorna_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdArticoAggiorna.Click
        Dim strWhere As String = ""

        Try
            If arArti.Count = 0 Then
                oApp.MsgBoxErr(oApp.Tr(Me, 129186727144326172, "Ancora non è stata fatta nessuna ricerca di articoli. Operazione annullata"))
                Exit Sub
            End If
            ' Removing the first three "§"-separated parts leaves only the zoom filter, for
            ' example "1§3§X§filter" becomes "filter". ArtiCaricaGriglia then rebuilds the prefix
            ' from the current controls and stores the result as a new history entry.
            strWhere = arArti.Item(nArtiQueryCorrente).ToString
            strWhere = strWhere.Substring(strWhere.IndexOf("§") + 1)
            strWhere = strWhere.Substring(strWhere.IndexOf("§") + 1)
            strWhere = strWhere.Substring(strWhere.IndexOf("§") + 1)
            Call ArtiCaricaGriglia(strWhere)

        Catch ex As Exception
            Dim Stack As String = GestError(ex, Me, , oApp.InfoError, oApp.ErrorLogFile, True)
        End Try

    End Sub

    Public Overridable Sub cmdArtiFiltroCorr_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdArtiFiltroCorr.Click

        Try
            Call VisFiltro("Articoli")
        Catch ex As Exception
            Dim Stack As String = GestError(ex, Me, , oApp.InfoError, oApp.ErrorLogFile, True)
        End Try

    End Sub

    Public Overridable Sub grvArti_CustomDrawCell(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.RowCellCustomDrawEventArgs) Handles grvArti.CustomDrawCell

        Try
        Catch ex As Exception
            Dim Stack As String = GestError(ex, Me, , oApp.InfoError, oApp.ErrorLogFile, True)
        End Try

    End Sub

    Public Overridable Sub grArti_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles grArti.MouseMove
        Dim dra() As DataRow = Nothing
        Dim i As Integer = 0
        Dim s As String = "BNDKKONS:Articoli|"

        Try
            If e.Button <> MouseButtons.Left Then Exit Sub
            If Not Me.tlbArtAbilitadragDrop.Checked Then Exit Sub

            ' Row edits are committed before the rows marked xx_asel = 'S' are collected.
            dsArti.Tables("ARTICO").AcceptChanges()
            dra = dsArti.Tables("ARTICO").Select("xx_asel = 'S'")
            If dra.Length = 0 Then Exit Sub

            ' Each selected row must have a nonzero quantity, cliente/fornitore and warehouse.
            ' Comparing each row with the one before it forces all rows to share a single
            ' xx_aforn, and the first failing check stops the drag.
            For i = 0 To dra.Length - 1
                If NTSCDec(dra(i)("xx_aqtaord")) = 0 Then
                    oApp.MsgBoxErr(oApp.Tr(Me, 129684315926368196, "ATTENZIONE: sono state selezionate delle righe con quantità da ordinare uguale a 0. Operazione interrotta."))
                    Exit Sub
                End If
                If NTSCInt(dra(i)("xx_aforn")) = 0 Then
                    oApp.MsgBoxErr(oApp.Tr(Me, 129684316526457271, "ATTENZIONE: sono state selezionate delle righe senza cliente/fornitore. Operazione interrotta."))
                    Exit Sub
                End If
                If NTSCDec(dra(i)("xx_magaz")) = 0 Then
                    oApp.MsgBoxErr(oApp.Tr(Me, 129684324222354806, "ATTENZIONE: sono state selezionate delle righe con magazzino uguale a 0. Operazione interrotta."))
                    Exit Sub
                End If
                If i > 0 Then
                    If NTSCStr(dra(i)("xx_aforn")) <> NTSCStr(dra(i - 1)("xx_aforn")) Then
                        oApp.MsgBoxErr(oApp.Tr(Me, 129684316342076929, "ATTENZIONE: sono state selezionate delle righe con cliente/fornitore diverso. Operazione interrotta."))
                        Exit Sub
                    End If
                End If
                ' Each row adds "code;fase;forn;date;warehouse;qty|" after the
                ' "BNDKKONS:Articoli|" header. The final "|" is then cut off, so the string holds
                ' one record per selected row.
                s = s + dra(i)("ar_codart").ToString + ";" + NTSCInt(dra(i)("xx_fase")).ToString + ";" + dra(i)("xx_aforn").ToString + ";" + NTSCDate(dra(i)("xx_adatcons")).ToShortDateString + ";" + dra(i)("xx_magaz").ToString + ";" + NTSCDec(dra(i)("xx_aqtaord")).ToString(oApp.FormatQta) + "|"
            Next
            s = s.Substring(0, s.Length - 1)

            'attiva il Drag & Drop
            Me.grOrd.DoDragDrop(s, DragDropEffects.Copy)

        Catch ex As Exception
            Dim Stack As String = GestError(ex, Me, , oApp.InfoError, oApp.ErrorLogFile, True)
        End Try

    End Sub

    ''' <summary>
    ''' On the first call, three Integer colour columns are added to the table, and only the first
    ''' of them is checked for existence. Each call then resets the row's three colours to -1 before
    ''' applying the conditions.
    ''' </summary>
    Public Overridable Function AssegnaColoriGrigliaArti(ByRef dtrT As DataRow) As Boolean
        Dim nScompon As Decimal = 0
        Dim nGiacza As Decimal = 0
        Dim RowState As DataRowState

        Try
            If dtrT Is Nothing Then Return True
            RowState = dtrT.RowState

            If dtrT.Table.Columns.Contains("backcolor_xx_esist") = False Then
                dtrT.Table.Columns.Add("backcolor_xx_esist", GetType(Integer))
                dtrT.Table.Columns.Add("backcolor_xx_dispon", GetType(Integer))
                dtrT.Table.Columns.Add("backcolor_xx_disponnet", GetType(Integer))
            End If
            dtrT.Item("backcolor_xx_esist") = -1
            dtrT.Item("backcolor_xx_dispon") = -1
            dtrT.Item("backcolor_xx_disponnet") = -1

            'backcolor_xx_esist
            If NTSCStr(dtrT.Item("xx_esist")) <> "" Then
                If NTSCDec(dtrT.Item("xx_esist")) < 0 Then
                    dtrT.Item("backcolor_xx_esist") = Color.FromArgb(255, 80, 90).ToArgb
                ElseIf NTSCDec(dtrT.Item("xx_scomin")) <> 0 Then
                    If NTSCDec(dtrT.Item("xx_esist")) < NTSCDec(dtrT.Item("xx_scomin")) Then
                        dtrT.Item("backcolor_xx_esist") = Color.FromArgb(255, 187, 53).ToArgb
                    End If
                End If
            End If
            'backcolor_xx_dispon
            If NTSCDec(dtrT.Item("xx_dispon")) < 0 Then
                dtrT.Item("backcolor_xx_dispon") = Color.FromArgb(255, 80, 90).ToArgb
            End If
            'backcolor_xx_disponnet
            If NTSCDec(dtrT.Item("xx_disponnet")) < 0 Then
                dtrT.Item("backcolor_xx_disponnet") = Color.FromArgb(255, 80, 90).ToArgb
            End If

            ' A row that was unchanged before the colours were written is accepted again, so
            ' colouring alone never marks it as modified.
            If RowState = DataRowState.Unchanged Then dtrT.AcceptChanges()

            Return True

        Catch ex As Exception
            Dim Stack As String = GestError(ex, Me, , oApp.InfoError, oApp.ErrorLogFile, True)
        End Try

    End Function

    'carica la griglia di Offerte passata come strWhere
    Public Overridable Function OffCaricaGriglia(ByVal strWhere As String, Optional ByVal bDaRecent As Boolean = False) As Boolean
        Dim i As Integer

        Try
            Me.VisualizzaOggetto(Me.pnOfferte)
            Me.Cursor = Cursors.WaitCursor

            ' The offer filter is stored and reloaded as given, with no warehouse prefix, unlike
            ' the article filter.
            If oCleKons.Apri("OFFERTE", Me.DittaCorrente, strWhere, dsOff) = False Then Return False

            Me.dcOff.DataSource = Me.dsOff.Tables("MOVOFF")

            Me.dsOff.AcceptChanges()
            Me.dcOff.ResetBindings(False)
            Me.dcOff.MoveFirst()
            Me.grOff.DataSource = Me.dcOff

            ' The history follows the same trim, cap of 20 and index rule as the article history.
            If bDaRecent = False And Me.dsOff.Tables("MOVOFF").Rows.Count > 0 Then
                'aggiunge alle strutture di recent
                If arOff.Count > 0 Then
                    For i = Me.nOffQueryCorrente + 1 To Me.arOff.Count - 1
                        Me.arOff.RemoveAt(Me.arOff.Count - 1)
                    Next i
                End If
                If arOff.Count > 19 Then Me.arOff.RemoveAt(0)
                arOff.Add(strWhere)
                nOffQueryCorrente = arOff.Count - 1
            End If

            Call OffBloccasbloccaPrecSucc()

            Return True

        Catch ex As Exception
            Dim Stack As String = GestError(ex, Me, , oApp.InfoError, oApp.ErrorLogFile, True)
        Finally
            Me.Cursor = Cursors.Default
        End Try

    End Function

    ''' <summary>
    ''' This uses the same enabling and "position/total" rules as the other two lists, applied to
    ''' arOff and nOffQueryCorrente.
    ''' </summary>
    Public Overridable Function OffBloccasbloccaPrecSucc() As Boolean

        Try

            Me.cmdOffPrec.Enabled = False
            Me.cmdOffSucc.Enabled = False
            Me.cmdOffFiltroCorr.Enabled = False

            If Me.arOff.Count > 1 Then
                If Me.nOffQueryCorrente < Me.arOff.Count - 1 Then Me.GctlSetVisEnab(Me.cmdOffSucc, False)
                If Me.nOffQueryCorrente > 0 Then Me.GctlSetVisEnab(Me.cmdOffPrec, False)
            End If
            If Me.arOff.Count > 0 Then Me.GctlSetVisEnab(Me.cmdOffFiltroCorr, False)

            Me.lbOffPosiz.Text = NTSCStr(Me.nOffQueryCorrente + NTSCInt(IIf(arOff.Count > 0, 1, 0))) + "/" + NTSCStr(Me.arOff.Count)

            Return True

        Catch ex As Exception
            Dim Stack As String = GestError(ex, Me, , oApp.InfoError, oApp.ErrorLogFile, True)
        End Try

    End Function

End Class
