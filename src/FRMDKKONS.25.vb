' Drives the price-list and discount grids and the dashboard gauges of a form. Each grid is filled
' through oCleKons.Apri with a WHERE string chosen in the FRMDKSELI dialog. Every new filter that
' returns rows is pushed onto a history of at most twenty entries, and the previous/next buttons
' walk that history, reloading without changing it. The gauge part first splits the host panels
' into four equal quadrants, then asks oCleKons for each gauge's definition and value. If a value
' cannot be computed directly, it falls back to a datawarehouse analysis child form. Each member
' catches its own exceptions and reports them through GestError, so a Boolean function that fails
' returns False.
Imports SytaVan.CLN__STD
Imports SytaVan.CLN_SQL
Imports System.Data.SqlClient

Partial Public Class FRMDKKONS
    Inherits SytaVan.FRM__CHIL

#Region " Dichiarazioni "

    ' Dati listini

    ' Dati sconti

#End Region

#Region " Listini "

    ''' <summary>
    ''' Loads the LISTINI rows matching strWhere into grList and, unless bDaRecent is True, records
    ''' strWhere in the arList history. History navigation passes True, so replaying an old filter
    ''' keeps the index already set by the caller. Returns False if Apri fails or an exception is
    ''' caught, and the Finally restores the cursor in both cases.
    ''' </summary>
    Public Overridable Function ListCaricaGriglia(ByVal strWhere As String, ByVal bDaRecent As Boolean) As Boolean

        Try

            VisualizzaOggetto(pnListini)
            Me.Cursor = Cursors.WaitCursor

            ' On failure the rebinding below is skipped, so dcList keeps its previous data source.
            If oCleKons.Apri("LISTINI", DittaCorrente, strWhere, dsList) = False Then Return False

            dcList.DataSource = dsList.Tables("LISTINI")
            ' AcceptChanges marks the loaded rows as unchanged, and ResetBindings plus MoveFirst
            ' refresh the binding source and move it to the first row before the grid is attached.
            dsList.AcceptChanges()
            dcList.ResetBindings(False)
            dcList.MoveFirst()
            grList.DataSource = dcList

            ' Only a new filter that returned rows enters the history; an empty result is shown
            ' but not remembered.
            If Not bDaRecent And dsList.Tables("LISTINI").Rows.Count > 0 Then
                If arList.Count > 0 Then
                    ' Drops every entry after the current position before appending. Example: five
                    ' entries with current index 2 gives i = 3 to 4, so the last item is removed
                    ' twice, leaving indices 0 to 2. The bounds are evaluated once at loop entry,
                    ' so the counter serves only as a repeat count.
                    For i As Integer = nListQueryCorrente + 1 To arList.Count - 1
                        arList.RemoveAt(arList.Count - 1)
                    Next
                End If
                ' When twenty filters are already stored, the oldest is dropped so the add below
                ' leaves the count at twenty; the new entry then becomes current.
                If arList.Count > 19 Then arList.RemoveAt(0)
                arList.Add(strWhere)
                nListQueryCorrente = arList.Count - 1
            End If
            ListBloccasbloccaPrecSucc()

            Return True

        Catch ex As Exception
            Dim strRitorno As String = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)

        Finally
            Me.Cursor = Cursors.Default
        End Try

    End Function

    ''' <summary>
    ''' Refreshes the previous, next and current-filter buttons and the position label from arList
    ''' and nListQueryCorrente. All three buttons are disabled first, and each is passed to
    ''' GctlSetVisEnab only when the history allows that move, so no state from an earlier call
    ''' survives.
    ''' </summary>
    Public Overridable Function ListBloccasbloccaPrecSucc() As Boolean

        Try

            cmdListPrec.Enabled = False
            cmdListSucc.Enabled = False
            cmdListFiltroCorr.Enabled = False

            If arList.Count > 1 Then
                If nListQueryCorrente < arList.Count - 1 Then Call GctlSetVisEnab(cmdListSucc, False)
                If nListQueryCorrente > 0 Then Call GctlSetVisEnab(cmdListPrec, False)
            End If
            If arList.Count > 0 Then Call GctlSetVisEnab(cmdListFiltroCorr, False)

            ' Shows the 1-based position over the total, e.g. index 2 in a four-entry history
            ' reads 3/4; the +1 is added only when the history is not empty.
            lbListPosiz.Text = NTSCStr(nListQueryCorrente + NTSCInt(IIf(arList.Count > 0, 1, 0))) & "/" & NTSCStr(arList.Count)

            Return True

        Catch ex As Exception
            Dim strRitorno As String = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)

        End Try

    End Function

    ''' <summary>
    ''' Opens FRMDKSELI with bSconti False and loads the price-list grid with the WHERE string it
    ''' leaves in oclePar.strParam. An empty strParam reloads nothing, and the Finally disposes the
    ''' dialog on that early exit too.
    ''' </summary>
    Public Overridable Sub cmdListSelez_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdListSelez.Click

        Dim frmParam As FRMDKSELI = Nothing
        Dim oclePar As CLE__CLDP = Nothing

        Try

            frmParam = NTSNewFormModal("FRMDKSELI")
            oclePar = New CLE__CLDP
            frmParam.Init(oMenu, oclePar, DittaCorrente, Nothing)
            frmParam.bSconti = False
            frmParam.ShowDialog()

            If oclePar.strParam = "" Then Exit Sub

            ListCaricaGriglia(oclePar.strParam, False)

        Catch ex As Exception
            Dim strRitorno As String = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)

        Finally
            If Not frmParam Is Nothing Then frmParam.Dispose()
            frmParam = Nothing
        End Try

    End Sub

    ''' <summary>
    ''' Steps back one entry, never below zero, and replays that filter with bDaRecent True so the
    ''' history is not rewritten.
    ''' </summary>
    Public Overridable Sub cmdListPrec_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdListPrec.Click

        Try

            If nListQueryCorrente > 0 Then
                nListQueryCorrente = nListQueryCorrente - 1
            End If

            ListCaricaGriglia(arList.Item(nListQueryCorrente).ToString, True)

        Catch ex As Exception
            Dim strRitorno As String = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)

        End Try

    End Sub

    ''' <summary>
    ''' Steps forward one entry, stopping at the last one, and replays it; ListCaricaGriglia then
    ''' updates the label and buttons.
    ''' </summary>
    Public Overridable Sub cmdListSucc_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdListSucc.Click

        Try

            If nListQueryCorrente < arList.Count - 1 Then
                nListQueryCorrente = nListQueryCorrente + 1
            End If

            ListCaricaGriglia(arList.Item(nListQueryCorrente).ToString, True)

        Catch ex As Exception
            Dim strRitorno As String = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)

        End Try

    End Sub

    ''' <summary>
    ''' Hands the Listini section name to VisFiltro; the button is enabled only while the history
    ''' holds at least one filter.
    ''' </summary>
    Public Overridable Sub cmdListFiltroCorr_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdListFiltroCorr.Click

        Try

            VisFiltro("Listini")

        Catch ex As Exception
            Dim strRitorno As String = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)

        End Try

    End Sub

#End Region

#Region " Sconti "

    ''' <summary>
    ''' Mirror of ListCaricaGriglia for the SCONTI table, using dsSco, dcSco and grSco. It keeps a
    ''' separate arSco history with its own nScoQueryCorrente, so the two sections navigate
    ''' independently under the same recording, truncation and twenty-entry rules.
    ''' </summary>
    Public Overridable Function ScoCaricaGriglia(ByVal strWhere As String, ByVal bDaRecent As Boolean) As Boolean

        Try

            VisualizzaOggetto(pnSconti)
            Me.Cursor = Cursors.WaitCursor

            If oCleKons.Apri("SCONTI", DittaCorrente, strWhere, dsSco) = False Then Return False

            dcSco.DataSource = dsSco.Tables("SCONTI")
            dsSco.AcceptChanges()
            dcSco.ResetBindings(False)
            dcSco.MoveFirst()
            grSco.DataSource = dcSco

            If Not bDaRecent And dsSco.Tables("SCONTI").Rows.Count > 0 Then
                If arSco.Count > 0 Then
                    ' With four entries and index 1, i runs from 2 to 3, and the two removals
                    ' leave entries 0 and 1 before the new filter is appended at index 2.
                    For i As Integer = nScoQueryCorrente + 1 To arSco.Count - 1
                        arSco.RemoveAt(arSco.Count - 1)
                    Next
                End If
                If arSco.Count > 19 Then arSco.RemoveAt(0)
                arSco.Add(strWhere)
                nScoQueryCorrente = arSco.Count - 1
            End If
            ScoBloccasbloccaPrecSucc()

            Return True

        Catch ex As Exception
            Dim strRitorno As String = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)

        Finally
            Me.Cursor = Cursors.Default
        End Try

    End Function

    ''' <summary>
    ''' Next needs an entry after the current one, previous needs one before it, and current-filter
    ''' needs any entry at all.
    ''' </summary>
    Public Overridable Function ScoBloccasbloccaPrecSucc() As Boolean

        Try

            cmdScoPrec.Enabled = False
            cmdScoSucc.Enabled = False
            cmdScoFiltroCorr.Enabled = False

            If arSco.Count > 1 Then
                If nScoQueryCorrente < arSco.Count - 1 Then Call GctlSetVisEnab(cmdScoSucc, False)
                If nScoQueryCorrente > 0 Then Call GctlSetVisEnab(cmdScoPrec, False)
            End If
            If arSco.Count > 0 Then Call GctlSetVisEnab(cmdScoFiltroCorr, False)

            ' Same 1-based text as for price lists, e.g. index 0 in a one-entry history shows 1/1.
            lbScoPosiz.Text = NTSCStr(nScoQueryCorrente + NTSCInt(IIf(arSco.Count > 0, 1, 0))) & "/" & NTSCStr(arSco.Count)

            Return True

        Catch ex As Exception
            Dim strRitorno As String = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)

        End Try

    End Function

    ''' <summary>
    ''' Same selection flow as for price lists, but with bSconti True, and the result loads the
    ''' discount grid.
    ''' </summary>
    Public Overridable Sub cmdScoSelez_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdScoSelez.Click

        Dim frmParam As FRMDKSELI = Nothing
        Dim oclePar As CLE__CLDP = Nothing

        Try

            frmParam = NTSNewFormModal("FRMDKSELI")
            oclePar = New CLE__CLDP
            frmParam.Init(oMenu, oclePar, DittaCorrente, Nothing)
            frmParam.bSconti = True
            frmParam.ShowDialog()

            If oclePar.strParam = "" Then Exit Sub

            ScoCaricaGriglia(oclePar.strParam, False)

        Catch ex As Exception
            Dim strRitorno As String = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)

        Finally
            If Not frmParam Is Nothing Then frmParam.Dispose()
            frmParam = Nothing
        End Try

    End Sub

    ''' <summary>
    ''' Moves back in the discount history without passing the first entry and reloads it as a
    ''' replay.
    ''' </summary>
    Public Overridable Sub cmdScoPrec_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdScoPrec.Click

        Try

            If nScoQueryCorrente > 0 Then
                nScoQueryCorrente = nScoQueryCorrente - 1
            End If

            ScoCaricaGriglia(arSco.Item(nScoQueryCorrente).ToString, True)

        Catch ex As Exception
            Dim strRitorno As String = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)

        End Try

    End Sub

    ''' <summary>
    ''' Moves forward in the discount history up to the last entry and reloads it as a replay.
    ''' </summary>
    Public Overridable Sub cmdScoSucc_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdScoSucc.Click

        Try

            If nScoQueryCorrente < arSco.Count - 1 Then
                nScoQueryCorrente = nScoQueryCorrente + 1
            End If

            ScoCaricaGriglia(arSco.Item(nScoQueryCorrente).ToString, True)

        Catch ex As Exception
            Dim strRitorno As String = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)

        End Try

    End Sub

    ''' <summary>
    ''' Hands the Sconti section name to VisFiltro.
    ''' </summary>
    Public Overridable Sub cmdScoFiltroCorr_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdScoFiltroCorr.Click

        Try

            VisFiltro("Sconti")

        Catch ex As Exception
            Dim strRitorno As String = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)

        End Try

    End Sub

