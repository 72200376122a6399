' Drives three grids on the form: offers, orders and warehouse movements. Each has a selection
' dialog that returns a filter, a loader that fills the grid through oCleKons.Apri, and a history
' of up to twenty filters walked by the previous and next buttons. Loaders add a filter to the
' history only when the load was not itself a history step and returned rows. Order rows get
' per-cell colour columns while loading. Dragging selected order rows passes a delimited text
' payload describing them.
Imports System.Data.SqlClient
Imports System.String
Imports System.Math
Imports System.Runtime.InteropServices
Imports System.MarshalByRefObject
Imports Microsoft.VisualBasic.CompilerServices

Imports SytaVan.CLN__STD
Imports SytaVan.CLE__STD
Imports SytaVan.CLSUI
Imports SytaVan.CLE__APP
Imports SytaVan.CLN__SQL
Imports SytaVan.CLE__CLDP

Imports DevExpress.Utils
Imports DevExpress.Utils.Menu
Imports DevExpress.Utils.Drawing
Imports DevExpress.XtraEditors.ViewInfo
Imports DevExpress.XtraEditors.DXErrorProvider
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraTabControl
Imports DevExpress.XtraBars
Imports DevExpress.XtraBars.Docking
Imports DevExpress.XtraBars.Helpers
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Base.ViewInfo
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraLayout

Partial Public Class FRMDKKONS
  Inherits FRM__CHIL

#Region "Dichiarazioni"

