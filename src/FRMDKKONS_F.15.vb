Partial Public Class FRMDKKONS_F
    Inherits SytaVan.FRM__CHIL

    'riferimento al CLE

    '*** MAgazzino
    'array per la gestione delle query Successiva/precedente (magazzino)
    'Indice della query corrente (nelle query precedent/successiva)

    '*** Scadenze
    'Dataset che conterrà le scadenze da visualizzare
    'Datacontroler di collegamento tra dataset e griglia
    'implementazione "Query successiva/precedente"
    'array per la gestione delle query Successiva/precedente (Scadenze)
    'Indice della query corrente (nelle query precedent/successiva)


#Region "Movimenti magazzino"

#Region "Gestione Bottoni di selezione"
    Public Overridable Function MagBloccasbloccaPrecSucc() As Boolean
        Dim strMsgErr As String

        Try

            '/ implementazione "Query successiva/precedente"
            Me.cmdMagPrec.Enabled = False
            Me.cmdMagSucc.Enabled = False
            Me.cmdMagFiltroCorr.Enabled = False
            ' Prec and Succ are switched on only when there is more than one query, and only in
            ' the direction that has one.
            If arMag.Count > 1 Then
                'Nascondi il tasto successivo se è l'ultimo valore dell'array
                If nMagQueryCorrente < (arMag.Count - 1) Then
                    GctlSetVisEnab(cmdMagSucc, False)
                End If
                'Nascondi il tasto precedente se è il primo valore dell'array
                If nMagQueryCorrente > 0 Then
                    GctlSetVisEnab(cmdMagPrec, False)
                End If
            End If
            If (arMag.Count > 0) Then
                GctlSetVisEnab(cmdMagFiltroCorr, False)
            End If
            ' The position shown is 1-based. With 5 queries and index 2 it reads "3/5"; with no
            ' history it reads "0/0".
            Me.lbMagPosiz.Text = NTSCStr(nMagQueryCorrente + NTSCInt(IIf(arMag.Count > 0, 1, 0))) & "/" & NTSCStr(arMag.Count)

            Return True
        Catch ex As Exception
            strMsgErr = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Function