#End Region

#Region " Cruscotti e Grafici "

    ''' <summary>
    ''' Resizing runs before loading, so CaricaCruscotti works on panels already laid out for the
    ''' current parent size.
    ''' </summary>
    Public Overridable Sub RicaricaCruscotti()

        Try

            RicalcolaDimensioni()
            CaricaCruscotti()

        Catch ex As Exception
            Dim strRitorno As String = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)

        End Try

    End Sub

    ''' <summary>
    ''' Splits the parent of pnCruscotti and of pnGrafici into a 2x2 grid of equal panels. Example:
    ''' an 800 by 600 parent gives four 400 by 300 panels at (0,0), (400,0), (0,300) and (400,300).
    ''' A group whose container has no parent is left untouched.
    ''' </summary>
    Public Overridable Function RicalcolaDimensioni() As Boolean

        Dim nLarghezza As Integer
        Dim nAltezza As Integer

        Try

            If Not pnCruscotti.Parent Is Nothing Then

                ' The halves are computed in Decimal and converted back to Integer, and every
                ' panel in the group uses the same converted half for both size and offset.
                nLarghezza = NTSCInt(NTSCDec(pnCruscotti.Parent.Width) / 2D)
                nAltezza = NTSCInt(NTSCDec(pnCruscotti.Parent.Height) / 2D)

                pnCruscottiSxUp.Size = New System.Drawing.Size(nLarghezza, nAltezza)
                pnCruscottiDxUp.Size = New System.Drawing.Size(nLarghezza, nAltezza)
                pnCruscottiSxDw.Size = New System.Drawing.Size(nLarghezza, nAltezza)
                pnCruscottiDxDw.Size = New System.Drawing.Size(nLarghezza, nAltezza)

                pnCruscottiSxUp.Location = New System.Drawing.Point(0, 0)
                pnCruscottiDxUp.Location = New System.Drawing.Point(NTSCInt(nLarghezza), 0)
                pnCruscottiSxDw.Location = New System.Drawing.Point(0, NTSCInt(nAltezza))
                pnCruscottiDxDw.Location = New System.Drawing.Point(NTSCInt(nLarghezza), NTSCInt(nAltezza))

            End If

            If Not pnGrafici.Parent Is Nothing Then

                nLarghezza = NTSCInt(NTSCDec(pnGrafici.Parent.Width) / 2D)
                nAltezza = NTSCInt(NTSCDec(pnGrafici.Parent.Height) / 2D)

                pnGraficiTopSx.Size = New System.Drawing.Size(nLarghezza, nAltezza)
                pnGraficiTopDx.Size = New System.Drawing.Size(nLarghezza, nAltezza)
                pnGraficiBottomSx.Size = New System.Drawing.Size(nLarghezza, nAltezza)
                pnGraficiBottomDx.Size = New System.Drawing.Size(nLarghezza, nAltezza)

                pnGraficiTopSx.Location = New System.Drawing.Point(0, 0)
                pnGraficiTopDx.Location = New System.Drawing.Point(NTSCInt(nLarghezza), 0)
                pnGraficiBottomSx.Location = New System.Drawing.Point(0, NTSCInt(nAltezza))
                pnGraficiBottomDx.Location = New System.Drawing.Point(NTSCInt(nLarghezza), NTSCInt(nAltezza))

            End If

            Return True

        Catch ex As Exception
            Dim strRitorno As String = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)

        End Try

    End Function

    ''' <summary>
    ''' Refreshes the gauge definitions through GetDwcrus, then hides all four gauges behind a
    ''' translated loading message. Each gauge is then loaded and its layout applied by
    ''' GetDwlayoute, in the order SxUp, DxUp, SxDw, DxDw.
    ''' </summary>
    Public Overridable Sub CaricaCruscotti()

        Try

            GetDwcrus()

            ceCrusSxUp.Visible = False
            lbCrusSxUp.Text = oApp.Tr(Me, 129235911193943932, "#CARICAMENTO IN CORSO#")
            ceCrusDxUp.Visible = False
            lbCrusDxUp.Text = oApp.Tr(Me, 129235913172820572, "#CARICAMENTO IN CORSO#")
            ceCrusSxDw.Visible = False
            lbCrusSxDw.Text = oApp.Tr(Me, 129235913189540392, "#CARICAMENTO IN CORSO#")
            ceCrusDxDw.Visible = False
            lbCrusDxDw.Text = oApp.Tr(Me, 129235913207822812, "#CARICAMENTO IN CORSO#")
            ' Paints the loading text now, because the loads below run before the form gets
            ' another chance to repaint.
            Me.Refresh()
            CaricaCruscotto(ceCrusSxUp, lbCrusSxUp)
            GetDwlayoute(ceCrusSxUp)
            CaricaCruscotto(ceCrusDxUp, lbCrusDxUp)
            GetDwlayoute(ceCrusDxUp)
            CaricaCruscotto(ceCrusSxDw, lbCrusSxDw)
            GetDwlayoute(ceCrusSxDw)
            CaricaCruscotto(ceCrusDxDw, lbCrusDxDw)
            GetDwlayoute(ceCrusDxDw)

        Catch ex As Exception
            Dim strRitorno As String = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)

        End Try

    End Sub

    ''' <summary>
    ''' Configures one gauge from the row that oCleKons.DatiCruscotti gives for the control's name.
    ''' The statistic and progressive settings are read with the control name as key suffix and set
    ''' on oCleKons before the row is fetched. The gauge is first reset to a blank layout with zero
    ''' limits, range and value, so a missing or failed configuration shows no earlier values.
    ''' </summary>
    Public Overridable Sub CaricaCruscotto(ByRef ceControl As NTSXXCRUS, ByRef lbLabel As NTSLabel)

        Dim bRitorno As Boolean
        Dim drRow As DataRow = Nothing
        Dim nVal As Decimal
        Dim oclePar As New CLE__CLDP
        Dim strFiltro As String = ""

        Try
            oCleKons.strKonsCrusStatistica = NTSCStr(oMenu.GetSettingBus("BSDKKONS", "OPZIONI", ".", "KonsCrusStatistica_" & NTSCStr(ceControl.Name), "0", " ", "0"))
            oCleKons.strKonsCrusProgr = NTSCStr(oMenu.GetSettingBus("BSDKKONS", "OPZIONI", ".", "KonsCrusProgr_" & NTSCStr(ceControl.Name), "0", " ", "0"))
            ' If DatiCruscotti leaves drRow as Nothing, the gauge is marked as not set below.
            oCleKons.DatiCruscotti(drRow, NTSCStr(ceControl.Name))

            ceControl.NTSCreaCruscotto(" ")
            ceControl.NTSSetMin(0)
            ceControl.NTSSetMax(0)
            ceControl.NTSSetRange(0, 0, False)
            ceControl.NTSSetValue(0)
            oCleKons.strControl = ""

            ' --------------------
            ' Carica dati cruscotto 
            ' --------------------
            If Not drRow Is Nothing Then

                With drRow

                    ' When CaricaValoreCruscotto cannot produce nVal, FRMDWQVDA is run with a
                    ' filter of the form APRI;dd_coddwim;dd_alias, and its answer comes back in
                    ' oclePar.strPar1.
                    bRitorno = oCleKons.CaricaValoreCruscotto(drRow, nVal)
                    If Not bRitorno Then
                        strFiltro = "APRI;" & NTSCStr(.Item("dd_coddwim")) & ";" & NTSCStr(.Item("dd_alias"))
                        oMenu.RunChild("SytaVan", "FRMDWQVDA", oApp.Tr(Me, 129236589352717805, "Analisi dati datawarehouse"), DittaCorrente, "", "BNDWQVDA", oclePar, strFiltro, Not tlbNoModal.Checked, True)
                        ' An empty strPar1 counts as failure with value 0; any other text is
                        ' converted to the gauge value.
                        If oclePar.strPar1 = "" Then bRitorno = False : nVal = 0 Else bRitorno = True : nVal = NTSCDec(oclePar.strPar1)

                    End If

                    If bRitorno Then

                        oCleKons.strControl = NTSCStr(.Item("dd_control"))

                        ' The row supplies the layout, scale limits and the two range end points,
                        ' plus a reverse flag that is on only when dd_reverse is exactly S.
                        ceControl.NTSCreaCruscotto(NTSCStr(.Item("dd_layout")))
                        ceControl.NTSSetMin(NTSCDec(.Item("dd_minimo")))
                        ceControl.NTSSetMax(NTSCDec(.Item("dd_massimo")))
                        ceControl.NTSSetRange(NTSCDec(.Item("dd_range1fin")), NTSCDec(.Item("dd_range2fin")), .Item("dd_reverse").ToString = "S")
                        ceControl.NTSSetValue(nVal)
                        ceControl.NTSSetLabel("", NTSCStr(.Item("dd_descr")), ceControl.NTSRitornaFontBackground(NTSCStr(.Item("dd_layout"))))
                        lbLabel.Text = NTSCStr(.Item("dd_descr2"))

                    Else
                        ' A definition exists but no value was obtained, so the gauge shows a
                        ' placeholder and the label reports a configuration error.
                        ceControl.NTSSetLabel("", "##########", False)
                        lbLabel.Text = "#ERRORE IN CONFIGURAZIONE#"
                    End If
                End With

            Else
                ' No definition for this control, so the gauge shows a placeholder and the label a
                ' not-set text.
                ceControl.NTSSetLabel("", "##########", False)
                lbLabel.Text = "#NON IMPOSTATO#"
            End If

            ' The repaint shows each gauge as soon as it is ready rather than all four at the end.
            ceControl.Visible = True
            Me.Refresh()

        Catch ex As Exception
            Dim strRitorno As String = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)

        End Try

    End Sub

    ''' <summary>
    ''' Has oCleKons reload the gauge definitions and returns True unless that call throws.
    ''' </summary>
    Public Overridable Function GetDwcrus() As Boolean

        Try

            oCleKons.GetDwcrus()


            Return True

        Catch ex As Exception
            Dim strRitorno As String = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)

        End Try

    End Function

    ''' <summary>
    ''' Delegates to ImpostaCruscotto for the first gauge whose flag on oCleKons is set, checked in
    ''' the order SxUp, DxUp, SxDw, DxDw. With no flag set, it does nothing and returns the default
    ''' False.
    ''' </summary>
    Public Overridable Function ImpostaCruscotti() As Boolean

        Try

            If oCleKons.bceCrusSxUp Then

                Return ImpostaCruscotto(ceCrusSxUp)

            ElseIf oCleKons.bceCrusDxUp Then

                Return ImpostaCruscotto(ceCrusDxUp)

            ElseIf oCleKons.bceCrusSxDw Then

                Return ImpostaCruscotto(ceCrusSxDw)

            ElseIf oCleKons.bceCrusDxDw Then

                Return ImpostaCruscotto(ceCrusDxDw)

            End If

        Catch ex As Exception
            Dim strRitorno As String = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)

        End Try

    End Function

#End Region

End Class
