' Loads order and warehouse-movement data into grids, colors grid cells from row values, keeps a
' browsable history of the filters used, and starts drag operations from selected order rows.
' OrdCaricaGriglia and MagCaricaGriglia open the data through oCleKons.Apri into dsOrd or dsMag,
' bind the MOVORD or MOVMAG table through dcOrd or dcMag to the grid, and append the WHERE clause
' to arOrd or arMag. The previous/next handlers only move nOrdQueryCorrente and reload with
' bDaRecent set, so that history stays untouched during navigation. The coloring functions store
' ARGB integers in backcolor_* columns they add on demand, with -1 meaning no color, and preserve
' the row's Unchanged state.
Imports SytaVan.CLN__STD
Imports System.Data.SqlClient
Imports SytaVan.CLE__APP
Imports SytaVan.CLE__OGGS
Imports SytaVan.CLN__STR
Imports SytaVan.CLE__CLDP

Partial Public Class FRMDKKONS_F

    Inherits FRM__CHIL

#Region " Windows Form Designer generated code "

    'CLASSI
    'Ordini

    'Magazzino

#End Region


    ''' <summary>
    ''' Colors an article row: existence is red when negative, or orange when below a nonzero
    ''' xx_scomin (for example, 5 against 10). Available and net-available quantities are red only
    ''' when negative. It returns True on success; after an exception it falls through and returns
    ''' False.
    ''' </summary>
    Public Overridable Function AssegnaColoriGrigliaArti(ByRef dtrT As DataRow) As Boolean

        Dim a_xx_dispon As Decimal = 0
        Dim a_xx_disponnet As Decimal = 0
        Dim nStato As DataRowState

        Try
            If dtrT Is Nothing Then
                Return True
            End If

            nStato = dtrT.RowState

            ' Only the first column name is checked, so the three color columns must always be
            ' added together, once per table.
            If Not dtrT.Table.Columns.Contains("backcolor_xx_esist") Then
                dtrT.Table.Columns.Add("backcolor_xx_esist", GetType(Integer))
                dtrT.Table.Columns.Add("backcolor_xx_dispon", GetType(Integer))
                dtrT.Table.Columns.Add("backcolor_xx_disponnet", GetType(Integer))
            End If

            ' Resetting to -1 on every call clears a color left over from earlier values when a
            ' row is recolored.
            dtrT("backcolor_xx_esist") = -1
            dtrT("backcolor_xx_dispon") = -1
            dtrT("backcolor_xx_disponnet") = -1


            ' Only the existence color depends on xx_esist converting to a non-empty string; the
            ' two availability checks below run without that guard.
            If NTSCStr(dtrT("xx_esist")) <> "" Then
                If NTSCDec(dtrT("xx_esist")) < 0 Then
                    dtrT("backcolor_xx_esist") = Color.FromArgb(255, 80, 90).ToArgb
                ElseIf NTSCDec(dtrT("xx_scomin")) <> 0 Then
                    If NTSCDec(dtrT("xx_esist")) < NTSCDec(dtrT("xx_scomin")) Then
                        dtrT("backcolor_xx_esist") = Color.FromArgb(255, 187, 53).ToArgb
                    End If
                End If
            End If

            ' Zero is not colored; only strictly negative values turn red.
            If NTSCDec(dtrT("xx_dispon")) < 0 Then
                dtrT("backcolor_xx_dispon") = Color.FromArgb(255, 80, 90).ToArgb
            End If

            If NTSCDec(dtrT("xx_disponnet")) < 0 Then
                dtrT("backcolor_xx_disponnet") = Color.FromArgb(255, 80, 90).ToArgb
            End If

            ' Rows that were already Added or Modified keep their pending state, now including the
            ' color values.
            If nStato = DataRowState.Unchanged Then
                dtrT.AcceptChanges()
            End If

            Return True

        Catch ex As Exception

            Dim strMessaggio As String

            ' The returned message is not used; the Boolean function then returns its default,
            ' False.
            strMessaggio = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)

        End Try
    End Function
    ''' <summary>
    ''' Runs strWhere against the orders, colors every row, and binds the result to grOrd. When
    ''' bDaRecent is False and rows came back, it also records strWhere as the newest history entry.
    ''' It returns False when Apri fails or an exception occurs.
    ''' </summary>
    Public Overridable Function OrdCaricaGriglia(ByVal strWhere As String, ByVal bDaRecent As Boolean) As Boolean

        Dim n As Integer
        Dim r As DataRow

        Try
            VisualizzaOggetto(pnOrdini)

            Me.Cursor = Cursors.WaitCursor

            'COGSTRAZ
            If Not oCleKons.Apri("ORDINI", DittaCorrente, strWhere, dsOrd) Then Return False

            dcOrd.DataSource = dsOrd.Tables("MOVORD")
            'Colora riga secondo tipologia/qta:in precedenza era colorato il campo
            For Each r In dsOrd.Tables("MOVORD").Rows
                ' Coloring runs before the AcceptChanges below, so the added columns and color
                ' values end up committed with the rows.
                AssegnaColoriGrigliaOrd(r)
            Next

            'Problema: sulla prima riga nuova inserita nel dataset con deleteoth degli ordini successivi
            'al primo, esiste RowState added per cui deleteoth della prima riga non la cancella ( o forse
            'non la riporta al suo stato originale)
            'Solo così funziona
            dsOrd.AcceptChanges()

            ' This makes the bound grid re-read the rows of the refreshed table, and MoveFirst
            ' puts the current position on the first row.
            dcOrd.ResetBindings(False)
            dcOrd.MoveFirst()

            grOrd.DataSource = dcOrd

            ' A load with no rows, or a reload from history navigation, leaves arOrd and
            ' nOrdQueryCorrente unchanged.
            If Not bDaRecent And dsOrd.Tables("MOVORD").Rows.Count > 0 Then
                'Abilita bottoni record precedente/successivo
                'chiave da inserire nella collection
                If arOrd.Count > 0 Then
                    'Siamo arrivati alla 20° query senza riutilizzo: eliminiamole tutte a partire da
                    '(nRimQueryCorrente + 1)-iima altrimenti resterebbe una query non contigua
                    For n = (nOrdQueryCorrente + 1) To arOrd.Count - 1
                        ' Entries after the current position are dropped from the end. For
                        ' example, with 5 entries and current index 2, the loop runs for n = 3 and
                        ' 4, and two removals leave indexes 0 to 2.
                        arOrd.RemoveAt(arOrd.Count - 1)
                    Next n

                End If

                ' With 20 entries already present, the oldest is removed so that the list stays at
                ' 20 after the Add. For example, 20 entries with current 19 become 20 entries with
                ' current 19.
                If arOrd.Count > 19 Then
                    arOrd.RemoveAt(0)
                End If

                arOrd.Add(strWhere)
                ' After a new query, the current position is always the newly added last entry.
                nOrdQueryCorrente = arOrd.Count - 1

            End If

            ' Buttons and the position label are refreshed on every successful load, including
            ' history reloads and empty results.
            OrdBloccasbloccaPrecSucc()

            Return True


        Catch ex As Exception
            Dim strMessaggio As String

            ' The WaitCursor is reset in Finally on every exit path, including the early Return
            ' False after a failed Apri.
            strMessaggio = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)

        Finally
            Me.Cursor = Cursors.Default
        End Try

    End Function

    ''' <summary>
    ''' Disables the previous, next and current-filter buttons, then passes each one to
    ''' GctlSetVisEnab only when the history allows it.
    ''' </summary>
    Public Overridable Function OrdBloccasbloccaPrecSucc() As Boolean

        Try
            'Disattiva i pulsanti Precedente e Successivo
            cmdOrdPrec.Enabled = False
            cmdOrdSucc.Enabled = False

            cmdOrdFiltroCorr.Enabled = False

            If arOrd.Count > 1 Then

                ' At least two entries are needed. Next requires a later entry, and previous
                ' requires an earlier one.
                If nOrdQueryCorrente < arOrd.Count - 1 Then
                    GctlSetVisEnab(cmdOrdSucc, False)
                End If
                If nOrdQueryCorrente > 0 Then
                    GctlSetVisEnab(cmdOrdPrec, False)
                End If
            End If

            If arOrd.Count > 0 Then
                GctlSetVisEnab(cmdOrdFiltroCorr, False)
            End If

            ' The label shows a 1-based position over the count; for example, index 1 of 3 entries
            ' gives "2/3". With an empty history, 0 is added instead of 1.
            lbOrdPosiz.Text = NTSCStr(nOrdQueryCorrente + NTSCInt(IIf(arOrd.Count > 0, 1, 0))) & "/" & NTSCStr(arOrd.Count)

            Return True

        Catch ex As Exception
            Dim strMessaggio As String

            strMessaggio = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)

        End Try
    End Function

    ''' <summary>
    ''' The dialog returns its filter through oPar.strParam. An empty string means it was cancelled,
    ''' and the grid and history are then left alone.
    ''' </summary>
    Public Overridable Sub cmdOrdSelez_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdOrdSelez.Click

        Dim oSeo As FRMDKSEOR = Nothing
        Dim oPar As CLE__CLDP = Nothing

        Try
            oSeo = NTSNewFormModal("FRMDKSEOR")
            oPar = New CLE__CLDP

            oSeo.Init(oMenu, oPar, DittaCorrente, Nothing)
            oSeo.bPropOrdini = False 'le proposte ordini non si visualizzano

            oSeo.ShowDialog()

            If oPar.strParam = "" Then
                'operazione annullata
                Return
            End If

            ' bDaRecent is False here, so a successful non-empty result becomes a new history
            ' entry.
            OrdCaricaGriglia(oPar.strParam, False)

        Catch ex As Exception
            Dim strMessaggio As String

            strMessaggio = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)

        Finally
            ' The dialog is disposed in Finally, whether the selection was cancelled, loaded or
            ' failed.
            If Not oSeo Is Nothing Then oSeo.Dispose()
            oSeo = Nothing
        End Try
    End Sub
    ''' <summary>
    ''' The guard keeps the index at 0 or above. Reloading with bDaRecent True re-runs the stored
    ''' filter without altering arOrd.
    ''' </summary>
    Public Overridable Sub cmdOrdPrec_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOrdPrec.Click

        Try
            If nOrdQueryCorrente > 0 Then
                nOrdQueryCorrente = nOrdQueryCorrente - 1
            End If

            OrdCaricaGriglia(arOrd(nOrdQueryCorrente).ToString, True)

        Catch ex As Exception
            Dim strMessaggio As String

            strMessaggio = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)

        End Try
    End Sub

    Public Overridable Sub cmdOrdSucc_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdOrdSucc.Click
        Try

            ' The guard keeps the index on the last entry; an index already at the end just
            ' reloads that same filter.
            If nOrdQueryCorrente < arOrd.Count - 1 Then
                nOrdQueryCorrente = nOrdQueryCorrente + 1
            End If

            OrdCaricaGriglia(arOrd(nOrdQueryCorrente).ToString, True)
        Catch ex As Exception
            Dim strMessaggio As String

            strMessaggio = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try

    End Sub

    Public Overridable Sub cmdOrdFiltroCorr_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdOrdFiltroCorr.Click

        Try
            VisFiltro("Ordini")

        Catch ex As Exception
            Dim strMessaggio As String

            strMessaggio = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)

        End Try
    End Sub

    Public Overridable Sub cmdRicarica2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRicarica2.Click

        Try
            ' Reuses the toolbar reload handler, passing Nothing as its event arguments.
            tlbRicaricaGriglia_ItemClick(Me, Nothing)

        Catch ex As Exception
            Dim strMessaggio As String

            strMessaggio = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)

        End Try
    End Sub

    Public Overridable Sub grvOrd_CustomDrawCell(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.RowCellCustomDrawEventArgs) Handles grvOrd.CustomDrawCell

        Try


        Catch ex As Exception
            Dim strMessaggio As String

            strMessaggio = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub
    ''' <summary>
    ''' Starts a drag of the rows flagged xx_osel = 'S' when the left button is held and
    ''' drag-and-drop is enabled. Each row is compared with the one before it, so type, account,
    ''' agents and destinations must match across the whole selection.
    ''' </summary>
    Public Overridable Sub grOrd_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles grOrd.MouseMove

        Dim r() As DataRow = Nothing
        Dim n As Integer = 0
        Dim s As String = "BNDKKONS:Ordini" & "|"
        Dim q As Decimal = 0
        Dim t As String = "Q"

        Try
            If e.Button <> MouseButtons.Left Then Return
            If Not tlbOrdAbilitadragDrop.Checked Then Return

            dsOrd.Tables("MOVORD").AcceptChanges()  'so che andrebbe fatto in bND_konsMouseLeave ma non va
            r = dsOrd.Tables("MOVORD").Select("xx_osel = 'S'")
            If r.Length = 0 Then Return            'NON CI SONO RECORDS SELEZIONATI

            'Controllo che siano state selezionate delle righe confrontabili
            '--------------------------------------------------------------------
            For n = 0 To r.Length - 1
                ' One already-fulfilled row aborts the whole drag, even if it sits in the middle
                ' of the selection.
                If NTSCStr(r(n)("mo_flevas")) = "S" Then
                    oApp.MsgBoxErr(oApp.Tr(Me, 129684116986274545, "ATTENZIONE: sono state selezionate delle righe già evase. Operazione interrotta."))
                    Return

                End If
                ' Only the first row's type is checked against R, O, H and X; later rows pass
                ' because they must equal it.
                If n = 0 Then

                    'La prima riga
                    If Not NTSCStr(r(n)("mo_tipork")) = "R" And
                        Not NTSCStr(r(n)("mo_tipork")) = "O" And
                        Not NTSCStr(r(n)("mo_tipork")) = "H" And
                        Not NTSCStr(r(n)("mo_tipork")) = "X" Then

                        oApp.MsgBoxErr(oApp.Tr(Me, 129684125255457083, "ATTENZIONE: Con questa funzione è possibile evasere solo Impegni clienti, Ordini fornitori, Ordini di produzione, Impegni di trasferimento. Operazione interrotta."))
                        Return

                    End If
                Else
                    If Not NTSCStr(r(n)("mo_tipork")) = NTSCStr(r(n - 1)("mo_tipork")) Then
                        oApp.MsgBoxErr(oApp.Tr(Me, 129684117227010974, "ATTENZIONE: sono state selezionate delle righe con tipo documento diverso. Operazione interrotta."))
                        Return
                    End If
                    If Not NTSCStr(r(n)("td_conto")) = NTSCStr(r(n - 1)("td_conto")) Then
                        oApp.MsgBoxErr(oApp.Tr(Me, 129684125275811133, "ATTENZIONE: sono state selezionate delle righe con cliente/fornitore diverso. Operazione interrotta."))
                        Return
                    End If
                    If Not NTSCStr(r(n)("td_codagen")) = NTSCStr(r(n - 1)("td_codagen")) Or _
                       Not NTSCStr(r(n)("td_codagen2")) = NTSCStr(r(n - 1)("td_codagen2")) Then
                        oApp.MsgBoxErr(oApp.Tr(Me, 129684125297661174, "ATTENZIONE: sono state selezionate delle righe con agente o agente 2 diverso. Operazione interrotta."))
                        Return
                    End If
                    If Not NTSCStr(r(n)("td_coddest")) = NTSCStr(r(n - 1)("td_coddest")) Or _
                       Not NTSCStr(r(n)("td_coddest2")) = NTSCStr(r(n - 1)("td_coddest2")) Then
                        oApp.MsgBoxErr(oApp.Tr(Me, 129684125317213218, "ATTENZIONE: sono state selezionate delle righe con destinazione o destinazione 2 diversa. Operazione interrotta."))
                        Return
                    End If
                End If

                'Costituisco il record di rientro
                q = NTSCDec(r(n)("xx_ordqtares"))

                'ricalcolo la qta da evadere :maxima impegnabile
                Select Case t
                    ' Since t is set to "Q", the Case Else branch applies and q keeps the residual
                    ' quantity. "E" would cap it at xx_ordesist and "N" at xx_orddispnetta; for
                    ' example, a residual of 10 with 6 available would give 6.
                    Case "E"
                        'Qta evadibile
                        If q > NTSCDec(r(n)("xx_ordesist")) Then q = NTSCDec(r(n)("xx_ordesist"))
                    Case "N"
                        'Qta: netto monte
                        If q > NTSCDec(r(n)("xx_orddispnetta")) Then q = NTSCDec(r(n)("xx_orddispnetta"))
                    Case Else

                End Select

                ' Each row appends seven ';'-separated fields (type, account, year, series,
                ' number, line, quantity) and then '|', after the "BNDKKONS:Ordini|" prefix. The
                ' quantity uses the oApp.FormatQta format.
                s = s & _
                                r(n)("mo_tipork").ToString & ";" & _
                                r(n)("td_conto").ToString & ";" & _
                                r(n)("mo_anno").ToString & ";" & _
                                r(n)("mo_serie").ToString & ";" & _
                                r(n)("mo_numord").ToString & ";" & _
                                r(n)("mo_riga").ToString & ";" & _
                                q.ToString(oApp.FormatQta) & "|"

            Next n
            ' The trailing '|' is removed; at least one row is guaranteed because an empty
            ' selection returned earlier.
            s = s.Substring(0, s.Length - 1)

            ' The payload is offered as plain string data with the Copy effect.
            grOrd.DoDragDrop(s, DragDropEffects.Copy)

        Catch ex As Exception
            Dim strMessaggio As String

            strMessaggio = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub
    ''' <summary>
    ''' Colors an order row. The delivery date is evaluated only while a residual quantity is above
    ''' zero: a past date is red, today is orange, and a date before today plus nDays is light green
    ''' (with nDays 7, three days ahead is green and ten days ahead is uncolored).
    ''' </summary>
    Public Overridable Function AssegnaColoriGrigliaOrd(ByRef dtrT As DataRow) As Boolean

        Dim a_mo_qta As Decimal = 0
        Dim a_xx_flevas As Decimal = 0
        Dim nStato As DataRowState

        Try
            If dtrT Is Nothing Then
                Return True
            End If

            nStato = dtrT.RowState

            If Not dtrT.Table.Columns.Contains("backcolor_mo_datcons") Then
                dtrT.Table.Columns.Add("backcolor_mo_datcons", GetType(Integer))
                dtrT.Table.Columns.Add("backcolor_xx_ordqtares", GetType(Integer))
                dtrT.Table.Columns.Add("backcolor_td_tipork", GetType(Integer))
            End If

            dtrT("backcolor_mo_datcons") = -1
            dtrT("backcolor_xx_ordqtares") = -1
            dtrT("backcolor_td_tipork") = -1

            If NTSCDec(dtrT("xx_ordqtares")) > 0 Then
                ' ToShortDateString drops the time of day, so only calendar dates are compared.
                If NTSCDate(dtrT("mo_datcons")) < NTSCDate(Now.ToShortDateString) Then
                    dtrT("backcolor_mo_datcons") = Color.FromArgb(255, 80, 90).ToArgb
                ElseIf NTSCDate(dtrT("mo_datcons")) = NTSCDate(Now.ToShortDateString) Then
                    dtrT("backcolor_mo_datcons") = Color.FromArgb(255, 187, 53).ToArgb
                ElseIf NTSCDate(dtrT("mo_datcons")) < NTSCDate(Now.AddDays(nDays).ToShortDateString) Then
                    dtrT("backcolor_mo_datcons") = Color.LightGreen.ToArgb
                End If
            End If

            If NTSCDec(dtrT("xx_ordqtares")) > 0 Then
                ' For types R, X, # and Y, a residual covered by net availability turns green; for
                ' example, a residual of 4 against 5 available.
                If NTSCStr(dtrT("td_tipork")) = "R" Or NTSCStr(dtrT("td_tipork")) = "X" Or NTSCStr(dtrT("td_tipork")) = "#" Or NTSCStr(dtrT("td_tipork")) = "Y" Then
                    If NTSCDec(dtrT("xx_ordqtares")) <= NTSCDec(dtrT("xx_orddispnetta")) Then
                        dtrT("backcolor_xx_ordqtares") = Color.LightGreen.ToArgb
                    End If
                End If
            End If

            ' This color is applied whatever the residual quantity is.
            If NTSCDec(dtrT("xx_opfattibile")) = 1 Then                 'ordine parzialmente fatturabile
                dtrT("backcolor_td_tipork") = Color.FromArgb(255, 80, 90).ToArgb
            End If

            If nStato = DataRowState.Unchanged Then
                dtrT.AcceptChanges()
            End If

            Return True

        Catch ex As Exception

            Dim strMessaggio As String

            strMessaggio = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)

        End Try

    End Function
    ''' <summary>
    ''' Works like OrdCaricaGriglia, but with the warehouse query, dsMag, dcMag, arMag and
    ''' nMagQueryCorrente, and it does not color rows.
    ''' </summary>
    Public Overridable Function MagCaricaGriglia(ByVal strWhere As String, ByVal bDaRecent As Boolean) As Boolean

        Dim n As Integer

        Try
            VisualizzaOggetto(pnMagaz)

            Me.Cursor = Cursors.WaitCursor

            'COGSTRAZ
            If Not oCleKons.Apri("MAGAZZINO", DittaCorrente, strWhere, dsMag) Then Return False

            dcMag.DataSource = dsMag.Tables("MOVMAG")

            ' Any pending row states from the load are committed before binding is refreshed.
            dsMag.AcceptChanges()

            dcMag.ResetBindings(False)
            dcMag.MoveFirst()

            grMag.DataSource = dcMag

            If Not bDaRecent And dsMag.Tables("MOVMAG").Rows.Count > 0 Then
                'Abilita bottoni record precedente/successivo
                'chiave da inserire nella collection
                If arMag.Count > 0 Then
                    'Siamo arrivati alla 20° query senza riutilizzo: eliminiamole tutte a partire da
                    '(nRimQueryCorrente + 1)-iima altrimenti resterebbe una query non contigua
                    For n = (nMagQueryCorrente + 1) To arMag.Count - 1
                        ' Forward entries after nMagQueryCorrente are removed from the end,
                        ' exactly as in the orders history.
                        arMag.RemoveAt(arMag.Count - 1)
                    Next n

                End If

                ' The warehouse history has the same 20-entry cap, dropping the oldest entry.
                If arMag.Count > 19 Then
                    arMag.RemoveAt(0)
                End If

                arMag.Add(strWhere)
                nMagQueryCorrente = arMag.Count - 1

            End If

            ' MagBloccasbloccaPrecSucc is called for every successful load, history reloads
            ' included.
            MagBloccasbloccaPrecSucc()

            Return True


        Catch ex As Exception
            Dim strMessaggio As String

            strMessaggio = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)

        Finally
            Me.Cursor = Cursors.Default
        End Try

    End Function

End Class
