' Drives the account and article panels of this form: each search loads a dataset through
' oCleKons.Apri, binds it to a grid and records the search string in a per-panel history list
' (arConto or arArti), with an index (nContoQueryCorrente or nArtiQueryCorrente) marking the
' current entry. The previous/next buttons move that index and reload the stored search with
' bDaRecent = True, so the history is not rewritten while browsing it. The BloccasbloccaPrecSucc
' methods must run after every load to refresh button states and the "n/total" label from the list
' and index. Article searches are stored with three "§"-separated option fields in front of the
' where clause. Every method catches its own exceptions and passes them to CLN__STD.GestError, so
' a Boolean function reports False when an exception occurs.
Partial Public Class FRMDKKONS_F
    Inherits FRM__CHIL

    ''' <summary>
    ''' Acts only when CLN__STD.IsBis is set: all four toolbars are hidden first, then at most one
    ''' is handed to GctlSetVisEnab according to the name of the first child of oCtrl. The result is
    ''' True even when IsBis is false; if oCtrl has no children, Controls(0) throws and the function
    ''' returns False through the Catch.
    ''' </summary>
    Public Overridable Function VisMenu(ByRef oCtrl As _
                                      System.Windows.Forms.Control) As Boolean

        Dim strErrore As String

        Try
            ' Visualizzo menù e toolbar relativi al Form passato

            If CLN__STD.IsBis Then

                tlbConto.Visible = False
                tlbArticoli.Visible = False
                tlbOrdini.Visible = False
                tlbMagaz.Visible = False

                ' Only the first child control is checked, so the panel must be the first control
                ' inside oCtrl.
                Select Case oCtrl.Controls(0).Name
                    Case "pnConto"
                        GctlSetVisEnab(tlbConto, True)
                    Case "pnArticoli"
                        GctlSetVisEnab(tlbArticoli, True)
                    Case "pnOrdini"
                        GctlSetVisEnab(tlbOrdini, True)
                    Case "pnMagaz"
                        GctlSetVisEnab(tlbMagaz, True)
                    Case "pnScadenze", "pnLavorazioni", "pnListini", "pnSconti", "pnCruscotti", "pnAgenda", "pnGrafici"
                        ' Per ora nessuna Toolbar abilitata
                    Case Else
                        ' Nothing to do
                End Select

            End If
            VisMenu = True
        Catch ex As Exception
            strErrore = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        Finally
        End Try

    End Function

    ''' <summary>
    ''' Loads the account grid for strWhere. bDaRecent = True means the call comes from history
    ''' navigation, so the history list is left as it is.
    ''' </summary>
    Public Overridable Function ContoCaricaGriglia(ByVal strWhere As String, ByVal bDaRecent As Boolean) As Boolean
        Try
            Dim nLivello As Integer

            VisualizzaOggetto(pnConto)
            Me.Cursor = System.Windows.Forms.Cursors.WaitCursor

            ' Apro cliente/fornitore
            If Not (oCleKons.Apri("CONTO", DittaCorrente, strWhere, dsConto)) Then
                ' The Finally block still restores the cursor on this early exit. The history and
                ' button states are left unchanged.
                ContoCaricaGriglia = False
                Exit Function

            Else
                ' AcceptChanges runs before the binding is reset, so the grid starts with every
                ' row in the Unchanged state.
                dcConto.DataSource = dsConto.Tables("ANAGRA")
                ' accetto le modifiche ai dati della tabella
                dsConto.AcceptChanges()
                dcConto.ResetBindings(False)
                dcConto.MoveFirst()
                grConto.DataSource = dcConto
            End If


            ' Memorizzo le Query da dove è possibile riprendere
            If Not bDaRecent And dsConto.Tables("ANAGRA").Rows.Count > 0 Then
                ' Se gia' ci sono delle query da dove siamo arrivati adesso
                ' cancello queste ultime e inserisco la nuovo
                If arConto.Count > 0 Then
                    ' cancello elementi successivi alla mia posizione nell'array
                    For nLivello = nContoQueryCorrente + 1 To arConto.Count - 1
                        arConto.RemoveAt(arConto.Count - 1)
                    Next
                End If
                ' cancellare il primo elemento quando ci sono piu' di 20 query in memoria
                If arConto.Count > 19 Then
                    arConto.RemoveAt(0)
                End If
                ' Aggiungo la nuova query in memoria
                arConto.Add(strWhere)
                nContoQueryCorrente = arConto.Count - 1
            End If

            ' Per bloccare/abbloccare precedente e successivo
            ContoBloccasbloccaPrecSucc()
            ContoCaricaGriglia = True
        Catch ex As Exception
            Dim strErrore As String
            strErrore = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        Finally
            Me.Cursor = System.Windows.Forms.Cursors.Default
        End Try

    End Function

    ''' <summary>
    ''' Disables all three buttons, then re-enables each one only if its condition holds. Previous
    ''' and next need at least two stored queries, and the filter needs at least one.
    ''' </summary>
    Public Overridable Function ContoBloccasbloccaPrecSucc() As Boolean
        Try
            Me.cmdContoPrec.Enabled = False
            Me.cmdContoSucc.Enabled = False
            Me.cmdContoFiltroCorr.Enabled = False
            ' memorizzato almeno uno step di query 
            If arConto.Count > 1 Then
                ' non sono all'ultima posizione, quindi posso andare avanti
                If nContoQueryCorrente < arConto.Count - 1 Then
                    GctlSetVisEnab(cmdContoSucc, False)
                End If
                ' non sono alla prima posizione, quindi posso retrocedere
                If nContoQueryCorrente > 0 Then
                    GctlSetVisEnab(cmdContoPrec, False)
                End If
            End If
            ' c'e' almeno uno step memorizzato di query quindi posso usare filtro
            If arConto.Count > 0 Then
                GctlSetVisEnab(cmdContoFiltroCorr, False)
            End If
            ' Visualizzo la posizione nella label sopra la lista
            Me.lbContoPosiz.Text = CLN__STD.NTSCStr(nContoQueryCorrente + CLN__STD.NTSCInt(IIf(arConto.Count > 0, 1, 0))) & "/" & CLN__STD.NTSCStr(arConto.Count)
            ContoBloccasbloccaPrecSucc = True
        Catch ex As Exception
            Dim strErrore As String
            strErrore = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        Finally
        End Try

    End Function


    ''' <summary>
    ''' Opens the ZOOMANAGRA zoom with the options set on olePB. The zoom writes its result into
    ''' strIn, which is cleared first so a cancelled zoom can be told apart.
    ''' </summary>
    Public Overridable Sub cmdContoSelez_Click(sender As Object, e As EventArgs) Handles cmdContoSelez.Click
        Dim olePB As New CLE__PATB
        Try
            olePB.bTipoProposto = True
            olePB.bVisGriglia = False
            olePB.strTipo = "CF"
            olePB.bLiv2 = True
            strIn = ""
            ZoomStrIn("ZOOMANAGRA", DittaCorrente, olePB)
            If strIn = "" Then
                ' L'utente ha premuto su cancella o su Esci 'X' 
                ' -> non fa nulla
            Else
                ' A zoom result counts as a new search, so it truncates any forward history and is
                ' appended.
                ContoCaricaGriglia(strIn, False)
            End If
        Catch ex As Exception
            Dim strErrore As String
            strErrore = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        Finally
        End Try
    End Sub

    ''' <summary>
    ''' At index 0 the index stays put and that entry is simply reloaded. True keeps the history
    ''' from being rewritten.
    ''' </summary>
    Public Overridable Sub cmdContoPrec_Click(sender As Object, e As EventArgs) Handles cmdContoPrec.Click
        Try
            ' Non sono alla prima posizione, quindi posso retrocedere
            If nContoQueryCorrente > 0 Then
                nContoQueryCorrente -= 1
            End If
            ' Throws if arConto is empty; the Catch handles that case.
            ContoCaricaGriglia(arConto(nContoQueryCorrente).ToString, True)
        Catch ex As Exception
            Dim strErrore As String
            strErrore = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        Finally
        End Try
    End Sub

    ''' <summary>
    ''' At the last entry the index stays put and that entry is reloaded.
    ''' </summary>
    Public Overridable Sub cmdContoSucc_Click(sender As Object, e As EventArgs) Handles cmdContoSucc.Click
        Try
            ' Non sono all'ultima posizione, quindi posso andare avanti
            If nContoQueryCorrente < arConto.Count - 1 Then
                nContoQueryCorrente += 1
            End If
            ContoCaricaGriglia(arConto(nContoQueryCorrente).ToString, True)
        Catch ex As Exception
            Dim strErrore As String
            strErrore = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        Finally
        End Try
    End Sub

    Public Overridable Sub cmdContoFiltroCorr_Click(sender As Object, e As EventArgs) Handles cmdContoFiltroCorr.Click
        Try
            VisFiltro("Conto")
        Catch ex As Exception
            Dim strErrore As String
            strErrore = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        Finally
        End Try
    End Sub

    ''' <summary>
    ''' Delegates to the toolbar reload handler, passing Me and no event args.
    ''' </summary>
    Public Overridable Sub cmdRicarica1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRicarica1.Click
        Try
            tlbRicaricaGriglia_ItemClick(Me, Nothing)
        Catch ex As Exception
            Dim strErrore As String
            strErrore = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        Finally
        End Try
    End Sub

    ''' <summary>
    ''' Same flow as ContoCaricaGriglia, except that a new search first validates the warehouse
    ''' options and prefixes them to strWhere. Stored history entries already carry the prefix, so
    ''' they are passed through unchanged when bDaRecent is True.
    ''' </summary>
    Public Overridable Function ArtiCaricaGriglia(ByVal strWhere As String, ByVal bDaRecent As Boolean) As Boolean
        Dim ndr As DataRow
        Dim nLivello As Integer
        ' -1 ignore warehouses, 0 all warehouses, 1 only the listed ones. If no option is checked,
        ' the value stays -1.
        Dim nMagazSolo As Integer = -1

        Try
            VisualizzaOggetto(pnArticoli)
            Me.Cursor = System.Windows.Forms.Cursors.WaitCursor

            If Not bDaRecent Then
                ' campo "Solo Magazzini"
                If opMagazIgnora.Checked Then
                    nMagazSolo = -1
                End If
                If opMagazTutti.Checked Then
                    nMagazSolo = 0
                End If
                If opMagazSolo.Checked Then
                    nMagazSolo = 1
                End If

                ' "Only some warehouses" needs a non-empty list that contains only digits, spaces
                ' and commas.
                If nMagazSolo = 1 Then
                    If Me.edMagazSolo.Text.Trim = "" Then
                        oApp.MsgBoxErr(oApp.Tr(Me, 129186680837294922, "Attenzione: con selezionato 'Solo alcuni magazzini' è necessario indicare i codici dei magazzini, separati da ','"))
                        ArtiCaricaGriglia = False
                        Exit Function
                    Else
                        Me.edMagazSolo.Text = Me.edMagazSolo.Text.Trim
                        ' Se presente lo tolgo in fondo alla lista magazzini
                        If Strings.Right(Me.edMagazSolo.Text, 1) = "," Then
                            Me.edMagazSolo.Text = Me.edMagazSolo.Text.Substring(0, Me.edMagazSolo.Text.Length - 1).Trim
                        End If
                        ' Verifico sia una stringa costituita da numeri, spazi e separatore (',')
                        If Not (IsNumeric(Me.edMagazSolo.Text.Replace(" ", "").Replace(",", ""))) Then
                            oApp.MsgBoxErr(oApp.Tr(Me, 129186683263339843, "Attenzione: nel campo 'Solo alcuni magazzini' è necessario indicare solo codici magazzini separati da ','"))
                            ArtiCaricaGriglia = False
                            Exit Function
                        End If
                    End If
                End If
                ' Builds "mode§warehouses§test§where", for example "1§1, 2§value§original where".
                ' cmdArticoAggiorna_Click strips these three fields off again, so the separator
                ' and field order must stay in step with it.
                strWhere = nMagazSolo.ToString + "§" + Me.edMagazSolo.Text + "§" + Me.cbTestEsist.SelectedValue + "§" + strWhere
            End If

            ' Apro articoli
            If Not (oCleKons.Apri("ARTICOLI", DittaCorrente, strWhere, dsArti)) Then
                ArtiCaricaGriglia = False
                Exit Function

            Else
                dcArti.DataSource = dsArti.Tables("ARTICO")
                ' setto i colori delle celle
                For Each ndr In dsArti.Tables("ARTICO").Rows
                    AssegnaColoriGrigliaArti(ndr)
                Next
                ' accetto le modifiche ai dati della tabella
                dsArti.AcceptChanges()
                dcArti.ResetBindings(False)
                dcArti.MoveFirst()
                grArti.DataSource = dcArti
            End If


            ' Memorizzo le Query da dove è possibile riprendere
            If Not bDaRecent And dsArti.Tables("ARTICO").Rows.Count > 0 Then
                ' Se gia' ci sono delle query da dove siamo arrivati adesso
                ' cancello queste ultime e inserisco la nuovo
                If arArti.Count > 0 Then
                    ' cancello elementi successivi alla mia posizione nell'array
                    For nLivello = nArtiQueryCorrente + 1 To arArti.Count - 1
                        arArti.RemoveAt(arArti.Count - 1)
                    Next
                End If
                ' cancellare il primo elemento quando ci sono piu' di 20 query in memoria
                If arArti.Count > 19 Then
                    arArti.RemoveAt(0)
                End If
                ' Aggiungo la nuova query in memoria
                arArti.Add(strWhere)
                nArtiQueryCorrente = arArti.Count - 1
            End If

            ' Per bloccare/abbloccare precedente e successivo
            ArtiBloccasbloccaPrecSucc()
            ArtiCaricaGriglia = True
        Catch ex As Exception
            Dim strErrore As String
            strErrore = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        Finally
            Me.Cursor = System.Windows.Forms.Cursors.Default
        End Try

    End Function

    ''' <summary>
    ''' Mirrors ContoBloccasbloccaPrecSucc for arArti and nArtiQueryCorrente.
    ''' </summary>
    Public Overridable Function ArtiBloccasbloccaPrecSucc() As Boolean
        Try
            Me.cmdArtiPrec.Enabled = False
            Me.cmdArtiSucc.Enabled = False
            Me.cmdArtiFiltroCorr.Enabled = False
            ' memorizzato almeno uno step di query 
            If arArti.Count > 1 Then
                ' non sono all'ultima posizione, quindi posso andare avanti
                If nArtiQueryCorrente < arArti.Count - 1 Then
                    GctlSetVisEnab(cmdArtiSucc, False)
                End If
                ' non sono alla prima posizione, quindi posso retrocedere
                If nArtiQueryCorrente > 0 Then
                    GctlSetVisEnab(cmdArtiPrec, False)
                End If
            End If
            ' c'e' almeno uno step memorizzato di query quindi posso usare filtro
            If arArti.Count > 0 Then
                GctlSetVisEnab(cmdArtiFiltroCorr, False)
            End If
            ' Visualizzo la posizione nella label sopra la lista
            Me.lbArtiPosiz.Text = CLN__STD.NTSCStr(nArtiQueryCorrente + CLN__STD.NTSCInt(IIf(arArti.Count > 0, 1, 0))) & "/" & CLN__STD.NTSCStr(arArti.Count)
            ArtiBloccasbloccaPrecSucc = True
        Catch ex As Exception
            Dim strErrore As String
            strErrore = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        Finally
        End Try

    End Function

    ''' <summary>
    ''' Leaving "only some warehouses" clears the list as well as disabling it, so no stale codes go
    ''' into the next search prefix.
    ''' </summary>
    Public Overridable Sub opMagazSolo_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opMagazSolo.CheckedChanged
        Try
            If Me.opMagazSolo.Checked Then
                GctlSetVisEnab(edMagazSolo, False)
            Else
                Me.edMagazSolo.Text = ""
                Me.edMagazSolo.Enabled = False
            End If
        Catch ex As Exception
            Dim strErrore As String

            strErrore = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    ''' <summary>
    ''' Warehouse and price list are set to 0 on the zoom options before opening ZOOMARTICO. An
    ''' empty strIn afterwards means the zoom was cancelled.
    ''' </summary>
    Public Overridable Sub cmdArtiSelez_Click(sender As Object, e As EventArgs) Handles cmdArtiSelez.Click
        Dim olePB As New CLE__PATB
        Try
            olePB.bVisGriglia = False
            strIn = ""
            olePB.nMagaz = 0
            olePB.nListino = 0
            ZoomStrIn("ZOOMARTICO", DittaCorrente, olePB)
            If strIn = "" Then
                ' L'utente ha premuto su cancella o su Esci 'X' 
                ' -> non fa nulla
            Else
                ArtiCaricaGriglia(strIn, False)
            End If
        Catch ex As Exception
            Dim strErrore As String
            strErrore = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        Finally
        End Try
    End Sub

    ''' <summary>
    ''' Stored entries already include the option prefix, and True passes them through without
    ''' adding it again.
    ''' </summary>
    Public Overridable Sub cmdArtiPrec_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdArtiPrec.Click
        Try
            ' Non sono alla prima posizione, quindi posso retrocedere
            If nArtiQueryCorrente > 0 Then
                nArtiQueryCorrente -= 1
            End If
            ' Throws when arArti is empty; the Catch handles it.
            ArtiCaricaGriglia(arArti(nArtiQueryCorrente).ToString, True)
        Catch ex As Exception
            Dim strErrore As String
            strErrore = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        Finally
        End Try
    End Sub

    Public Overridable Sub cmdArtiSucc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdArtiSucc.Click
        Try
            ' Non sono all'ultima posizione, quindi posso andare avanti
            If nArtiQueryCorrente < arArti.Count - 1 Then
                nArtiQueryCorrente += 1
            End If
            ArtiCaricaGriglia(arArti(nArtiQueryCorrente).ToString, True)
        Catch ex As Exception
            Dim strErrore As String
            strErrore = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        Finally
        End Try
    End Sub

    ''' <summary>
    ''' Reruns the current article search with the option fields as they stand now. It does so by
    ''' cutting the three prefix fields off the stored entry and calling with bDaRecent = False.
    ''' </summary>
    Public Overridable Sub cmdArticoAggiorna_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdArticoAggiorna.Click
        Dim strWhere As String = ""

        Try
            ' Se la lista delle query è già vuota mi fermo
            If arArti.Count = 0 Then
                oApp.MsgBoxErr(oApp.Tr(Me, 129186727144326172, "Ancora non è stata fatta nessuna ricerca di articoli. Operazione annullata"))
                Exit Sub
            End If
            ' Each Substring drops everything up to and including the next "§". Example:
            ' "1§5§v§where" becomes "5§v§where", then "v§where", then "where".
            strWhere = arArti(nArtiQueryCorrente).ToString
            strWhere = strWhere.Substring(strWhere.IndexOf("§") + 1)
            strWhere = strWhere.Substring(strWhere.IndexOf("§") + 1)
            strWhere = strWhere.Substring(strWhere.IndexOf("§") + 1)
            ' Because bDaRecent is False, the rerun truncates any forward history and is appended
            ' as a new entry.
            ArtiCaricaGriglia(strWhere, False)

        Catch ex As Exception
            Dim strErrore As String
            strErrore = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    Public Overridable Sub cmdArtiFiltroCorr_Click(sender As Object, e As EventArgs) Handles cmdArtiFiltroCorr.Click
        Try
            VisFiltro("Articoli")
        Catch ex As Exception
            Dim strErrore As String
            strErrore = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        Finally
        End Try
    End Sub

    Public Overridable Sub grvArti_CustomDrawCell(sender As Object, e As DevExpress.XtraGrid.Views.Base.RowCellCustomDrawEventArgs) Handles grvArti.CustomDrawCell
        Try
        Catch ex As Exception
            Dim strErrore As String
            strErrore = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    ''' <summary>
    ''' On a left-button drag, collects the rows marked xx_asel = 'S' and starts a copy drag from
    ''' grOrd, carrying them as one string. The drag does not start if no row is selected or any row
    ''' fails a check.
    ''' </summary>
    Public Overridable Sub grArti_MouseMove(sender As Object, e As MouseEventArgs) Handles grArti.MouseMove
        Dim array_() As DataRow = Nothing, nCicli As Integer = 0
        Dim strDoDragI As String = "BNDKKONS:Articoli|"

        Try
            If e.Button <> MouseButtons.Left Then Exit Sub
            ' Pending edits on ARTICO are committed before the selection is read.
            dsArti.Tables("ARTICO").AcceptChanges()
            array_ = dsArti.Tables("ARTICO").Select("xx_asel = 'S'")
            If array_.Length = 0 Then Exit Sub
            For nCicli = 0 To array_.Length - 1
                ' A row with zero order quantity, no supplier or warehouse 0 stops the whole drag
                ' with a message.
                If CLN__STD.NTSCDec(array_(nCicli)("xx_aqtaord")) = 0 Then
                    oApp.MsgBoxErr(oApp.Tr(Me, 129684315926368196, "ATTENZIONE: sono state selezionate delle righe con quantità da ordinare uguale a 0. Operazione interrotta."))
                    Exit Sub
                End If
                If CLN__STD.NTSCInt(array_(nCicli)("xx_aforn")) = 0 Then
                    oApp.MsgBoxErr(oApp.Tr(Me, 129684316526457271, "ATTENZIONE: sono state selezionate delle righe senza cliente/fornitore. Operazione interrotta."))
                    Exit Sub
                End If
                If CLN__STD.NTSCDec(array_(nCicli)("xx_magaz")) = 0 Then
                    oApp.MsgBoxErr(oApp.Tr(Me, 129684324222354806, "ATTENZIONE: sono state selezionate delle righe con magazzino uguale a 0. Operazione interrotta."))
                    Exit Sub
                End If
                ' Each row is compared with the row before it, so every selected row must have the
                ' same supplier.
                If nCicli > 0 Then
                    If CLN__STD.NTSCStr(array_(nCicli)("xx_aforn")) <> CLN__STD.NTSCStr(array_(nCicli - 1)("xx_aforn")) Then
                        oApp.MsgBoxErr(oApp.Tr(Me, 129684316342076929, "ATTENZIONE: sono state selezionate delle righe con cliente/fornitore diverso. Operazione interrotta."))
                        Exit Sub
                    End If
                End If
                ' Each row adds "codart;fase;forn;delivery date;magaz;qty|" after the
                ' "BNDKKONS:Articoli|" header. The quantity is formatted with oApp.FormatQta.
                strDoDragI &= array_(nCicli)("ar_codart").ToString & ";" & CLN__STD.NTSCInt(array_(nCicli)("xx_fase")).ToString & ";" & _
                        array_(nCicli)("xx_aforn").ToString & ";" & CLN__STD.NTSCDate(array_(nCicli)("xx_adatcons")).ToShortDateString & ";" & array_(nCicli)("xx_magaz").ToString & _
                        ";" & CLN__STD.NTSCDec(array_(nCicli)("xx_aqtaord")).ToString(oApp.FormatQta) & "|"
            Next
            ' Drops the final "|", so the string ends with the last row's quantity.
            strDoDragI = strDoDragI.Substring(0, strDoDragI.Length - 1)
            ' The drag is started on grOrd, not on grArti where the mouse is moving.
            grOrd.DoDragDrop(strDoDragI, DragDropEffects.Copy)

        Catch ex As Exception
            Dim strErrore As String
            strErrore = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try


    End Sub

End Class
