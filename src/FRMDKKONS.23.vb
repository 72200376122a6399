' Drives two grid panels on the form, warehouse movements and order proposals, each with a history
' of filter strings that previous/next buttons walk through, and prints deferred invoices. A
' selection dialog fills CLE__CLDP.strParam with a filter; the loader runs it and, when called
' with bDaRecent False, appends it to arMag or arProp and moves the shared index nMagQueryCorrente
' or nPropQueryCorrente to it. Previous/next handlers only shift that index and reload with
' bDaRecent True, so the history is left as is. Edited movement rows are saved through
' oCleKons.ModificaRigaVeboll, and StampaFatturazione builds a selection formula per currency/VAT
' group and runs one report per group.
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.Utils

Partial Public Class FRMDKKONS
    Inherits FRM__CHIL
    '******* Magazzino


    '********* Proposte

    Public Overridable Function MagBloccasbloccaPrecSucc() As Boolean
        ' All three buttons are disabled first and handed to GctlSetVisEnab only when the history
        ' allows them: next needs a later entry, previous an earlier one, and the current-filter
        ' button any entry at all. If an exception is caught, the function returns the Boolean
        ' default False.
        Try
            cmdMagPrec.Enabled = False
            cmdMagSucc.Enabled = False
            cmdMagFiltroCorr.Enabled = False
            If arMag.Count > 1 Then
                If nMagQueryCorrente < arMag.Count - 1 Then
                    GctlSetVisEnab(cmdMagSucc, False)
                End If
                If nMagQueryCorrente > 0 Then
                    GctlSetVisEnab(cmdMagPrec, False)
                End If
            End If
            If arMag.Count > 0 Then
                GctlSetVisEnab(cmdMagFiltroCorr, False)
            End If

            ' Shows the 1-based position over the count, e.g. index 2 of 5 entries gives "3/5";
            ' with an empty history the added 1 is dropped and the label reads "0/0".
            lbMagPosiz.Text = NTSCStr(nMagQueryCorrente + NTSCInt(IIf(arMag.Count > 0, 1, 0))) & "/" & NTSCStr(arMag.Count)

            Return True
        Catch ex As Exception
            Dim strErr As String = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Function

    Public Overridable Sub cmdMagSelez_Click(sender As Object, e As EventArgs) Handles cmdMagSelez.Click
        Dim oFrmR As FRMDKSEDO = Nothing
        Dim oClP As CLE__CLDP = Nothing
        Try
            '---Filtro magazzino
            oFrmR = NTSNewFormModal("FRMDKSEDO")
            oClP = New CLE__CLDP
            oFrmR.Init(oMenu, oClP, DittaCorrente, Nothing)
            oFrmR.ShowDialog()
            ' An empty strParam after the modal dialog closes means no filter was chosen, so
            ' nothing is loaded and the history is untouched; the Finally block still disposes the
            ' dialog.
            If oClP.strParam = "" Then Exit Sub

            ' False makes the loader treat this as a new query to be recorded in arMag.
            MagCaricaGriglia(oClP.strParam, False)

        Catch ex As Exception
            Dim strErr As String = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        Finally
            If Not oFrmR Is Nothing Then oFrmR.Dispose()
            oFrmR = Nothing
        End Try
    End Sub

    Public Overridable Sub cmdMagPrec_Click(sender As Object, e As EventArgs) Handles cmdMagPrec.Click
        Try
            ' The index is not lowered below 0; the entry at the resulting index is reloaded with
            ' True so it is not added to the history again.
            If nMagQueryCorrente > 0 Then
                nMagQueryCorrente -= 1
            End If

            MagCaricaGriglia(arMag.Item(nMagQueryCorrente).ToString, True)

        Catch ex As Exception
            Dim strErr As String = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    Public Overridable Sub cmdMagSucc_Click(sender As Object, e As EventArgs) Handles cmdMagSucc.Click
        Try
            ' The index is not raised past the last entry.
            If nMagQueryCorrente < arMag.Count - 1 Then
                nMagQueryCorrente += 1
            End If

            MagCaricaGriglia(arMag.Item(nMagQueryCorrente).ToString, True)

        Catch ex As Exception
            Dim strErr As String = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    Public Overridable Sub cmdMagFiltroCorr_Click(sender As Object, e As EventArgs) Handles cmdMagFiltroCorr.Click
        Try
            VisFiltro("Magaz")

        Catch ex As Exception
            Dim strErr As String = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub


    ''' <summary>
    ''' Runs before the grid commits a row edit and either saves it to the document or discards it.
    ''' </summary>
    Public Overridable Sub grvMag_NTSBeforeRowUpdate(sender As Object, e As RowAllowEventArgs) Handles grvMag.NTSBeforeRowUpdate
        Try
            ' Edits are processed only while the edit toggle is checked, and rows with no actual
            ' change are skipped.
            If tlbMagAbilitaModificheDoc.Checked = False Then Exit Sub
            If grvMag.NTSGetCurrentDataRow Is Nothing Then Exit Sub
            If grvMag.NTSGetCurrentDataRow.RowState = DataRowState.Unchanged Then Exit Sub
            'Impedisco di cambiare il prezzo se il documento è in Valuta diversa da 0 o se 
            'è con scorporo dell'IVA=S
            If NTSCStr(grvMag.NTSGetCurrentDataRow.Item("tm_scorpo")) = "S" Or NTSCInt(grvMag.NTSGetCurrentDataRow.Item("tm_valuta")) <> 0 Then
                ' The current price is compared with the Original row version; in VAT-included or
                ' non-zero-currency documents any difference is refused and RejectChanges restores
                ' the values from before the edit.
                If NTSCDec(grvMag.NTSGetCurrentDataRow.Item("mm_prezzo")) <> NTSCDec(grvMag.NTSGetCurrentDataRow.Item("mm_prezzo", DataRowVersion.Original)) Then
                    oApp.MsgBoxErr(oApp.Tr(Me, 129684400222844350, "Nei documenti IVA compresa e/o in valuta diversa da 0 il prezzo non può essere modificato"))
                    grvMag.NTSGetCurrentDataRow.RejectChanges()
                    Exit Sub
                End If
            End If

            ' For these document types the message is shown and the method exits without sending
            ' the row to oCleKons.
            If NTSCStr(grvMag.NTSGetCurrentDataRow.Item("tm_tipork")) = "U" Or NTSCStr(grvMag.NTSGetCurrentDataRow.Item("tm_tipork")) = "D" Or NTSCStr(grvMag.NTSGetCurrentDataRow.Item("tm_tipork")) = "K" Or NTSCStr(grvMag.NTSGetCurrentDataRow.Item("tm_tipork")) = "(" Or NTSCStr(grvMag.NTSGetCurrentDataRow.Item("tm_tipork")) = "£" Or NTSCStr(grvMag.NTSGetCurrentDataRow.Item("tm_tipork")) = "I" Or NTSCStr(grvMag.NTSGetCurrentDataRow.Item("tm_tipork")) = "P" Then
                oApp.MsgBoxErr(oApp.Tr(Me, 129684401280622214, "Non è possibile modificare dati in documenti di tipo 'Scarico a produzione' e documenti differiti"))
                Exit Sub
            End If

            Me.Cursor = Cursors.WaitCursor
            If oCleKons.ModificaRigaVeboll(grvMag.NTSGetCurrentDataRow) = False Then
                grvMag.NTSGetCurrentDataRow.RejectChanges()
            Else
                grvMag.NTSGetCurrentDataRow.AcceptChanges()
            End If

        Catch ex As Exception
            Dim strErr As String = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        Finally
            ' In Finally so the wait cursor is cleared on every exit path, including the early
            ' Exit Sub statements.
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    Public Overridable Sub grvMag_Enter(sender As Object, e As EventArgs) Handles grMag.Enter
        Try
            ' Passing Nothing is harmless because that handler reads grvMag.FocusedColumn rather
            ' than its event arguments.
            grvMag_NTSFocusedColumnChanged(sender, Nothing)

        Catch ex As Exception
            Dim strErr As String = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub


    Public Overridable Sub grvMag_NTSFocusedColumnChanged(sender As Object, e As FocusedColumnChangedEventArgs) Handles grvMag.NTSFocusedColumnChanged
        Try
            ' With editing off, the grid stays enabled only while the selection column xx_sel has
            ' focus, so only the selection can be changed.
            If tlbMagAbilitaModificheDoc.Checked Then
                grvMag.Enabled = True
            Else
                If grvMag.FocusedColumn Is Nothing Then
                    grvMag.Enabled = False
                Else
                    grvMag.Enabled = grvMag.FocusedColumn.Name = "xx_sel"
                End If
            End If


        Catch ex As Exception
            Dim strErr As String = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    Public Overridable Sub StampaFatturazione(ByVal nDestin As Integer, ByVal dttDocu As DataTable)
        Dim i As Integer
        Dim Formule As Object = Nothing
        Dim ris As Integer = 0
        Dim strWhereDocu As String = ""
        Dim vcampi_sele() As DataRow = Nothing
        Dim nn As Integer = 0
        Dim strWhere As String = ""
        Dim nmaxDocu As Integer = 0
        Dim dest As Integer = 0
        Dim strNomeReport As String = ""
        Dim bUsaKeymag As Boolean = False
        Try

            ' A non-zero UsaKeymag option in the BSVEFADI settings adds a keymag/movmag warehouse
            ' match to every selection formula.
            bUsaKeymag = (Val(oMenu.GetSettingBus("BSVEFADI", "OPZIONI", ".", "UsaKeymag", "0", " ", "0")) <> 0)

            'Suddivido gli elementi raggruppandoli nelle varie stampe.
            For nn = 0 To 2
                ' Three passes split the documents: 0 is no currency and no VAT scorporo, 1 is
                ' foreign currency without scorporo, 2 is VAT-included with currency 0. Rows with
                ' currency above 0 and scorporo S match none of them.
                If nn = 0 Then
                    strWhere = "tm_valuta = 0 AND tm_scorpo = 'N'"
                End If
                If nn = 1 Then
                    strWhere = "tm_valuta > 0 AND tm_scorpo = 'N'"
                End If
                If nn = 2 Then
                    strWhere = "tm_valuta = 0 AND tm_scorpo = 'S'"
                End If
                ' DataTable.Select applies the pass filter to the in-memory rows; a pass with no
                ' rows produces no report.
                vcampi_sele = dttDocu.Select(strWhere)
                If vcampi_sele.Length > 0 Then
                    ' Report selection formula in {table.field} syntax, limited to the current
                    ' company and excluding movements whose mm_stasino is N or B.
                    strWhereDocu = "{testmag.codditt} = " & CStrSQL(DittaCorrente) & " AND {MOVMAG.mm_stasino} <> 'N' AND {movmag.mm_stasino} <> 'B' "
                    If bUsaKeymag = True Then
                        strWhereDocu = strWhereDocu & " AND {keymag.km_magaz} = {movmag.mm_magaz}"
                    End If
                    If nn = 0 Then
                        strWhereDocu = strWhereDocu & " AND {testmag.tm_scorpo} = 'N' AND {testmag.tm_valuta} = 0"
                    End If
                    If nn = 1 Then
                        strWhereDocu = strWhereDocu & " AND {testmag.tm_scorpo} = 'N' AND {testmag.tm_valuta} > 0"
                    End If
                    If nn = 2 Then
                        strWhereDocu = strWhereDocu & " AND {testmag.tm_scorpo} = 'S' AND {testmag.tm_valuta} = 0"
                    End If
                    strWhereDocu = strWhereDocu & " AND ("
                    ' Each selected document adds a key clause joined by OR, e.g. two rows give "(
                    ' (tipork... numdoc...) OR (tipork... numdoc...) )".
                    For i = 0 To vcampi_sele.Length - 1
                        If i > 0 Then
                            strWhereDocu = strWhereDocu & " OR "
                        End If
                        strWhereDocu = strWhereDocu & "({testmag.tm_tipork} = " & CStrSQL(vcampi_sele(i)("tm_tipork")) & " AND {testmag.tm_anno} = " & NTSCInt(vcampi_sele(i)("tm_anno")) & " AND {testmag.tm_serie} = " & CStrSQL(vcampi_sele(i)("tm_serie")) & " AND {testmag.tm_numdoc} = " & NTSCInt(vcampi_sele(i)("tm_numdoc")) & ")"
                    Next
                    strWhereDocu = strWhereDocu & ")"

                    'Lancio la stampa.
                    Select Case dttDocu.Rows(0)("tm_tipork").ToString
                        ' The report file is chosen from the first row's tm_tipork only, so all
                        ' rows of dttDocu are taken as one document type; for other types
                        ' strNomeReport keeps its earlier value.
                        Case "D", "K", "£", "("
                            'Fatture
                            Select Case nn
                                Case 0
                                    strNomeReport = "BSVEFATD.RPT"
                                Case 1
                                    strNomeReport = "BSVEFADV.RPT"
                                Case 2
                                    strNomeReport = "BSVEFADC.RPT"
                            End Select

                        Case "P"
                            'Fatture proforma.
                            Select Case nn
                                Case 0
                                    strNomeReport = "BSVEFRFD.RPT"
                                Case 1
                                    strNomeReport = "BSVEFRDV.RPT"
                                Case 2
                                    strNomeReport = "BSVEFRDC.RPT"
                            End Select

                    End Select

                    ' Each pass opens its own report section, Reports1, Reports3 or Reports2, with
                    ' the file chosen above.
                    If nn = 0 Then
                        Formule = oMenu.ReportPEInit(oApp.Ditta, Me, "BSVEFADI", "Reports1", dttDocu.Rows(0)("tm_tipork").ToString, 0, nDestin, strNomeReport, False, "Stampa fatture differite", False)
                    End If
                    If nn = 1 Then
                        Formule = oMenu.ReportPEInit(oApp.Ditta, Me, "BSVEFADI", "Reports3", dttDocu.Rows(0)("tm_tipork").ToString, 0, nDestin, strNomeReport, False, "Stampa fatture differite", False)
                    End If
                    If nn = 2 Then
                        Formule = oMenu.ReportPEInit(oApp.Ditta, Me, "BSVEFADI", "Reports2", dttDocu.Rows(0)("tm_tipork").ToString, 0, nDestin, strNomeReport, False, "Stampa fatture differite", False)
                    End If

                    ' A Nothing result ends the whole method, so later passes are not printed
                    ' either.
                    If Formule Is Nothing Then Exit Sub


                    ' Formule is read as a 2-D array from column 1 up to its upper bound: row 0
                    ' holds the report handle, row 2 the text passed to CrpeResolveFormula with
                    ' the document filter. For each report, NOTEFATTURA is cleared before the
                    ' report is run.
                    For i = 1 To UBound(Formule, 2)
                        ris = oMenu.PESetFormula(NTSCInt(Formule(0, i)), "NOTEFATTURA", ConvStrRpt(""))
                        ris = oMenu.PESetSelectionFormula(NTSCInt(Formule(0, i)), CrpeResolveFormula(Me, Formule(2, i), strWhereDocu))
                        ris = oMenu.ReportPEVai(NTSCInt(Formule(0, i)))
                    Next
                End If
            Next

        Catch ex As Exception
            Dim strErr As String = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    ''' <summary>
    ''' Loads proposals into dsProp through oCleKons.Apri, binds the ORDLIST table to the grid and
    ''' records the filter in the proposal history.
    ''' </summary>
    Public Overridable Function PropCaricaGriglia(ByVal strWhere As String, ByVal bDaRecent As Boolean) As Boolean
        Try
            VisualizzaOggetto(pnProposte)

            Me.Cursor = Cursors.WaitCursor

            ' A failed load returns False with the grid unchanged; the Finally block still
            ' restores the cursor.
            If oCleKons.Apri("PROPOSTE", DittaCorrente, strWhere, dsProp) = False Then Return False
            dcProp.DataSource = dsProp.Tables("ORDLIST")
            ' Marks the freshly loaded rows as Unchanged so they are not treated as pending edits.
            dsProp.AcceptChanges()
            dcProp.ResetBindings(False)
            dcProp.MoveFirst()
            grProp.DataSource = dcProp


            '***************** Recent

            'Aggiungo a Recent

            If bDaRecent = False And dsProp.Tables("ORDLIST").Rows.Count > 0 Then
                '***** Rimuovo da recent i successivi
                If arProp.Count > 0 Then
                    ' Drops every entry after the current one before adding a new query. The loop
                    ' counts the later entries but always removes the last item, e.g. count 5 and
                    ' index 1 run three times and leave 2 entries.
                    For i As Integer = nPropQueryCorrente + 1 To arProp.Count - 1
                        arProp.RemoveAt(arProp.Count - 1)
                    Next
                End If

                '***** Rimuovo dall'inizio cosi', mantengo al max 20 ricerche
                If arProp.Count > 19 Then
                    ' At 20 entries the oldest is removed before adding, so the history never
                    ' grows beyond 20.
                    arProp.RemoveAt(0)
                End If

                '***** Aggiungo
                arProp.Add(strWhere)
                ' The new query becomes current. This runs only for fresh searches that returned
                ' rows, so empty results and history navigation never change arProp.
                nPropQueryCorrente = arProp.Count - 1
            End If

            Call PropBloccasbloccaPrecSucc()

            Return True

        Catch ex As Exception
            Dim strErr As String = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        Finally
            Me.Cursor = Cursors.Default
        End Try

    End Function
    ''' <summary>
    ''' Same rules as the movement history: buttons start disabled and are handed to GctlSetVisEnab
    ''' only when an earlier entry, a later entry or any entry exists, and the label shows
    ''' position/count, e.g. "0/0" when empty.
    ''' </summary>
    Public Overridable Function PropBloccasbloccaPrecSucc() As Boolean
        Try
            cmdPropPrec.Enabled = False
            cmdPropSucc.Enabled = False
            cmdPropFiltroCorr.Enabled = False
            If arProp.Count > 1 Then
                If nPropQueryCorrente < arProp.Count - 1 Then
                    GctlSetVisEnab(cmdPropSucc, False)
                End If
                If nPropQueryCorrente > 0 Then
                    GctlSetVisEnab(cmdPropPrec, False)
                End If
            End If
            If arProp.Count > 0 Then
                GctlSetVisEnab(cmdPropFiltroCorr, False)
            End If

            lbPropPosiz.Text = NTSCStr(nPropQueryCorrente + NTSCInt(IIf(arProp.Count > 0, 1, 0))) & "/" & NTSCStr(arProp.Count)

            Return True
        Catch ex As Exception
            Dim strErr As String = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Function

    Public Overridable Sub cmdPropSelez_Click(sender As Object, e As EventArgs) Handles cmdPropSelez.Click
        Dim oFrmR As FRMDKSEOR = Nothing
        Dim oClP As CLE__CLDP = Nothing
        Try
            '---Filtro proposte
            oFrmR = NTSNewFormModal("FRMDKSEOR")
            oClP = New CLE__CLDP
            oFrmR.Init(oMenu, oClP, DittaCorrente, Nothing)
            ' Set after Init and before ShowDialog, because the modal call only returns once the
            ' dialog is closed.
            oFrmR.bPropOrdini = True
            oFrmR.ShowDialog()
            ' An empty strParam leaves the proposal grid and history unchanged.
            If oClP.strParam = "" Then Exit Sub


            PropCaricaGriglia(oClP.strParam, False)

        Catch ex As Exception
            Dim strErr As String = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        Finally
            If Not oFrmR Is Nothing Then oFrmR.Dispose()
            oFrmR = Nothing
        End Try
    End Sub

    Public Overridable Sub cmdPropPrec_Click(sender As Object, e As EventArgs) Handles cmdPropPrec.Click
        Try
            ' The index is not lowered below 0; reloading with True keeps arProp unchanged.
            If nPropQueryCorrente > 0 Then
                nPropQueryCorrente -= 1
            End If

            PropCaricaGriglia(arProp.Item(nPropQueryCorrente).ToString, True)

        Catch ex As Exception
            Dim strErr As String = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    Public Overridable Sub cmdPropSucc_Click(sender As Object, e As EventArgs) Handles cmdPropSucc.Click
        Try
            ' The index is not raised past the last history entry.
            If nPropQueryCorrente < arProp.Count - 1 Then
                nPropQueryCorrente += 1
            End If

            PropCaricaGriglia(arProp.Item(nPropQueryCorrente).ToString, True)

        Catch ex As Exception
            Dim strErr As String = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    Public Overridable Sub cmdPropFiltroCorr_Click(sender As Object, e As EventArgs) Handles cmdPropFiltroCorr.Click
        Try
            VisFiltro("Proposte")

        Catch ex As Exception
            Dim strErr As String = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub


    Public Overridable Sub grvProp_NTSFocusedColumnChanged(sender As Object, e As FocusedColumnChangedEventArgs) Handles grvProp.NTSFocusedColumnChanged
        Try
            ' Unlike the movement grid there is no edit toggle, and the handler relies on its
            ' event arguments: a missing argument or focused column disables the grid, otherwise
            ' only xx_psel keeps it enabled.
            If e Is Nothing OrElse e.FocusedColumn Is Nothing Then
                grvProp.Enabled = False
            Else
                grvProp.Enabled = e.FocusedColumn.Name = "xx_psel"
            End If

        Catch ex As Exception
            Dim strErr As String = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    Public Overridable Function ScadCaricaGriglia(ByVal strWhere As String, ByVal bDaRecent As Boolean) As Boolean

        Try
            ' Delegates to the three-argument overload with True as the third argument; an
            ' exception is logged and the function returns the Boolean default False.
            Return ScadCaricaGriglia(strWhere, bDaRecent, True)

        Catch ex As Exception
            Dim strErr As String = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Function


End Class
