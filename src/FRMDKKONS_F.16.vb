' Loads rows into two grids, one from the "LISTINI" table and one from the "SCONTI" table, each
' through oCleKons.Apri with a filter string. Each grid keeps a history of up to 20 filters, which
' the previous and next buttons walk. A new filter comes from a selection dialog; when it returns
' rows, the history after the current position is trimmed and the filter is appended. History
' navigation reloads with bDaRecent True, so the list is left as is. After a successful load, the
' matching BloccasbloccaPrecSucc method resets the navigation buttons and position label from the
' shared list and index fields.
Imports SytaVan.CLN__STD
Imports SytaVan.CLN__STR
Imports SytaVan.CLE__APP
Imports SytaVan.FRM__BASE
Imports SytaVan.CLE__BAS
Imports SytaVan.CLE__ERR
Imports SytaVan.CLE__TR2
Imports SytaVan.CLE__CLDP
Imports SytaVan.CLE__MENU
Imports SytaVan.CLE__LANG
Imports SytaVan.CLN__SQL
Imports SytaVan.CLE__PARA
Imports System.Math
Imports System.Collections
Imports DevExpress.Utils

Partial Public Class FRMDKKONS_F
  Inherits FRM__CHIL

#Region "Dichiarazioni"

  'Gestione Listini

  'Gestione Sconti

