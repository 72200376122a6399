' Loads two grids on the form, due dates from the "SCADENZE" source and work items from the
' "LAVORAZIONI" source, through oCleKons.Apri, and tags each row with integer ARGB back-colour
' columns. A selection dialog supplies a filter string, the CaricaGriglia method for that grid
' loads and colours the rows, and BloccasbloccaPrecSucc then updates the navigation buttons and
' position label. Each grid keeps a history of up to 20 filters (arScad/nScadQueryCorrente and
' arLav/nLavQueryCorrente). New searches add to the history. Previous, next and checkbox reloads
' pass bDaRecent True, so they move the index without rewriting the history.
Imports SytaVan.CLN__STD
Imports SytaVan.CLS__STD
Imports SytaVan.CLN__APP
Imports SytaVan.CLS__CPMSK
Imports SytaVan.CLS__CPCOM
Imports System.Reflection
Imports System.Data.SqlClient
Imports System.Drawing

Partial Public Class FRMDKKONS
    Inherits SytaVan.FRM__CHIL

    'Scadenze

    'Lavorazioni

#Region " Scadenze "

    ''' <summary>
    ''' Carica la griglia coi dati
    ''' </summary>
    ''' <returns>True/False</returns>
    ''' <remarks></remarks>
    Public Overridable Function ScadCaricaGriglia(ByVal strWhere As String, ByVal bDaRecent As Boolean, ByVal bRiapriRB As Boolean) As Boolean
        ' The arguments are packed into an ArrayList so CheckInvokeCustomFunction can hand them to
        ' a custom class. When that class handles the call, its return value is used and none of
        ' the code below runs.
        Dim args() As Object = New Object() {strWhere, bDaRecent, bRiapriRB}
        Dim args_byref As ArrayList = New ArrayList(args)
        Dim ret_value As Object = Nothing
        Try
            If CLN__STD.CheckInvokeCustomFunction(Me.CustomClass, Me, MethodBase.GetCurrentMethod(), args_byref, ret_value) Then
                Return CType(ret_value, Boolean)
            End If
            Dim dtrT As DataRow
            VisualizzaOggetto(Me.pnScadenze)
            ' The test is a literal substring match, so a filter that spells the settled condition
            ' with other spacing or quoting still triggers the warning.
            If strWhere.IndexOf("sc_flsaldato='N'") = -1 And bRiapriRB Then
                oApp.MsgBoxInfo(oApp.Tr(Me, 129449155390136719, "ATTENZIONE: visualizzando ANCHE le RB emesse non scadute insieme a scadenze SALDATE saldate è possibile che alcune scadenze vengano visualizzate più volte"))
            End If
            Me.Cursor = Cursors.WaitCursor
            ' The RB flag travels as a prefix on the filter string, for example bRiapriRB True
            ' with strWhere "x" gives "S§x". If the load fails the function returns False, and
            ' Finally still restores the cursor.
            If Not oCleKons.Apri("SCADENZE", DittaCorrente, IIf(bRiapriRB, "S§", "N§").ToString & strWhere, dsScad) Then Return False
            Me.dcScad.DataSource = Me.dsScad.Tables("SCADEN")
            For Each dtrT In Me.dsScad.Tables("SCADEN").Rows
                Me.AssegnaColoriGrigliaScad(dtrT)
            Next
            ' Colouring writes to every row, and some rows may also gain new columns.
            ' AcceptChanges is called after the loop so the dataset does not show those writes as
            ' pending edits.
            Me.dsScad.AcceptChanges()
            Me.dcScad.ResetBindings(False)
            Me.dcScad.MoveFirst()
            Me.grScad.DataSource = Me.dcScad
            ' Only new searches change the history. An empty result is recorded only when the
            ' history is empty, so a first search is always kept.
            If Not bDaRecent And (Me.dsScad.Tables("SCADEN").Rows.Count > 0 Or Me.arScad.Count = 0) Then
                If Me.arScad.Count > 0 Then
                    ' Drops every entry after the current one before the new filter is appended.
                    ' For example, with 5 entries and current index 1, the loop runs for i = 2 to
                    ' 4 and removes indices 4, 3 and 2, and the new filter lands at index 2.
                    For i As Integer = Me.nScadQueryCorrente + 1 To Me.arScad.Count - 1
                        Me.arScad.RemoveAt(Me.arScad.Count - 1)
                    Next
                End If
                ' With 20 entries already stored, the oldest is dropped first, so the list never
                ' exceeds 20.
                If Me.arScad.Count > 19 Then Me.arScad.RemoveAt(0)
                Me.arScad.Add(strWhere)
                Me.nScadQueryCorrente = Me.arScad.Count - 1
            End If
            Me.ScadBloccasbloccaPrecSucc()
            Return True
        Catch Err As Exception
            ' After an error has been logged, the function ends without a Return and so yields
            ' False.
            Dim strErrorMsg As String = GestError(Err, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Function

    Public Overridable Function ScadBloccasbloccaPrecSucc() As Boolean
        Try
            ' All three buttons are disabled first. Each one is then passed to GctlSetVisEnab only
            ' where its move applies: Succ when a later entry exists, Prec when an earlier one
            ' exists, and FiltroCorr when any history exists.
            Me.cmdScadPrec.Enabled = False : Me.cmdScadSucc.Enabled = False : Me.cmdScadFiltroCorr.Enabled = False
            If Me.arScad.Count > 1 Then
                If Me.nScadQueryCorrente < Me.arScad.Count - 1 Then GctlSetVisEnab(Me.cmdScadSucc, False)
                If Me.nScadQueryCorrente > 0 Then GctlSetVisEnab(Me.cmdScadPrec, False)
            End If
            If Me.arScad.Count > 0 Then GctlSetVisEnab(Me.cmdScadFiltroCorr, False)
            ' Shows the one-based position over the total, for example index 2 of 5 gives "3/5".
            ' With an empty history nothing is added to the index, and the total is 0.
            Me.lbScadPosiz.Text = NTSCStr(Me.nScadQueryCorrente + NTSCInt(IIf(Me.arScad.Count > 0, 1, 0))) & "/" & NTSCStr(Me.arScad.Count)
            Return True
        Catch Err As Exception
            Dim strErrorMsg As String = GestError(Err, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Function

    Public Overridable Sub cmdScadSelez_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdScadSelez.Click
        Dim frmT As FRMDKSESC = Nothing
        Dim cldP As CLE__CLDP = Nothing
        Try
            ' The modal dialog receives a fresh CLE__CLDP. An empty strParam after the dialog
            ' closes ends the handler without reloading.
            frmT = CType(Me.NTSNewFormModal("FRMDKSESC"), FRMDKSESC)
            cldP = New CLE__CLDP
            frmT.Init(oMenu, cldP, Me.DittaCorrente, Nothing)
            frmT.ShowDialog()
            If cldP.strParam = "" Then Exit Sub
            Me.ScadCaricaGriglia(cldP.strParam, False, ckRbEmesseNoScad.Checked)
        Catch Err As Exception
            Dim strErrorMsg As String = GestError(Err, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        Finally
            ' The dialog is disposed here even when the handler left through Exit Sub.
            If Not frmT Is Nothing Then frmT.Dispose()
            frmT = Nothing
        End Try
    End Sub

    Public Overridable Sub cmdScadPrec_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdScadPrec.Click
        Try
            ' The index is clamped at 0 and then the entry it points to is reloaded. bDaRecent
            ' True keeps the history unchanged.
            If Me.nScadQueryCorrente > 0 Then Me.nScadQueryCorrente = Me.nScadQueryCorrente - 1
            Me.ScadCaricaGriglia(Me.arScad(Me.nScadQueryCorrente).ToString, True, ckRbEmesseNoScad.Checked)
        Catch Err As Exception
            Dim strErrorMsg As String = GestError(Err, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    Public Overridable Sub cmdScadSucc_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdScadSucc.Click
        Try
            ' The index is clamped at the last entry, so clicking at the end simply reloads the
            ' current filter.
            If Me.nScadQueryCorrente < Me.arScad.Count - 1 Then Me.nScadQueryCorrente = Me.nScadQueryCorrente + 1
            Me.ScadCaricaGriglia(Me.arScad(Me.nScadQueryCorrente).ToString, True, ckRbEmesseNoScad.Checked)
        Catch Err As Exception
            Dim strErrorMsg As String = GestError(Err, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    Public Overridable Sub ckRbEmesseNoScad_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ckRbEmesseNoScad.CheckedChanged
        Try
            ' Re-runs the current filter with the new RB setting. Nothing happens when no search
            ' has been made yet.
            If Me.arScad.Count = 0 Then Exit Sub
            Me.ScadCaricaGriglia(Me.arScad(Me.nScadQueryCorrente).ToString, True, ckRbEmesseNoScad.Checked)
        Catch Err As Exception
            Dim strErrorMsg As String = GestError(Err, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    Public Overridable Sub cmdScadFiltroCorr_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdScadFiltroCorr.Click
        Try
            ' The section name tells VisFiltro which grid's current filter to show.
            Me.VisFiltro("Scadenze")
        Catch Err As Exception
            Dim strErrorMsg As String = GestError(Err, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    Public Overridable Sub grvScad_CustomDrawCell(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.RowCellCustomDrawEventArgs) Handles grvScad.CustomDrawCell
        Try

        Catch Err As Exception
            Dim strErrorMsg As String = GestError(Err, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    ''' <summary>
    ''' Adds the seven back-colour columns to the SCADEN table on the first row that lacks them, and
    ''' resets each of them to -1 for every row. It then sets colours from the amount side, the due
    ''' date, the payment type and the unpaid flag. The row state is read first so that a row that
    ''' was Unchanged can be accepted again at the end.
    ''' </summary>
    Public Overridable Function AssegnaColoriGrigliaScad(ByRef dtrT As DataRow) As Boolean
        Dim decPar As Decimal = 0
        Dim decPr_2 As Decimal = 0
        Dim rgsRowState As DataRowState
        Try
            If (dtrT Is Nothing) Then Return True
            rgsRowState = dtrT.RowState
            If Me.dsScad.Tables("SCADEN").Columns.Contains("backcolor_sc_importo") = False Then
                Me.dsScad.Tables("SCADEN").Columns.Add("backcolor_sc_importo", GetType(Integer))
                Me.dsScad.Tables("SCADEN").Columns.Add("backcolor_sc_importoda", GetType(Integer))
                Me.dsScad.Tables("SCADEN").Columns.Add("backcolor_sc_impvalda", GetType(Integer))
                Me.dsScad.Tables("SCADEN").Columns.Add("backcolor_sc_datsca", GetType(Integer))
                Me.dsScad.Tables("SCADEN").Columns.Add("backcolor_xx_codpaga", GetType(Integer))
                Me.dsScad.Tables("SCADEN").Columns.Add("backcolor_sc_insolu", GetType(Integer))
                Me.dsScad.Tables("SCADEN").Columns.Add("backcolor_sc_numratarif", GetType(Integer))
            End If
            dtrT.Item("backcolor_sc_importo") = -1
            dtrT.Item("backcolor_sc_importoda") = -1
            dtrT.Item("backcolor_sc_impvalda") = -1
            dtrT.Item("backcolor_sc_datsca") = -1
            dtrT.Item("backcolor_xx_codpaga") = -1
            dtrT.Item("backcolor_sc_insolu") = -1
            dtrT.Item("backcolor_sc_numratarif") = -1
            ' Rows without a sc_darave value keep -1 in every colour column.
            If NTSCStr(dtrT.Item("sc_darave")) = "" Then Return True

            'IMPORTO
            If (NTSCStr(dtrT.Item("sc_darave")) = "A" And NTSCDec(dtrT.Item("sc_importoda")) > 0) Or (NTSCStr(dtrT.Item("sc_darave")) = "D" And NTSCDec(dtrT.Item("sc_importoda")) < 0) Then
                ' Coral is used when the sign of sc_importoda disagrees with the side: "A" with a
                ' positive amount, or "D" with a negative one. For example "D" with -100 is coral,
                ' "D" with 100 is green, and an amount of zero is always green.
                dtrT.Item("backcolor_sc_importo") = Color.LightCoral.ToArgb
                dtrT.Item("backcolor_sc_importoda") = Color.LightCoral.ToArgb
                dtrT.Item("backcolor_sc_impvalda") = Color.LightCoral.ToArgb
            Else
                dtrT.Item("backcolor_sc_importo") = Color.MediumSeaGreen.ToArgb
                dtrT.Item("backcolor_sc_importoda") = Color.MediumSeaGreen.ToArgb
                dtrT.Item("backcolor_sc_impvalda") = Color.MediumSeaGreen.ToArgb
            End If
            'DATA SCADENZA
            If NTSCStr(dtrT.Item("sc_flsaldato")) = "N" Then
                ' Only unsettled rows get a due-date colour, and both sides are taken as dates
                ' without time. A past date is coral, and a date no more than 7 days ahead, today
                ' included, is orange. For example, with today as the 10th, a due date on the 15th
                ' is orange (15 − 7 = 8 ≤ 10), and one on the 20th gets no colour.
                If NTSCDate(dtrT.Item("sc_datsca")) < NTSCDate(DateTime.Now.ToShortDateString()) Then
                    dtrT.Item("backcolor_sc_datsca") = Color.LightCoral.ToArgb
                ElseIf (NTSCDate(dtrT.Item("sc_datsca")).AddDays(-7) <= NTSCDate(DateTime.Now.ToShortDateString())) Then
                    dtrT.Item("backcolor_sc_datsca") = Color.Orange.ToArgb
                End If
            End If
            'TIPOLOGIA PAGAMENTO
            Select Case NTSCInt(dtrT.Item("sc_tippaga"))
                ' Payment types 1 to 5 each get their own colour. Any other value leaves -1.
                Case 1
                    dtrT.Item("backcolor_xx_codpaga") = Color.MediumTurquoise.ToArgb
                Case 2
                    dtrT.Item("backcolor_xx_codpaga") = Color.MediumAquamarine.ToArgb
                Case 3
                    dtrT.Item("backcolor_xx_codpaga") = Color.Thistle.ToArgb
                Case 4
                    dtrT.Item("backcolor_xx_codpaga") = Color.Tan.ToArgb
                Case 5
                    dtrT.Item("backcolor_xx_codpaga") = Color.RosyBrown.ToArgb
            End Select
            'INSOLUTO
            If NTSCStr(dtrT.Item("sc_insolu")) <> "N" Then
                ' Any value other than "N", including an empty one, marks both the unpaid column
                ' and the instalment column orange.
                dtrT.Item("backcolor_sc_insolu") = Color.Orange.ToArgb
                dtrT.Item("backcolor_sc_numratarif") = Color.Orange.ToArgb
            End If
            ' The colour writes leave the row Modified, so a row that was Unchanged before is
            ' accepted again to restore that state.
            If rgsRowState = DataRowState.Unchanged Then dtrT.AcceptChanges()
            Return True
        Catch Err As System.Exception
            Dim strErrorMsg As String = GestError(Err, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Function

#End Region

#Region " Lavorazioni "

    ''' <summary>
    ''' Carica la griglia coi dati
    ''' </summary>
    ''' <returns>True/False</returns>
    ''' <remarks></remarks>
    Public Overridable Function LavCaricaGriglia(ByVal strWhere As String, ByVal bDaRecent As Boolean) As Boolean
        ' Unlike the due-date load, there is no custom-class hook and no flag prefix here. The
        ' history also records only searches that return rows, so an empty first search is not
        ' kept.
        Try
            Dim dtrT As DataRow
            VisualizzaOggetto(Me.pnLavorazioni)
            Me.Cursor = Cursors.WaitCursor
            If Not oCleKons.Apri("LAVORAZIONI", DittaCorrente, strWhere, dsLav) Then Return False
            Me.dcLav.DataSource = Me.dsLav.Tables("LAVORAZ")
            For Each dtrT In Me.dsLav.Tables("LAVORAZ").Rows
                Me.AssegnaColoriGrigliaLavo(dtrT)
            Next
            Me.dsLav.AcceptChanges()
            Me.dcLav.ResetBindings(False)
            Me.dcLav.MoveFirst()
            Me.grLav.DataSource = Me.dcLav
            If Not bDaRecent And Me.dsLav.Tables("LAVORAZ").Rows.Count > 0 Then
                If Me.arLav.Count > 0 Then
                    ' Same truncation as for due dates: entries after the current index are
                    ' removed before the new filter is appended.
                    For i As Integer = Me.nLavQueryCorrente + 1 To Me.arLav.Count - 1
                        Me.arLav.RemoveAt(Me.arLav.Count - 1)
                    Next
                End If
                ' The history is capped at 20 entries, with the oldest one dropped first.
                If Me.arLav.Count > 19 Then Me.arLav.RemoveAt(0)
                Me.arLav.Add(strWhere)
                Me.nLavQueryCorrente = Me.arLav.Count - 1
            End If
            Me.LavBloccasbloccaPrecSucc()
            Return True
        Catch Err As Exception
            Dim strErrorMsg As String = GestError(Err, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Function

    Public Overridable Function LavBloccasbloccaPrecSucc() As Boolean
        Try
            ' Uses the same button and label rules as the due-date navigation, applied to arLav
            ' and nLavQueryCorrente.
            Me.cmdLavPrec.Enabled = False : Me.cmdLavSucc.Enabled = False : Me.cmdLavFiltroCorr.Enabled = False
            If Me.arLav.Count > 1 Then
                If Me.nLavQueryCorrente < Me.arLav.Count - 1 Then GctlSetVisEnab(Me.cmdLavSucc, False)
                If Me.nLavQueryCorrente > 0 Then GctlSetVisEnab(Me.cmdLavPrec, False)
            End If
            If Me.arLav.Count > 0 Then GctlSetVisEnab(Me.cmdLavFiltroCorr, False)
            Me.lbLavPosiz.Text = NTSCStr(Me.nLavQueryCorrente + NTSCInt(IIf(Me.arLav.Count > 0, 1, 0))) & "/" & NTSCStr(Me.arLav.Count)
            Return True
        Catch Err As Exception
            Dim strErrorMsg As String = GestError(Err, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Function

    Public Overridable Sub cmdLavSelez_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdLavSelez.Click
        Dim frmT As FRMDKSELA = Nothing
        Dim cldP As CLE__CLDP = Nothing
        Try
            ' The work-item selection dialog fills strParam in the same way. An empty value means
            ' the grid is not reloaded.
            frmT = CType(Me.NTSNewFormModal("FRMDKSELA"), FRMDKSELA)
            cldP = New CLE__CLDP
            frmT.Init(oMenu, cldP, Me.DittaCorrente, Nothing)
            frmT.ShowDialog()
            If cldP.strParam = "" Then Exit Sub
            Me.LavCaricaGriglia(cldP.strParam, False)
        Catch Err As Exception
            Dim strErrorMsg As String = GestError(Err, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        Finally
            If Not frmT Is Nothing Then frmT.Dispose()
            frmT = Nothing
        End Try
    End Sub

    Public Overridable Sub cmdLavPrec_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdLavPrec.Click
        Try
            If Me.nLavQueryCorrente > 0 Then Me.nLavQueryCorrente = Me.nLavQueryCorrente - 1
            ' Moves back one entry, never below 0, and reloads it without touching the history.
            Me.LavCaricaGriglia(Me.arLav(Me.nLavQueryCorrente).ToString, True)
        Catch Err As Exception
            Dim strErrorMsg As String = GestError(Err, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    Public Overridable Sub cmdLavSucc_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdLavSucc.Click
        Try
            ' Moves forward one entry, never past the last, and reloads it without touching the
            ' history.
            If Me.nLavQueryCorrente < Me.arLav.Count - 1 Then Me.nLavQueryCorrente = Me.nLavQueryCorrente + 1
            Me.LavCaricaGriglia(Me.arLav(Me.nLavQueryCorrente).ToString, True)
        Catch Err As Exception
            Dim strErrorMsg As String = GestError(Err, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    Public Overridable Sub cmdLavFiltroCorr_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdLavFiltroCorr.Click
        Try
            ' Shows the current filter of the work-item grid.
            Me.VisFiltro("Lavorazioni")
        Catch Err As Exception
            Dim strErrorMsg As String = GestError(Err, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    Public Overridable Sub grvLav_CustomDrawCell(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.RowCellCustomDrawEventArgs) Handles grvLav.CustomDrawCell
        Try

        Catch Err As Exception
            Dim strErrorMsg As String = GestError(Err, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    ''' <summary>
    ''' Adds a single colour column to the row's own table if it is missing, and resets it to -1.
    ''' Only rows whose at_flevas is "C" are coloured.
    ''' </summary>
    Public Overridable Function AssegnaColoriGrigliaLavo(ByRef dtrT As DataRow) As Boolean
        Dim decPar As Decimal = 0
        Dim decPr_2 As Decimal = 0
        Dim rgsRowState As DataRowState
        Try
            If (dtrT Is Nothing) Then Return True
            rgsRowState = dtrT.RowState
            If dtrT.Table.Columns.Contains("backcolor_at_datcons") = False Then dtrT.Table.Columns.Add("backcolor_at_datcons", GetType(Integer))
            dtrT.Item("backcolor_at_datcons") = -1
            If NTSCStr(dtrT.Item("at_flevas")) = "C" Then
                ' A past delivery date is red, today is amber, and a date before today plus nDays
                ' is light green. For example, with nDays 5 and today the 10th, the 12th is green,
                ' and the 15th gets no colour because the test is strictly less than.
                If NTSCDate(dtrT.Item("at_datcons")) < NTSCDate(DateTime.Now.ToShortDateString()) Then
                    dtrT.Item("backcolor_at_datcons") = Color.FromArgb(255, 80, 90).ToArgb
                ElseIf NTSCDate(dtrT.Item("at_datcons")) = NTSCDate(DateTime.Now.ToShortDateString()) Then
                    dtrT.Item("backcolor_at_datcons") = Color.FromArgb(255, 187, 53).ToArgb
                ElseIf NTSCDate(dtrT.Item("at_datcons")) < NTSCDate(DateTime.Now.AddDays(nDays).ToShortDateString()) Then
                    dtrT.Item("backcolor_at_datcons") = Color.LightGreen.ToArgb
                End If
            End If
            ' Restores the Unchanged state after the colour write, as in the due-date colouring.
            If rgsRowState = DataRowState.Unchanged Then dtrT.AcceptChanges()
            Return True
        Catch Err As System.Exception
            Dim strErrorMsg As String = GestError(Err, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Function

#End Region

End Class