#End Region


    Public Overridable Sub cmdMagSelez_Click(sender As Object, e As EventArgs) Handles cmdMagSelez.Click

        Dim frmkrmag As FRMDKSEDO = Nothing
        Dim clkrmag As CLE__CLDP = Nothing

        '/routine gestione errore
        Try
            '/istanza del frm dei clienti e dei parametri passati
            frmkrmag = CType(NTSNewFormModal("FRMDKSEDO"), FRMDKSEDO)
            clkrmag = New CLE__CLDP

            '/inizializzo passando il menu il cldp da restituire 
            frmkrmag.Init(oMenu, clkrmag, DittaCorrente, Nothing)
            '/mostro il FRM e aspetto
            frmkrmag.ShowDialog()

            '/controlli successivi all'uscita del FRM
            If clkrmag.strParam = "" Then Exit Sub

            MagCaricaGriglia(clkrmag.strParam, False)

            Exit Sub
        Catch ex As Exception
            '/messaggio di errore
            GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        Finally
            '/deistanzia l'oggetto frm dell'anagrafica
            If Not (frmkrmag Is Nothing) Then frmkrmag.Dispose()
            frmkrmag = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Pulsante precedente. Si trova sulla destra della barra del numero di articoli
    ''' presenti nel dataset, usato per visualizzare lo stesso da cui si proviene.
    ''' </summary>
    ''' <remarks></remarks>
    Public Overridable Sub cmdMagPrec_Click(sender As Object, e As EventArgs) Handles cmdMagPrec.Click

        Try
            'Decrementa il valore
            If nMagQueryCorrente > 0 Then
                nMagQueryCorrente -= 1
            End If

            'carico la griglia
            MagCaricaGriglia(arMag.Item(nMagQueryCorrente).ToString, True)

        Catch ex As Exception
            GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    ''' <summary>
    ''' Pulsante successivo. Si trova sulla destra della barra del numero di articoli
    ''' presenti nel dataset, usato per visualizzare lo stesso da cui si proviene.
    ''' </summary>
    ''' <remarks></remarks>
    Public Overridable Sub cmdMagSucc_Click(sender As Object, e As EventArgs) Handles cmdMagSucc.Click

        Try
            'Incrementa il valore
            If nMagQueryCorrente < (arMag.Count - 1) Then
                nMagQueryCorrente += 1
            End If

            'carico la griglia
            MagCaricaGriglia(arMag.Item(nMagQueryCorrente).ToString, True)

        Catch ex As Exception
            GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    Public Overridable Sub cmdMagFiltroCorr_Click(sender As Object, e As EventArgs) Handles cmdMagFiltroCorr.Click

        '/routine gestione errore
        Try
            '/visualizzo il filtro del frm puntato
            VisFiltro("Magaz")

            Exit Sub
        Catch ex As Exception
            '/messaggio di errore
            GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    Public Overridable Sub cmdRicarica4_Click(sender As Object, e As EventArgs) Handles cmdRicarica4.Click
        '/routine gestione errore
        Try
            ' This reload and cmdRicarica5 both run the same toolbar reload with no event args.
            tlbRicaricaGriglia_ItemClick(Me, Nothing)

            Exit Sub
        Catch ex As Exception
            '/messaggio di errore
            GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    Public Overridable Sub grvMag_NTSBeforeRowUpdate(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.RowAllowEventArgs) Handles grvMag.NTSBeforeRowUpdate
        Try
            '/controllo che la riga non sia nulla
            If Not tlbMagAbilitaModificheDoc.Checked Then Exit Sub
            If grvMag.NTSGetCurrentDataRow Is Nothing Then Exit Sub
            ' A row with no pending change needs no save.
            If grvMag.NTSGetCurrentDataRow.RowState = DataRowState.Unchanged Then Exit Sub

            If NTSCStr(grvMag.NTSGetCurrentDataRow.Item("tm_scorpo")) = "S" Or NTSCInt(grvMag.NTSGetCurrentDataRow.Item("tm_valuta")) <> 0 Then
                ' The price is compared with its original version, so changes to other columns
                ' alone pass this check.
                If NTSCDec(grvMag.NTSGetCurrentDataRow.Item("mm_prezzo")) <> NTSCDec(grvMag.NTSGetCurrentDataRow.Item("mm_prezzo", DataRowVersion.Original)) Then
                    oApp.MsgBoxErr(oApp.Tr(Me, 129684400222844350, "Nei documenti IVA compresa e/o in valuta diversa da 0 il prezzo non può essere modificato"))
                    ' RejectChanges restores the whole row, not just the price.
                    grvMag.NTSGetCurrentDataRow.RejectChanges()
                    Exit Sub
                End If
            End If

            ' These document types are refused even after the price check has passed.
            If NTSCStr(grvMag.NTSGetCurrentDataRow.Item("tm_tipork")) = "U" Or _
                NTSCStr(grvMag.NTSGetCurrentDataRow.Item("tm_tipork")) = "D" Or _
                NTSCStr(grvMag.NTSGetCurrentDataRow.Item("tm_tipork")) = "K" Or _
                NTSCStr(grvMag.NTSGetCurrentDataRow.Item("tm_tipork")) = "(" Or _
                NTSCStr(grvMag.NTSGetCurrentDataRow.Item("tm_tipork")) = "£" Or _
                NTSCStr(grvMag.NTSGetCurrentDataRow.Item("tm_tipork")) = "I" Or _
                NTSCStr(grvMag.NTSGetCurrentDataRow.Item("tm_tipork")) = "P" Then
                oApp.MsgBoxErr(oApp.Tr(Me, 129684401280622214, "Non è possibile modificare dati in documenti di tipo 'Scarico a produzione' e documenti differiti"))
                Exit Sub
            End If

            '/messaggio di attesa
            Me.Cursor = Cursors.WaitCursor

            ' The row is saved through the CLE. On failure the user's edit is rolled back.
            If Not oCleKons.ModificaRigaVeboll(grvMag.NTSGetCurrentDataRow) Then
                'setto i valori originali
                grvMag.NTSGetCurrentDataRow.RejectChanges()
            Else
                'Accetto le modifiche
                grvMag.NTSGetCurrentDataRow.AcceptChanges()
            End If

            Exit Sub
        Catch ex As Exception
            '/messaggio di errore
            GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        Finally
            '/messaggio di attesa
            Me.Cursor = Cursors.Default
        End Try
    End Sub