#End Region

  'Gestione Listini

  Public Overridable Function ListCaricaGriglia(ByVal strWhere As String, ByVal bDaRecent As Boolean) As Boolean
    Try
      VisualizzaOggetto(pnListini)

      Me.Cursor = Cursors.WaitCursor
      ' When Apri fails, the function returns False and leaves the binding and history untouched;
      ' Finally still restores the cursor.
      If Not oCleKons.Apri("LISTINI", DittaCorrente, strWhere, dsList) Then Return False
      dcList.DataSource = dsList.Tables("LISTINI")
      ' AcceptChanges marks the freshly loaded rows as unchanged before the binding source is
      ' reset and moved to the first row.
      dsList.AcceptChanges()
      dcList.ResetBindings(False)
      dcList.MoveFirst()
      grList.DataSource = dcList
      ' Only a new filter that returns at least one row is recorded; an empty result or a reload
      ' from history leaves arList and nListQueryCorrente as they were.
      If Not bDaRecent And dsList.Tables("LISTINI").Rows.Count > 0 Then
        If arList.Count > 0 Then
          ' The For bounds are fixed when the loop starts, so it runs once per entry after the
          ' current one, and each pass drops the last item; with 5 entries and current 2 it
          ' removes two, leaving 3.
          For i As Integer = nListQueryCorrente + 1 To arList.Count - 1
            arList.RemoveAt(arList.Count - 1)
          Next
        End If
        ' Drops the oldest filter before appending, so the history never exceeds 20 entries; at 20
        ' it falls to 19 and the add brings it back to 20.
        If arList.Count > 19 Then arList.RemoveAt(0)
        arList.Add(strWhere)
        nListQueryCorrente = arList.Count - 1
      End If
      ListBloccasbloccaPrecSucc()

      Return True
    Catch ex As Exception
      GestError(ex, Me)
    Finally
      Me.Cursor = Cursors.Default
    End Try
  End Function

  Public Overridable Function ListBloccasbloccaPrecSucc() As Boolean
    Try

      ' All three buttons start disabled and are only passed to GctlSetVisEnab when their
      ' condition holds.
      cmdListPrec.Enabled = False
      cmdListSucc.Enabled = False
      cmdListFiltroCorr.Enabled = False

      ' Stepping needs at least two entries: next is offered while a later entry exists, previous
      ' while the index is above 0.
      If arList.Count > 1 Then

        If nListQueryCorrente < arList.Count - 1 Then
          GctlSetVisEnab(cmdListSucc, False)
        End If
        If nListQueryCorrente > 0 Then
          GctlSetVisEnab(cmdListPrec, False)
        End If

      End If

      If arList.Count > 0 Then
        GctlSetVisEnab(cmdListFiltroCorr, False)
      End If

      ' Shows a 1-based position over the count, so index 2 of 5 gives "3/5"; with an empty
      ' history the added offset is 0.
      lbListPosiz.Text = NTSCStr(nListQueryCorrente + NTSCInt(IIf(arList.Count > 0, 1, 0))) & "/" & _
                         NTSCStr(arList.Count)

      Return True

    Catch ex As Exception
           GestError(ex, Me)
    End Try
  End Function

  Public Overridable Sub cmdListSelez_Click(sender As Object, e As System.EventArgs) Handles cmdListSelez.Click
    Dim oNTSFormSeleziona As FRMDKSELI = Nothing
    Dim oCleParam As CLE__CLDP = Nothing

    Try

      ' Opens the selection dialog modally; it returns the chosen filter in oCleParam.strParam,
      ' and bSconti False selects the listini mode.
      oNTSFormSeleziona = NTSNewFormModal("FRMDKSELI")
      oCleParam = New CLE__CLDP

      oNTSFormSeleziona.Init(oMenu, oCleParam, DittaCorrente, Nothing)
      oNTSFormSeleziona.bSconti = False

      oNTSFormSeleziona.ShowDialog()

      ' An empty string means no filter was chosen, so the grid and history stay unchanged.
      If oCleParam.strParam = "" Then Exit Sub

      ListCaricaGriglia(oCleParam.strParam, False)

    Catch ex As Exception
      GestError(ex, Me)
    Finally
      ' The dialog is disposed on every path, including the early exit and errors.
      If oNTSFormSeleziona IsNot Nothing Then oNTSFormSeleziona.Dispose()
      oNTSFormSeleziona = Nothing
    End Try
  End Sub

  Public Overridable Sub cmdListPrec_Click(sender As Object, e As System.EventArgs) Handles cmdListPrec.Click
    Try
      ' The index is kept at 0 or above, then the grid reloads with True so the history is not
      ' rewritten.
      If nListQueryCorrente > 0 Then
        nListQueryCorrente -= 1
      End If
      ListCaricaGriglia(arList(nListQueryCorrente).ToString, True)

    Catch ex As Exception
           GestError(ex, Me)
    End Try
  End Sub

  Public Overridable Sub cmdListSucc_Click(sender As Object, e As System.EventArgs) Handles cmdListSucc.Click
    Try
      ' At the last entry the index stays put and the same filter is reloaded.
      If nListQueryCorrente < arList.Count - 1 Then nListQueryCorrente += 1
      ListCaricaGriglia(arList(nListQueryCorrente).ToString, True)

    Catch ex As Exception
           GestError(ex, Me)
    End Try
  End Sub

  Public Overridable Sub cmdListFiltroCorr_Click(sender As Object, e As System.EventArgs) Handles cmdListFiltroCorr.Click
    Try
      VisFiltro("Listini")
    Catch ex As Exception
           GestError(ex, Me)
    End Try
  End Sub

  Public Overridable Sub cmdRicarica6_Click(sender As Object, e As System.EventArgs) Handles cmdRicarica6.Click
    Try
      ' Delegates to the toolbar reload handler with no event arguments.
      tlbRicaricaGriglia_ItemClick(Me, Nothing)
    Catch ex As Exception
      GestError(ex, Me)
    End Try
  End Sub

  'Gestione Sconti

  Public Overridable Function ScoCaricaGriglia(ByVal strWhere As String, ByVal bDaRecent As Boolean) As Boolean
    Try
      ' Same flow as ListCaricaGriglia, applied to the "SCONTI" table with dsSco, dcSco, grSco and
      ' the arSco history.
      VisualizzaOggetto(pnSconti)

      Me.Cursor = Cursors.WaitCursor
      If Not oCleKons.Apri("SCONTI", DittaCorrente, strWhere, dsSco) Then Return False
      dcSco.DataSource = dsSco.Tables("SCONTI")
      dsSco.AcceptChanges()
      dcSco.ResetBindings(False)
      dcSco.MoveFirst()
      grSco.DataSource = dcSco
      If Not bDaRecent And dsSco.Tables("SCONTI").Rows.Count > 0 Then
        If arSco.Count > 0 Then
          ' Each pass removes the last item, discarding entries after nScoQueryCorrente before the
          ' new filter is appended.
          For i As Integer = nScoQueryCorrente + 1 To arSco.Count - 1
            arSco.RemoveAt(arSco.Count - 1)
          Next
        End If
        ' Keeps the sconti history to at most 20 filters by dropping the oldest.
        If arSco.Count > 19 Then arSco.RemoveAt(0)
        arSco.Add(strWhere)
        nScoQueryCorrente = arSco.Count - 1
      End If
      ScoBloccasbloccaPrecSucc()

      Return True
    Catch ex As Exception
      GestError(ex, Me)
    Finally
      Me.Cursor = Cursors.Default
    End Try
  End Function

  Public Overridable Function ScoBloccasbloccaPrecSucc() As Boolean
    Try

      cmdScoPrec.Enabled = False
      cmdScoSucc.Enabled = False
      cmdScoFiltroCorr.Enabled = False

      ' Same rules as for listini: previous and next need two or more entries, the filter button
      ' needs one.
      If arSco.Count > 1 Then

        If nScoQueryCorrente < arSco.Count - 1 Then
          GctlSetVisEnab(cmdScoSucc, False)
        End If
        If nScoQueryCorrente > 0 Then
          GctlSetVisEnab(cmdScoPrec, False)
        End If

      End If

      If arSco.Count > 0 Then
        GctlSetVisEnab(cmdScoFiltroCorr, False)
      End If

      lbScoPosiz.Text = NTSCStr(nScoQueryCorrente + NTSCInt(IIf(arSco.Count > 0, 1, 0))) & "/" & _
                        NTSCStr(arSco.Count)

      Return True

    Catch ex As Exception
      GestError(ex, Me)
    End Try
  End Function

  Public Overridable Sub cmdScoSelez_Click(sender As Object, e As System.EventArgs) Handles cmdScoSelez.Click
    Dim oNTSFormSeleziona As FRMDKSELI = Nothing
    Dim oCleParam As CLE__CLDP = Nothing

    Try

      oNTSFormSeleziona = NTSNewFormModal("FRMDKSELI")
      oCleParam = New CLE__CLDP

      oNTSFormSeleziona.Init(oMenu, oCleParam, DittaCorrente, Nothing)
      ' True puts the shared selection dialog in sconti mode; the filter comes back through
      ' oCleParam.strParam.
      oNTSFormSeleziona.bSconti = True

      oNTSFormSeleziona.ShowDialog()

      If oCleParam.strParam = "" Then Exit Sub

      ScoCaricaGriglia(oCleParam.strParam, False)

    Catch ex As Exception
      GestError(ex, Me)
    Finally
      If oNTSFormSeleziona IsNot Nothing Then oNTSFormSeleziona.Dispose()
      oNTSFormSeleziona = Nothing
    End Try
  End Sub

  Public Overridable Sub cmdScoPrec_Click(sender As Object, e As System.EventArgs) Handles cmdScoPrec.Click
    Try
      If nScoQueryCorrente > 0 Then
        nScoQueryCorrente -= 1
      End If
      ' Reloads the earlier filter with bDaRecent True, so arSco is neither trimmed nor extended.
      ScoCaricaGriglia(arSco(nScoQueryCorrente).ToString, True)


    Catch ex As Exception
           GestError(ex, Me)
    End Try
  End Sub

  Public Overridable Sub cmdScoSucc_Click(sender As Object, e As System.EventArgs) Handles cmdScoSucc.Click
    Try

      If nScoQueryCorrente < arSco.Count - 1 Then nScoQueryCorrente += 1
      ScoCaricaGriglia(arSco(nScoQueryCorrente).ToString, True)

    Catch ex As Exception
           GestError(ex, Me)
    End Try
  End Sub

  Public Overridable Sub cmdScoFiltroCorr_Click(sender As Object, e As System.EventArgs) Handles cmdScoFiltroCorr.Click
    Try

      ' Passes "Sconti" to VisFiltro, as the listini button passes "Listini".
      VisFiltro("Sconti")

    Catch ex As Exception
           GestError(ex, Me)
    End Try
  End Sub

  Public Overridable Sub cmdRicarica7_Click(sender As Object, e As System.EventArgs) Handles cmdRicarica7.Click
    Try
      tlbRicaricaGriglia_ItemClick(Me, Nothing)
    Catch ex As Exception
      GestError(ex, Me)
    End Try
  End Sub

End Class