#End Region

  ''' <summary>
  ''' Opens the offer selection dialog modally, with a fresh CLE__CLDP the dialog writes its filter
  ''' into. An empty strParam leaves the grid untouched. Otherwise the filter is loaded as a new
  ''' query, so it enters the history. The Finally disposes the dialog even when loading throws.
  ''' </summary>
  Public Overridable Sub cmdOffSelez_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdOffSelez.Click

    Dim oFrm As FRMDKSEOF = Nothing
    Dim oParSele As CLE__CLDP = Nothing
    Dim strError As String

    Try

      oFrm = NTSNewFormModal("FRMDKSEOF")
      oParSele = New CLE__CLDP()
      oFrm.Init(oMenu, oParSele, DittaCorrente, Nothing)
      oFrm.ShowDialog()

      If oParSele.strParam = "" Then
        Exit Sub
      End If

      OffCaricaGriglia(oParSele.strParam, False)

    Catch ex As Exception
      strError = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)

    Finally
      If Not oFrm Is Nothing Then oFrm.Dispose()
      oFrm = Nothing

    End Try

  End Sub
  ''' <summary>
  ''' Steps back one entry, never below zero, and reloads that stored filter with bDaRecent True so
  ''' the history list itself is not rewritten.
  ''' </summary>
  Public Overridable Sub cmdOffPrec_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdOffPrec.Click
    Try
      If nOffQueryCorrente > 0 Then nOffQueryCorrente -= 1
      Call OffCaricaGriglia(arOff.Item(nOffQueryCorrente).ToString, True)

    Catch ex As Exception
      Dim strError As String = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)

    End Try
  End Sub
  ''' <summary>
  ''' Steps forward one entry, never past the last, and reloads it as a history step so nothing is
  ''' added or truncated.
  ''' </summary>
  Public Overridable Sub cmdOffSucc_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdOffSucc.Click
    Try
      If nOffQueryCorrente < arOff.Count - 1 Then nOffQueryCorrente += 1
      Call OffCaricaGriglia(arOff.Item(nOffQueryCorrente).ToString, True)

    Catch ex As Exception
      Dim strError As String = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)

    End Try
  End Sub
  ''' <summary>
  ''' Hands the section name "Offerte" to VisFiltro, the same routine the orders section calls with
  ''' "Ordini".
  ''' </summary>
  Public Overridable Sub cmdOffFiltroCorr_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdOffFiltroCorr.Click
    Try
      VisFiltro("Offerte")

    Catch ex As Exception
      Dim strError As String = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)

    End Try
  End Sub

  ''' <summary>
  ''' Loads orders for strWhere into dsOrd, binds it to grOrd and updates the history. Returns False
  ''' when Apri fails. On an exception, GestError reports it and the function falls through to its
  ''' default False. The Finally restores the cursor on every path.
  ''' </summary>
  Public Overridable Function OrdCaricaGriglia(ByVal strWhere As String, ByVal bDaRecent As Boolean) As Boolean

    Dim strError As String

    Try

      VisualizzaOggetto(pnOrdini)

      Me.Cursor = Cursors.WaitCursor

      If Not oCleKons.Apri("ORDINI", DittaCorrente, strWhere, dsOrd) Then
        Return False
      End If
      dcOrd.DataSource = dsOrd.Tables("MOVORD")

      ' Each row gets its colour columns before AcceptChanges, so the loaded data starts with no
      ' pending changes.
      Dim dtrT As DataRow
      For Each dtrT In dsOrd.Tables("MOVORD").Rows
        AssegnaColoriGrigliaOrd(dtrT)
      Next
      dsOrd.AcceptChanges()

      dcOrd.ResetBindings(False)
      dcOrd.MoveFirst()
      grOrd.DataSource = dcOrd

      ' History browsing and empty results are not recorded. For a new filter, entries after the
      ' current one are cut first, the oldest is dropped at twenty, then the filter is appended
      ' and becomes current.
      If Not bDaRecent And dsOrd.Tables("MOVORD").Rows.Count > 0 Then

        If arOrd.Count > 0 Then

          ' The loop runs Count - current - 1 times, removing the tail each pass. With 5 entries
          ' and current 2, it runs for 3 and 4, leaving entries 0 to 2.
          Dim nnn As Integer = nOrdQueryCorrente + 1
          For nnn = nnn To arOrd.Count - 1
            arOrd.RemoveAt(arOrd.Count - 1)
          Next
        End If

        ' Keeps the list at most twenty long. A full list of 20 loses entry 0 before the append,
        ' so it stays at 20.
        If arOrd.Count > 19 Then arOrd.RemoveAt(0)

        arOrd.Add(strWhere)
        nOrdQueryCorrente = arOrd.Count - 1
      End If

      OrdBloccasbloccaPrecSucc()

      ' Enables the view only when the selection column has focus, matching the focus-change
      ' handler, where the drag-and-drop toggle decides when no column has focus.
      grvOrd.Enabled = If(grvOrd.FocusedColumn Is Nothing, CType(tlbOrdAbilitadragDrop, BarCheckItem).Checked, grvOrd.FocusedColumn.Name = "xx_osel")

      Return True

    Catch ex As Exception
      strError = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)

    Finally
      Cursor = Cursors.Default

    End Try

  End Function
  ''' <summary>
  ''' Disables previous, next and current-filter, then calls GctlSetVisEnab for each one that has a
  ''' target. Next needs a later entry, previous an earlier one, and the filter button any entry at
  ''' all.
  ''' </summary>
  Public Overridable Function OrdBloccasbloccaPrecSucc() As Boolean
    Dim strError As String
    Try

      cmdOrdPrec.Enabled = False
      cmdOrdSucc.Enabled = False
      cmdOrdFiltroCorr.Enabled = False

      If arOrd.Count > 1 Then
        If nOrdQueryCorrente < arOrd.Count - 1 Then GctlSetVisEnab(cmdOrdSucc, False)
        If nOrdQueryCorrente > 0 Then GctlSetVisEnab(cmdOrdPrec, False)
      End If

      If arOrd.Count > 0 Then GctlSetVisEnab(cmdOrdFiltroCorr, False)

      ' Shows a one-based position over the total. With 3 entries and index 1 this reads "2/3";
      ' with no entries the offset is 0, giving "0/0".
      lbOrdPosiz.Text = NTSCStr(nOrdQueryCorrente + NTSCInt(IIf(arOrd.Count > 0, 1, 0))) & "/" & NTSCStr(arOrd.Count)

      Return True

    Catch ex As Exception
      strError = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)

    End Try
  End Function
  ''' <summary>
  ''' Same flow as the offer selection, using the order selection dialog, with bPropOrdini set to
  ''' False before it is shown.
  ''' </summary>
  Public Overridable Sub cmdOrdSelez_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdOrdSelez.Click

    Dim oFrm As FRMDKSEOR = Nothing
    Dim oParSele As CLE__CLDP = Nothing
    Dim strError As String
    Try

      oFrm = NTSNewFormModal("FRMDKSEOR")
      oParSele = New CLE__CLDP()
      oFrm.Init(oMenu, oParSele, DittaCorrente, Nothing)
      oFrm.bPropOrdini = False
      oFrm.ShowDialog()

      If oParSele.strParam = "" Then
        Exit Sub
      End If

      OrdCaricaGriglia(oParSele.strParam, False)

    Catch ex As Exception
      strError = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)

    Finally
      If Not oFrm Is Nothing Then oFrm.Dispose()
      oFrm = Nothing

    End Try


  End Sub
  ''' <summary>
  ''' Moves back through the order history, stopping at the first entry, and reloads without
  ''' altering the list.
  ''' </summary>
  Public Overridable Sub cmdOrdPrec_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdOrdPrec.Click
    Try
      If nOrdQueryCorrente > 0 Then nOrdQueryCorrente -= 1
      Call OrdCaricaGriglia(arOrd.Item(nOrdQueryCorrente).ToString, True)

    Catch ex As Exception
      Dim strError As String = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)

    End Try
  End Sub
  ''' <summary>
  ''' Moves forward through the order history, stopping at the last entry, and reloads without
  ''' altering the list.
  ''' </summary>
  Public Overridable Sub cmdOrdSucc_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdOrdSucc.Click
    Try
      If nOrdQueryCorrente < arOrd.Count - 1 Then nOrdQueryCorrente += 1
      Call OrdCaricaGriglia(arOrd.Item(nOrdQueryCorrente).ToString, True)

    Catch ex As Exception
      Dim strError As String = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)

    End Try
  End Sub
  Public Overridable Sub cmdOrdFiltroCorr_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdOrdFiltroCorr.Click
    Try
      VisFiltro("Ordini")

    Catch ex As Exception
      Dim strError As String = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)

    End Try
  End Sub

  Public Overridable Sub grvOrd_CustomDrawCell(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.RowCellCustomDrawEventArgs) Handles grvOrd.CustomDrawCell
    Try


    Catch ex As Exception
      Dim strError As String = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
    End Try
  End Sub
  ''' <summary>
  ''' With no focused column, the drag-and-drop toggle alone decides whether the view is enabled.
  ''' Otherwise it is enabled only while the selection column xx_osel has focus.
  ''' </summary>
  Public Overridable Sub grvOrd_NTSFocusedColumnChanged(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.FocusedColumnChangedEventArgs) Handles grvOrd.NTSFocusedColumnChanged
    Try

      If e Is Nothing OrElse e.FocusedColumn Is Nothing Then
        If CType(tlbOrdAbilitadragDrop, BarCheckItem).Checked Then
          grvOrd.Enabled = True
        Else
          grvOrd.Enabled = False
        End If
      Else
        grvOrd.Enabled = e.FocusedColumn.Name = "xx_osel"
      End If

    Catch ex As Exception
      Dim strError As String = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)

    End Try
  End Sub
  ''' <summary>
  ''' On a left-button move with drag-and-drop enabled, gathers the rows marked xx_osel = 'S',
  ''' validates them and starts a copy drag. The payload is "BNDKKONS:Ordini" followed by one
  ''' "|"-separated record per row.
  ''' </summary>
  Public Overridable Sub grOrd_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles grOrd.MouseMove
    Dim strError As String
    Dim rwPerData() As DataRow = Nothing
    Dim nKey As Integer = 0
    Dim strPass As String = "BNDKKONS:Ordini|"
    Dim nQtaResDaFlevas As Decimal = 0
    Dim strTipoAzione As String = "Q"

    Try

      If e.Button <> MouseButtons.Left Then Exit Sub
      If Not CType(tlbOrdAbilitadragDrop, BarCheckItem).Checked Then Exit Sub

      ' Committing pending edits first means a tick just entered in the selection column is
      ' counted by the Select below.
      dsOrd.Tables("MOVORD").AcceptChanges()

      rwPerData = dsOrd.Tables("MOVORD").Select("xx_osel = 'S'")
      If rwPerData.Length = 0 Then Exit Sub

      ' The first row that fails any check shows a message and cancels the whole drag. Nothing is
      ' sent for the rows checked so far.
      For nKey = 0 To rwPerData.Length - 1

        If NTSCStr(rwPerData(nKey).Item("mo_flevas")) = "S" Then
          oApp.MsgBoxErr(oApp.Tr(Me, 129684116986274545, "ATTENZIONE: sono state selezionate delle righe già evase. Operazione interrotta."))
          Exit Sub
        End If

        ' Only the first row's type is checked against R, O, H and X. Later rows must equal the
        ' row before in type, account, both agents and both destinations, so every row ends up
        ' matching the first.
        If nKey = 0 Then

          If NTSCStr(rwPerData(nKey).Item("mo_tipork")) <> "R" And _
             NTSCStr(rwPerData(nKey).Item("mo_tipork")) <> "O" And _
             NTSCStr(rwPerData(nKey).Item("mo_tipork")) <> "H" And _
             NTSCStr(rwPerData(nKey).Item("mo_tipork")) <> "X" Then

            oApp.MsgBoxErr(oApp.Tr(Me, 129684125255457083, "ATTENZIONE: Con questa funzione è possibile evasere solo Impegni clienti, Ordini fornitori, Ordini di produzione, Impegni di trasferimento. Operazione interrotta."))
            Exit Sub
          End If


        Else

          If NTSCStr(rwPerData(nKey).Item("mo_tipork")) <> NTSCStr(rwPerData(nKey - 1).Item("mo_tipork")) Then
            oApp.MsgBoxErr(oApp.Tr(Me, 129684117227010974, "ATTENZIONE: sono state selezionate delle righe con tipo documento diverso. Operazione interrotta."))
            Exit Sub
          End If

          If NTSCStr(rwPerData(nKey).Item("td_conto")) <> NTSCStr(rwPerData(nKey - 1).Item("td_conto")) Then
            oApp.MsgBoxErr(oApp.Tr(Me, 129684125275811133, "ATTENZIONE: sono state selezionate delle righe con cliente/fornitore diverso. Operazione interrotta."))
            Exit Sub
          End If

          If NTSCStr(rwPerData(nKey).Item("td_codagen")) <> NTSCStr(rwPerData(nKey - 1).Item("td_codagen")) Or _
             NTSCStr(rwPerData(nKey).Item("td_codagen2")) <> NTSCStr(rwPerData(nKey - 1).Item("td_codagen2")) Then

            oApp.MsgBoxErr(oApp.Tr(Me, 129684125297661174, "ATTENZIONE: sono state selezionate delle righe con agente o agente 2 diverso. Operazione interrotta."))
            Exit Sub
          End If

          If NTSCStr(rwPerData(nKey).Item("td_coddest")) <> NTSCStr(rwPerData(nKey - 1).Item("td_coddest")) Or _
             NTSCStr(rwPerData(nKey).Item("td_coddest2")) <> NTSCStr(rwPerData(nKey - 1).Item("td_coddest2")) Then

            oApp.MsgBoxErr(oApp.Tr(Me, 129684125317213218, "ATTENZIONE: sono state selezionate delle righe con destinazione o destinazione 2 diversa. Operazione interrotta."))
            Exit Sub
          End If

        End If


        '<<<<<<<<<<<<<<< CONTRAZIONE QTA DRAG & DROP >>>>>>>>>>>>>>>>>>>

        nQtaResDaFlevas = CLN__STD.NTSCDec(rwPerData(nKey).Item("xx_ordqtares"))

        ' "E" caps the residual quantity at xx_ordesist and "N" at xx_orddispnetta. For "Q", as
        ' set above, the residual is sent unchanged.
        Select Case strTipoAzione
          '<<< Evasione >>>
          Case "E"
            If nQtaResDaFlevas > NTSCDec(rwPerData(nKey).Item("xx_ordesist")) Then
              nQtaResDaFlevas = NTSCDec(rwPerData(nKey).Item("xx_ordesist"))
            End If

            '<<< Non evadere >>>
          Case "N"

            If nQtaResDaFlevas > NTSCDec(rwPerData(nKey).Item("xx_orddispnetta")) Then
              nQtaResDaFlevas = NTSCDec(rwPerData(nKey).Item("xx_orddispnetta"))
            End If

        End Select


        ' Each record is type;account;year;series;number;line;quantity, with the quantity
        ' formatted by oApp.FormatQta. Two rows give "BNDKKONS:Ordini|t;c;a;s;n;r;q|t;c;a;s;n;r;q"
        ' once the trailing bar is cut.
        strPass = strPass & _
                  rwPerData(nKey).Item("mo_tipork").ToString() & ";" & _
                  rwPerData(nKey).Item("td_conto").ToString() & ";" & _
                  rwPerData(nKey).Item("mo_anno").ToString() & ";" & _
                  rwPerData(nKey).Item("mo_serie").ToString() & ";" & _
                  rwPerData(nKey).Item("mo_numord").ToString() & ";" & _
                  rwPerData(nKey).Item("mo_riga").ToString() & ";" & _
                  nQtaResDaFlevas.ToString(oApp.FormatQta) & "|"

      Next

      ' Removes the final "|". The prefix guarantees the string is non-empty, and at least one
      ' record was appended.
      strPass = strPass.Substring(0, strPass.Length - 1)
      grOrd.DoDragDrop(strPass, DragDropEffects.Copy)

    Catch ex As Exception
      strError = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)

    End Try
  End Sub

  ''' <summary>
  ''' Writes three ARGB colour values into per-row columns, with -1 meaning no colour. The columns
  ''' are created on the first row of a table that lacks them. A row passed in as Nothing is
  ''' accepted and left alone.
  ''' </summary>
  Public Overridable Function AssegnaColoriGrigliaOrd(ByRef dtrT As DataRow) As Boolean

    Dim StatoDrt As DataRowState
    Dim strError As String

    Dim numdarif As Decimal = 0
    Dim numdarifpadre As Decimal = 0

    Try

      If dtrT Is Nothing Then
        Return True
      End If

      StatoDrt = dtrT.RowState

      If Not dtrT.Table.Columns.Contains("backcolor_mo_datcons") Then
        dtrT.Table.Columns.Add("backcolor_mo_datcons", GetType(Integer))
        dtrT.Table.Columns.Add("backcolor_xx_ordqtares", GetType(Integer))
        dtrT.Table.Columns.Add("backcolor_td_tipork", GetType(Integer))
      End If

      ' Resetting to -1 first clears colours from an earlier pass, so each rule below only has to
      ' set a colour.
      dtrT("backcolor_mo_datcons") = -1
      dtrT("backcolor_xx_ordqtares") = -1
      dtrT("backcolor_td_tipork") = -1

      '<<<<<<<<<<<<<<<<<<<<<<<<<<<<COLORI DATA EVASIONE EFFETTIVA>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>

      If NTSCDec(dtrT("xx_ordqtares")) > 0 Then

        ' Today comes from a short date string converted back, so time of day is ignored. Rows
        ' with residual quantity are coloured: overdue in red, due today in orange, due before
        ' today plus nDays in light green.
        If NTSCDate(dtrT("mo_datcons")) < NTSCDate(Date.Now.ToShortDateString) Then
          '<<<<<<<<<<<<<< in ritardo: data consegna minore di oggi >>>>>>>>>>>>>>>>>
          dtrT("backcolor_mo_datcons") = Color.FromArgb(255, 80, 90).ToArgb()

        ElseIf NTSCDate(dtrT("mo_datcons")) = NTSCDate(Date.Now.ToShortDateString) Then
          '<<<<<<<<<<<<<< da evadere oggi: data consegna = ad oggi >>>>>>>>>>>>>>>>>
          dtrT("backcolor_mo_datcons") = Color.FromArgb(255, 187, 53).ToArgb()

        ElseIf NTSCDate(dtrT("mo_datcons")) < NTSCDate(Date.Now.AddDays(nDays).ToShortDateString) Then
          '<<<<<<<<<<<<<< data consegna minore di data + gg >>>>>>>>>>>>>>>>>
          dtrT("backcolor_mo_datcons") = Color.LightGreen.ToArgb()
        End If

      End If


      '<<<<<<<<<<<<<<<<<<<<<<<<<<<<<COLORI QUANTITA RESIDUA>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>


      If NTSCDec(dtrT("xx_ordqtares")) > 0 Then

        ' For types R, X, # and Y with residual quantity, the residual cell turns green when it
        ' does not exceed xx_orddispnetta. Residual 8 with net availability 10 is green; residual
        ' 12 is not.
        If NTSCStr(dtrT("td_tipork")) = "R" Or NTSCStr(dtrT("td_tipork")) = "X" Or NTSCStr(dtrT("td_tipork")) = "#" Or NTSCStr(dtrT("td_tipork")) = "Y" Then

          '<<<<<<<<<<<<<< Colora in verde: Se qta residua <= qta netta >>>>>>>>>>>>>>>>>>

          If NTSCDec(dtrT("xx_ordqtares")) <= NTSCDec(dtrT("xx_orddispnetta")) Then
            dtrT("backcolor_xx_ordqtares") = Color.LightGreen.ToArgb()
          End If

        End If

      End If


      '<<< Se non ha ancora associazione carichi >>>
      If NTSCDec(dtrT("xx_opfattibile")) = 1 Then

        ' Rows whose xx_opfattibile equals 1 get the red colour on the type column.
        dtrT("backcolor_td_tipork") = Color.FromArgb(255, 80, 90).ToArgb()

      End If

      ' The colour writes would mark an unchanged row as Modified. Accepting again restores
      ' Unchanged, while rows that already had edits keep their state.
      If StatoDrt = DataRowState.Unchanged Then
        dtrT.AcceptChanges()
      End If

      Return True

    Catch ex As Exception
      strError = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)

    End Try


  End Function


  ''' <summary>
  ''' Loads warehouse movements for strWhere into dsMag and binds grMag. It keeps its own history
  ''' with the same truncate, cap and append rules as the orders loader. Returns False when Apri
  ''' fails or an exception is reported.
  ''' </summary>
  Public Overridable Function MagCaricaGriglia(ByVal strWhere As String, ByVal bDaRecent As Boolean) As Boolean
    Dim strMsg As String
    Try

      VisualizzaOggetto(pnMagaz)

      Me.Cursor = Cursors.WaitCursor

      If Not oCleKons.Apri("MAGAZZINO", DittaCorrente, strWhere, dsMag) Then
        Return False
      End If
      dcMag.DataSource = dsMag.Tables("MOVMAG")
      dsMag.AcceptChanges()
      ' The columns mm_nprflevas and tm_vistato are shown only when at least one loaded row has
      ' tm_tipork 'W'. Otherwise they are hidden.
      If dsMag.Tables("MOVMAG").Select("tm_tipork = 'W'").Length <> 0 Then
        GctlSetVisEnab(mm_nprflevas, True)
        GctlSetVisEnab(tm_vistato, True)
      Else
        tm_vistato.Visible = False
        mm_nprflevas.Visible = False
      End If

      dcMag.ResetBindings(False)
      dcMag.MoveFirst()
      grMag.DataSource = dcMag


      If Not bDaRecent And dsMag.Tables("MOVMAG").Rows.Count > 0 Then

        If arMag.Count > 0 Then

          Dim nnn As Integer = nMagQueryCorrente + 1
          For nnn = nnn To arMag.Count - 1
            arMag.RemoveAt(arMag.Count - 1)
          Next
        End If
        ' Same twenty-entry cap as the order history: the oldest filter is dropped before
        ' appending.
        If arMag.Count > 19 Then arMag.RemoveAt(0)
        arMag.Add(strWhere)
        nMagQueryCorrente = arMag.Count - 1
      End If

      MagBloccasbloccaPrecSucc()

      ' Runs the view's focus-change handler with Nothing as its event data for the freshly bound
      ' rows, the same path the handler takes when focus changes.
      grvMag_NTSFocusedColumnChanged(grvMag, Nothing)

      Return True

    Catch ex As Exception
      strMsg = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)

    Finally
      Cursor = Cursors.Default

    End Try

  End Function

End Class