#End Region

#Region "Scadenze"
    Public Overridable Function ScadCaricaGriglia(ByVal strWhere As String, ByVal bDaRecent As Boolean) As Boolean
        Try
            Return ScadCaricaGriglia(strWhere, bDaRecent, True)
        Catch ex As Exception
            GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        Finally
            '/messaggio di attesa
            Me.Cursor = Cursors.Default
        End Try
    End Function


    ''' <summary>
    ''' Carica la griglia delle scadenze
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks>
    ''' </remarks>
    Public Overridable Function ScadCaricaGriglia(ByVal strWhere As String, ByVal bDaRecent As Boolean, bRiapriRB As Boolean) As Boolean
        Dim strMsgErr As String
        'routine di gestione errori
        Try
            Dim oReturn As Object = Nothing
            Dim Params As New ArrayList(New Object() {strWhere, bDaRecent, bRiapriRB})
            ' When a custom class handles this method, its result is returned and nothing below
            ' runs.
            If CLN__STD.CheckInvokeCustomFunction(CustomClass, Me, System.Reflection.MethodBase.GetCurrentMethod(), Params, oReturn) Then Return CBool(oReturn)

            '/nel caso lo schedario fosse nascosto lo visualizzo
            VisualizzaOggetto(pnScadenze)

            ' This is a plain text match. A filter that writes the condition with other spacing or
            ' quoting still gets the warning.
            If strWhere.IndexOf("sc_flsaldato='N'") = -1 And bRiapriRB Then
                oApp.MsgBoxInfo(oApp.Tr(Me, 129449155390136719, "ATTENZIONE: visualizzando ANCHE le RB emesse non scadute insieme a scadenze SALDATE saldate è possibile che alcune scadenze vengano visualizzate più volte"))
            End If

            '/messaggio di attesa
            Me.Cursor = Cursors.WaitCursor

            '/apro il documento al dataset passatto e lancio il filtro nel where
            If Not oCleKons.Apri("SCADENZE", DittaCorrente, IIf(bRiapriRB, "S§", "N§").ToString & strWhere, dsScad) Then

                Return False
            End If

            '/collego il data contorller al dataset e alla griglia
            dcScad.DataSource = dsScad.Tables("SCADEN")

            For Each dr As DataRow In dsScad.Tables("SCADEN").Rows
                AssegnaColoriGrigliaScad(dr)
            Next
            ' Accepting here clears the Modified state left by the colour columns on every row, so
            ' the loaded data has no pending changes.
            dsScad.AcceptChanges()

            dcScad.ResetBindings(False)
            dcScad.MoveFirst()
            grScad.DataSource = dcScad

            ' Only a new search extends the history; stepping back and forth passes bDaRecent True
            ' and leaves it untouched. A search with no rows is recorded only while the history is
            ' still empty.
            If bDaRecent = False And (dsScad.Tables("SCADEN").Rows.Count > 0 Or arScad.Count = 0) Then
                'implementazione "Query successiva/precedente"
                If arScad.Count > 0 Then
                    'Elimina i vacoli successivi alla posizione corrente
                    For i As Integer = nScadQueryCorrente + 1 To arScad.Count - 1
                        arScad.RemoveAt(arScad.Count - 1)
                    Next
                End If
                ' Dropping the oldest entry before adding keeps the history at no more than 20
                ' queries.
                If arScad.Count > 19 Then arScad.RemoveAt(0)
                arScad.Add(strWhere)
                ' The new query is always last, so Next is off until the user steps back.
                nScadQueryCorrente = arScad.Count - 1
            End If
            ScadBloccasbloccaPrecSucc()

            Return True
        Catch ex As Exception
            strMsgErr = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        Finally
            '/messaggio di attesa
            Me.Cursor = Cursors.Default
        End Try
    End Function

    Public Overridable Function ScadBloccasbloccaPrecSucc() As Boolean
        Dim strMsgErr As String
        Try
            '/ implementazione "Query successiva/precedente"
            Me.cmdScadPrec.Enabled = False
            Me.cmdScadSucc.Enabled = False
            Me.cmdScadFiltroCorr.Enabled = False
            ' Same logic as MagBloccasbloccaPrecSucc, applied to the due date history.
            If arScad.Count > 1 Then
                'Nascondi il tasto successivo se è l'ultimo valore dell'array
                If nScadQueryCorrente < (arScad.Count - 1) Then
                    GctlSetVisEnab(cmdScadSucc, False)
                End If
                'Nascondi il tasto precedente se è il primo valore dell'array
                If nScadQueryCorrente > 0 Then
                    GctlSetVisEnab(cmdScadPrec, False)
                End If
            End If
            If (arScad.Count > 0) Then
                GctlSetVisEnab(cmdScadFiltroCorr, False)
            End If
            ' Same rule as the stock label: index 2 of 5 shows "3/5", an empty history shows
            ' "0/0".
            Me.lbScadPosiz.Text = NTSCStr(nScadQueryCorrente + NTSCInt(IIf(arScad.Count > 0, 1, 0))) & "/" & NTSCStr(arScad.Count)

            Return True
        Catch ex As Exception
            strMsgErr = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Function

    Public Overridable Sub cmdScadSelez_Click(sender As Object, e As EventArgs) Handles cmdScadSelez.Click
        Dim frmdkresc As FRMDKSESC = Nothing
        Dim cldp As CLE__CLDP = Nothing

        '/routine gestione errore
        Try
            '/istanza del frm dei clienti e dei parametri passati

            frmdkresc = CType(NTSNewFormModal("FRMDKSESC"), FRMDKSESC)
            cldp = New CLE__CLDP

            '/inizializzo passando il menu il cldp da restituire 
            frmdkresc.Init(oMenu, cldp, DittaCorrente, Nothing)

            '/mostro il FRM e aspetto
            frmdkresc.ShowDialog()

            '/controlli successivi all'uscita del FRM
            If cldp.strParam = "" Then Exit Sub

            ' The checkbox decides whether issued RB that are not yet due are reopened.
            ScadCaricaGriglia(cldp.strParam, False, Me.ckRbEmesseNoScad.Checked)

            Exit Sub

        Catch ex As Exception
            '/messaggio di errore
            GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        Finally
            '/deistanzia l'oggetto frm dell'anagrafica
            If Not (frmdkresc Is Nothing) Then frmdkresc.Dispose()
            frmdkresc = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Torna all'ultima query -1
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Public Overridable Sub cmdScadPrec_Click(sender As Object, e As EventArgs) Handles cmdScadPrec.Click
        Try
            'implementazione "Query successiva/precedente"
            'Decrementa il valore
            If nScadQueryCorrente > 0 Then
                nScadQueryCorrente -= 1
            End If

            ' Passing True as bDaRecent keeps the history unchanged while stepping back.
            ScadCaricaGriglia(arScad.Item(nScadQueryCorrente).ToString, True, Me.ckRbEmesseNoScad.Checked)
        Catch ex As Exception
            GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    ''' <summary>
    ''' Carica il successivo dalla collezione
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Public Overridable Sub cmdScadSucc_Click(sender As Object, e As EventArgs) Handles cmdScadSucc.Click
        Try
            'implementazione "Query successiva/precedente"
            'Incrementa il valore
            If nScadQueryCorrente < (arScad.Count - 1) Then
                nScadQueryCorrente += 1
            End If

            ' Passing True as bDaRecent keeps the history unchanged while stepping forward.
            ScadCaricaGriglia(arScad.Item(nScadQueryCorrente).ToString, True, Me.ckRbEmesseNoScad.Checked)
        Catch ex As Exception
            GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    Public Overridable Sub ckRbEmesseNoScad_CheckedChanged(sender As Object, e As EventArgs) Handles ckRbEmesseNoScad.CheckedChanged
        Try
            ' With no query in the history there is nothing to reload for the new checkbox state.
            If arScad Is Nothing OrElse arScad.Count = 0 Then Exit Sub
            ' The current query is rerun with the new checkbox value without adding a history
            ' entry.
            ScadCaricaGriglia(arScad.Item(nScadQueryCorrente).ToString, True, Me.ckRbEmesseNoScad.Checked)
        Catch ex As Exception
            GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try

    End Sub

    Public Overridable Sub cmdScadFiltroCorr_Click(sender As Object, e As EventArgs) Handles cmdScadFiltroCorr.Click
        '/routine gestione errore
        Try
            '/visualizzo il filtro del frm puntato
            VisFiltro("Scadenze")

            Exit Sub
        Catch ex As Exception
            '/messaggio di errore
            GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    Public Overridable Sub cmdRicarica5_Click(sender As Object, e As EventArgs) Handles cmdRicarica5.Click
        '/routine gestione errore
        Try
            tlbRicaricaGriglia_ItemClick(Me, Nothing)

            Exit Sub
        Catch ex As Exception
            '/messaggio di errore
            GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    Public Overridable Sub grvScad_CustomDrawCell(sender As Object, e As DevExpress.XtraGrid.Views.Base.RowCellCustomDrawEventArgs) Handles grvScad.CustomDrawCell
        Try

            Exit Sub
        Catch ex As Exception
            '/messaggio di errore
            GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    Public Overridable Function AssegnaColoriGrigliaScad(ByRef dtrT As DataRow) As Boolean
        Dim strMsgErr As String
        Dim decValsuMdv As Decimal = 0, decNumVunitario As Decimal = 0

        Try
            If dtrT Is Nothing Then
                Return True
            End If
            ' The row state is taken before the colour columns are written, so a row that was
            ' Unchanged can be set back to Unchanged at the end and does not look edited to the
            ' grid.
            Dim stdRowState As DataRowState = dtrT.RowState

            ' Only the first column is checked because all seven are always added together, once
            ' per table.
            If Not dsScad.Tables("SCADEN").Columns.Contains("backcolor_sc_importo") Then
                dsScad.Tables("SCADEN").Columns.Add("backcolor_sc_importo", GetType(System.Int32))
                dsScad.Tables("SCADEN").Columns.Add("backcolor_sc_importoda", GetType(System.Int32))
                dsScad.Tables("SCADEN").Columns.Add("backcolor_sc_impvalda", GetType(System.Int32))
                dsScad.Tables("SCADEN").Columns.Add("backcolor_sc_datsca", GetType(System.Int32))
                dsScad.Tables("SCADEN").Columns.Add("backcolor_xx_codpaga", GetType(System.Int32))
                dsScad.Tables("SCADEN").Columns.Add("backcolor_sc_insolu", GetType(System.Int32))
                dsScad.Tables("SCADEN").Columns.Add("backcolor_sc_numratarif", GetType(System.Int32))
            End If
            ' Every colour starts at -1, the ARGB value of opaque white, so only the conditions
            ' below set a colour.
            dtrT.Item("backcolor_sc_importo") = -1
            dtrT.Item("backcolor_sc_importoda") = -1
            dtrT.Item("backcolor_sc_impvalda") = -1
            dtrT.Item("backcolor_sc_datsca") = -1
            dtrT.Item("backcolor_xx_codpaga") = -1
            dtrT.Item("backcolor_sc_insolu") = -1
            dtrT.Item("backcolor_sc_numratarif") = -1

            'Colore Importo scadneza a seconda del dare o avere
            If NTSCStr(dtrT.Item("sc_darave")) = "" Then
                Return True
            ElseIf (NTSCStr(dtrT.Item("sc_darave")) = "A" And NTSCDec(dtrT.Item("sc_importoda")) > 0) _
            Or (NTSCStr(dtrT.Item("sc_darave")) = "D" And NTSCDec(dtrT.Item("sc_importoda")) < 0) Then
                'rosso per i negativi
                dtrT.Item("backcolor_sc_importo") = Color.LightCoral.ToArgb
                dtrT.Item("backcolor_sc_importoda") = Color.LightCoral.ToArgb
                dtrT.Item("backcolor_sc_impvalda") = Color.LightCoral.ToArgb
            Else
                'Verde per i positivi
                dtrT.Item("backcolor_sc_importo") = Color.MediumSeaGreen.ToArgb
                dtrT.Item("backcolor_sc_importoda") = Color.MediumSeaGreen.ToArgb
                dtrT.Item("backcolor_sc_impvalda") = Color.MediumSeaGreen.ToArgb
            End If

            ' Due date colours apply only to unsettled rows. Settled rows keep -1.
            If NTSCStr(dtrT.Item("sc_flsaldato")) = "N" Then
                ' Both sides go through the short date string, so the time of day is dropped and a
                ' payment due today is not red.
                If NTSCDate(dtrT.Item("sc_datsca")) < NTSCDate(DateTime.Now.ToShortDateString) Then
                    'ROSSO data scadenza minore dela data di sistema 
                    dtrT.Item("backcolor_sc_datsca") = Color.LightCoral.ToArgb
                ElseIf NTSCDate(dtrT.Item("sc_datsca")).AddDays(-7) <= NTSCDate(DateTime.Now.ToShortDateString) Then
                    ' o ARANCIO se manca meno di una settimana)
                    dtrT.Item("backcolor_sc_datsca") = Color.Orange.ToArgb
                Else
                    'colore di sistema
                End If
            End If

            ' Payment types outside 1 to 5 keep -1.
            Select Case NTSCInt(dtrT.Item("sc_tippaga")) 'colori di inizio e fine
                Case 1 'Azzurro
                    dtrT.Item("backcolor_xx_codpaga") = Color.MediumTurquoise.ToArgb
                Case 2  'Verde
                    dtrT.Item("backcolor_xx_codpaga") = Color.MediumAquamarine.ToArgb
                Case 3  'Viole
                    dtrT.Item("backcolor_xx_codpaga") = Color.Thistle.ToArgb
                Case 4  'Marrone
                    dtrT.Item("backcolor_xx_codpaga") = Color.Tan.ToArgb
                Case 5  'Rosso
                    dtrT.Item("backcolor_xx_codpaga") = Color.RosyBrown.ToArgb
            End Select

            ' Any value other than "N", an empty one included, is coloured.
            If NTSCStr(dtrT.Item("sc_insolu")) <> "N" Then
                dtrT.Item("backcolor_sc_insolu") = Color.Orange.ToArgb
                dtrT.Item("backcolor_sc_numratarif") = Color.Orange.ToArgb
            End If


            ' Writing the colour values marks the row Modified; accepting it here undoes only
            ' that, and only for rows that had no pending edits before.
            If stdRowState = DataRowState.Unchanged Then
                dtrT.AcceptChanges()
            End If

            Return True
        Catch ex As Exception
            '/messaggio e di errore
            strMsgErr = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
            Exit Function
        End Try
    End Function
#End Region

End Class
