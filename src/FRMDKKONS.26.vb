' Manages the four dashboard panels and the planner control on this form. Four flags on oCleKons
' mark the selected dashboard. FocusCruscottoCorrente sets those flags, the panel Paint handlers
' draw a green border on the selected panel, and ResettaCruscotti and StampaCrus act on that panel
' alone. ImpostaCruscotto and ResettaCruscotto put a statistic/progressive pair on oCleKons and
' save it as a setting named after the dashboard control. For the planner, the form answers
' GETDATA requests by loading agenda rows through oCleKons and adding display columns computed
' from each row, and it opens an activity or a call when an appointment is edited.
Imports SytaVan.CLN__STD
Imports SytaVan.CLN__SQL
Imports SytaVan.CLE__CLDP
Imports SytaVan.CLE__CLDP.NTSLetteraPar
Imports SytaVan.CLI__POECL

Partial Public Class FRMDKKONS
    Inherits FRM__CHIL

    ''' <summary>
    ''' Returns False and changes nothing when no control is found for the zoom or the zoom returns
    ''' an empty string. Any exception goes to GestError, and the function then returns its default
    ''' False. If the zoom returns fewer than two fields, the values already on oCleKons are left as
    ''' they are but are still saved.
    ''' </summary>
    Public Overridable Function ImpostaCruscotto(ByRef ceControl As NTSXXCRUS) As Boolean
        Dim oControlCorrente As Control

        oControlCorrente = NTSFindControlForZoom()
        If oControlCorrente Is Nothing Then
          Return False
        End If

        Dim oCleZoom As New CLE__PATB, strZoomRet As String = ""
        Dim aZoomRet() As String = Nothing

        Try
            ' Clearing strIn before the zoom means an empty value afterwards signals that nothing
            ' was picked, not a value left over from an earlier zoom.
            NTSZOOM.strIn = ""

            NTSZOOM.ZoomStrIn("ZOOMDWCRUS", DittaCorrente, oCleZoom)

            If NTSZOOM.strIn = "" Then Return False
            strZoomRet = NTSZOOM.strIn
            ' Chr(124) is "|". A zoom result of "12|3" gives statistic "12" and progressive "3",
            ' and any fields after the second are ignored.
            aZoomRet = strZoomRet.Split(New Char() {Chr(124)})
            If aZoomRet.Length >= 2 Then
                oCleKons.strKonsCrusStatistica = aZoomRet(0)
                oCleKons.strKonsCrusProgr = aZoomRet(1)
            End If

            ' The control's name is part of the setting name, so each dashboard keeps its own
            ' pair, for example KonsCrusStatistica_ceCrusSxUp.
            oMenu.SaveSettingBus("BSDKKONS", "OPZIONI", ".", "KonsCrusStatistica_" & NTSCStr(ceControl.Name), oCleKons.strKonsCrusStatistica, " ", "...", "...", "...")
            oMenu.SaveSettingBus("BSDKKONS", "OPZIONI", ".", "KonsCrusProgr_" & NTSCStr(ceControl.Name), oCleKons.strKonsCrusProgr, " ", "...", "...", "...")

            Return True
        Catch ex As System.Exception
            GestError(ex, Me)
        End Try
    End Function

    ''' <summary>
    ''' Resets only the selected dashboard, testing the flags in a fixed order. When no flag is set
    ''' it returns False, the same result as an exception.
    ''' </summary>
    Public Overridable Function ResettaCruscotti() As Boolean
        Try

            If oCleKons.bceCrusSxUp Then
                Return ResettaCruscotto(ceCrusSxUp)
            ElseIf oCleKons.bceCrusDxUp Then
                Return ResettaCruscotto(ceCrusDxUp)
            ElseIf oCleKons.bceCrusSxDw Then
                Return ResettaCruscotto(ceCrusSxDw)
            ElseIf oCleKons.bceCrusDxDw Then
                Return ResettaCruscotto(ceCrusDxDw)
            End If
        Catch ex As System.Exception
            GestError(ex, Me)
        End Try
    End Function

    ''' <summary>
    ''' Writes "0" to both values and saves them under the same per-control setting names that
    ''' ImpostaCruscotto uses, so the next read sees the dashboard as reset.
    ''' </summary>
    Public Overridable Function ResettaCruscotto(ByRef ceControl As NTSXXCRUS) As Boolean
        Try
            oCleKons.strKonsCrusStatistica = "0"
            oCleKons.strKonsCrusProgr = "0"

            oMenu.SaveSettingBus("BSDKKONS", "OPZIONI", ".", "KonsCrusStatistica_" & NTSCStr(ceControl.Name), oCleKons.strKonsCrusStatistica, " ", "...", "...", "...")
            oMenu.SaveSettingBus("BSDKKONS", "OPZIONI", ".", "KonsCrusProgr_" & NTSCStr(ceControl.Name), oCleKons.strKonsCrusProgr, " ", "...", "...", "...")

            Return True
        Catch ex As System.Exception
            GestError(ex, Me)
        End Try
    End Function


    ''' <summary>
    ''' Prints only the selected dashboard and passes nDestin through unchanged. Nothing is printed
    ''' when no dashboard is selected.
    ''' </summary>
    Public Overridable Sub StampaCrus(ByVal nDestin As Integer)
        Try

            If oCleKons.bceCrusSxUp Then
                ceCrusSxUp.NTSPrint(nDestin)
            ElseIf oCleKons.bceCrusDxUp Then
                ceCrusDxUp.NTSPrint(nDestin)
            ElseIf oCleKons.bceCrusSxDw Then
                ceCrusSxDw.NTSPrint(nDestin)
            ElseIf oCleKons.bceCrusDxDw Then
                ceCrusDxDw.NTSPrint(nDestin)
            End If

        Catch ex As System.Exception
            GestError(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' A known name leaves exactly one flag True. An unknown name leaves all four flags as they
    ''' were, but the method still refreshes the form and returns True.
    ''' </summary>
    Public Overridable Function FocusCruscottoCorrente(ByVal strNomeControllo As String) As Boolean
        Try
            Select Case strNomeControllo
                Case "ceCrusSxUp"
                    oCleKons.bceCrusSxUp = True
                    oCleKons.bceCrusDxUp = False
                    oCleKons.bceCrusSxDw = False
                    oCleKons.bceCrusDxDw = False
                Case "ceCrusDxUp"
                    oCleKons.bceCrusSxUp = False
                    oCleKons.bceCrusDxUp = True
                    oCleKons.bceCrusSxDw = False
                    oCleKons.bceCrusDxDw = False
                Case "ceCrusSxDw"
                    oCleKons.bceCrusSxUp = False
                    oCleKons.bceCrusDxUp = False
                    oCleKons.bceCrusSxDw = True
                    oCleKons.bceCrusDxDw = False
                Case "ceCrusDxDw"
                    oCleKons.bceCrusSxUp = False
                    oCleKons.bceCrusDxUp = False
                    oCleKons.bceCrusSxDw = False
                    oCleKons.bceCrusDxDw = True
            End Select

            ' The repaint makes the four Paint handlers run again, which moves the green border to
            ' the newly selected panel.
            Me.Refresh()
            Return True
        Catch ex As System.Exception
            GestError(ex, Me)
        End Try
    End Function

    ''' <summary>
    ''' oCleKons.GetDwlayoute fills the shared dataset, and the dl_valprop of the first DWLAYOUTE
    ''' row becomes the control's font size. With no rows the font is left unchanged, and the method
    ''' still returns True.
    ''' </summary>
    Public Overridable Function GetDwlayoute(ByRef ceControl As NTSXXCRUS) As Boolean
        Try
            oCleKons.GetDwlayoute()
            If oCleKons.dsDwlayouteShared.Tables("DWLAYOUTE").Rows.Count > 0 Then
                ceControl.FontSize(NTSCInt(oCleKons.dsDwlayouteShared.Tables("DWLAYOUTE").Rows(0)("dl_valprop")))
            End If
            Return True
        Catch ex As System.Exception
            GestError(ex, Me)
        End Try
    End Function
    ''' <summary>
    ''' Draws a 2-pixel green border only while this panel is the selected one. Inset alignment
    ''' keeps the stroke inside ClientRectangle so the panel edge does not clip it. The three
    ''' handlers below do the same for their own panels.
    ''' </summary>
    Public Overridable Sub pnCruscottiSxUp_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles pnCruscottiSxUp.Paint
        Try
            Dim oPen As Pen

            If oCleKons.bceCrusSxUp Then
                oPen = New Pen(Color.Green, 2)
                oPen.Alignment = Drawing2D.PenAlignment.Inset
                e.Graphics.DrawRectangle(oPen, pnCruscottiSxUp.ClientRectangle)
                oPen.Dispose()
            End If

        Catch ex As System.Exception
            GestError(ex, Me)
        End Try
    End Sub

    Public Overridable Sub pnCruscottiDxUp_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles pnCruscottiDxUp.Paint
        Try
            Dim oPen As Pen

            If oCleKons.bceCrusDxUp Then
                oPen = New Pen(Color.Green, 2)
                oPen.Alignment = Drawing2D.PenAlignment.Inset
                e.Graphics.DrawRectangle(oPen, pnCruscottiDxUp.ClientRectangle)
                oPen.Dispose()
            End If

        Catch ex As System.Exception
            GestError(ex, Me)
        End Try
    End Sub
    Public Overridable Sub pnCruscottiSxDw_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles pnCruscottiSxDw.Paint
        Try
            Dim oPen As Pen

            If oCleKons.bceCrusSxDw Then
                oPen = New Pen(Color.Green, 2)
                oPen.Alignment = Drawing2D.PenAlignment.Inset
                e.Graphics.DrawRectangle(oPen, pnCruscottiSxDw.ClientRectangle)
                oPen.Dispose()
            End If

        Catch ex As System.Exception
            GestError(ex, Me)
        End Try
    End Sub

    Public Overridable Sub pnCruscottiDxDw_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles pnCruscottiDxDw.Paint
        Try
            Dim oPen As Pen

            If oCleKons.bceCrusDxDw Then
                oPen = New Pen(Color.Green, 2)
                oPen.Alignment = Drawing2D.PenAlignment.Inset
                e.Graphics.DrawRectangle(oPen, pnCruscottiDxDw.ClientRectangle)
                oPen.Dispose()
            End If

        Catch ex As System.Exception
            GestError(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' A NEW event opens an empty activity for the current company at the clicked date. Any other
    ''' event opens the existing item named in the message.
    ''' </summary>
    Public Overridable Sub cePlan_NTSEditAppointmentFormShow(ByVal sender As Object, ByRef e As NTSEventArgs) Handles cePlan.NTSEditAppointmentFormShow
        Dim dtData As DateTime
        Dim strCcont As String = ""
        Dim intrifprat As Integer = 0
        Dim intriferim As Integer = 0
        Dim arrParams() As String = Nothing

        Try
            If e.TipoEvento = "NEW" Then
                ' Only the text before the first "|" is read as the date for the new activity.
                dtData = NTSCDate(e.Message.Split(New Char() {Chr(124)})(0))
                VisCract(0, 0, 0, DittaCorrente, dtData)
            Else
                ' Expected as ccont;rifprat;riferim, the same field order as the KEY column built
                ' in NTSRequestData. A riferim of 0 opens the activity, anything else opens the
                ' call.
                arrParams = e.Message.Split(New Char() {";"c})

                ' A message with fewer than three fields raises an index error here, which
                ' GestError handles, so nothing is opened.
                strCcont = arrParams(0)
                intrifprat = NTSCInt(arrParams(1))
                intriferim = NTSCInt(arrParams(2))

                If intriferim = 0 Then
                    VisCract(intrifprat, 0, 0, strCcont, Nothing)
                Else
                    ' rifprat is passed third and riferim fourth, matching the order the key
                    ' fields were parsed in.
                    VisChiamata(strCcont, 0, intrifprat, intriferim)
                End If

            End If

        Catch ex As System.Exception
            GestError(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Acts only on GETDATA events. The message holds six semicolon-separated fields: start date,
    ''' end date, three flags and the operator or group name. Rows returned by GetDataAgenda get
    ''' extra display columns and the table is then handed to cePlan. Any failure leaves the
    ''' planner's table as it was.
    ''' </summary>
    Public Overridable Sub cePlan_NTSRequestData(ByVal sender As Object, ByRef e As NTSEventArgs) Handles cePlan.NTSRequestData
        Dim dtStartDate As DateTime, dtEndDate As DateTime, pDecOraC100 As Decimal
        Dim oDtbPlanSource As DataTable
        Dim oDrwPlanSource As DataRow
        Dim strStartDate As String = ""
        Dim strEndDate As String = ""
        Dim blnConferm As Boolean, blnChiamOK As Boolean, blnAllDateFix As Boolean

        Dim strOggetto As String = ""

        Dim strDenOpOrGruppo As String = ""

        blnConferm = True
        blnChiamOK = True
        blnAllDateFix = True

        oDtbPlanSource = New DataTable

        ' This default is overwritten by the sixth message field once a GETDATA message is parsed.
        strDenOpOrGruppo = oApp.User.Nome

        Try

            If e.TipoEvento <> "GETDATA" Then
                Exit Try
            End If

            Me.Cursor = Cursors.WaitCursor

            strStartDate = e.Message.Split(New Char() {";"c})(0)
            strEndDate = e.Message.Split(New Char() {";"c})(1)

            ' The query covers one month more on each side than the range the planner asked for.
            ' Both dates are turned back into strings with ToShortDateString, which uses the
            ' current culture's format.
            strStartDate = NTSCDate(strStartDate).AddMonths(-1).ToShortDateString

            strEndDate = NTSCDate(strEndDate).AddMonths(1).ToShortDateString

            ' CBool accepts "True", "False" or numeric text. Any other text throws, and GestError
            ' handles it.
            blnConferm = CBool(e.Message.Split(New Char() {";"c})(2))
            blnChiamOK = CBool(e.Message.Split(New Char() {";"c})(3))
            blnAllDateFix = CBool(e.Message.Split(New Char() {";"c})(4))
            strDenOpOrGruppo = e.Message.Split(New Char() {";"c})(5)


            If Not oCleKons.GetDataAgenda(DittaCorrente, strStartDate, strEndDate, strDenOpOrGruppo, _
                                              blnConferm, blnChiamOK, blnAllDateFix, oDtbPlanSource) Then
                Exit Try
            End If

            ' These columns are added after the query has filled the table, so they start as
            ' DBNull and are filled row by row below.
            oDtbPlanSource.Columns.Add("KEY", GetType(String))
            oDtbPlanSource.Columns.Add("OGGETTO", GetType(String))
            oDtbPlanSource.Columns.Add("DESCRIZIONE", GetType(String))
            oDtbPlanSource.Columns.Add("STATUS", GetType(Integer))
            oDtbPlanSource.Columns.Add("COLOR", GetType(String))
            oDtbPlanSource.Columns.Add("LUOGO", GetType(String))
            oDtbPlanSource.Columns.Add("DATAORASTART", GetType(DateTime))
            oDtbPlanSource.Columns.Add("DATAORASTOP", GetType(DateTime))
            oDtbPlanSource.Columns.Add("UTENTE", GetType(String))

            For Each oDrwPlanSource In oDtbPlanSource.Rows

                strOggetto = NTSCStr(oDrwPlanSource("ca_oggetto"))

                ' Lead details are added only when a lead code is set. Contact details are added
                ' only when the requested operator or group name equals ca_opnomeinc, ignoring
                ' case, and blank fields are skipped. For example, "Visit (Name - Town - TEL
                ' 123)".
                If NTSCInt(oDrwPlanSource("le_codlead")) <> 0 Then
                    strOggetto &= " (" & NTSCStr(oDrwPlanSource("le_descr1"))


                    If strDenOpOrGruppo.ToUpper = NTSCStr(oDrwPlanSource("ca_opnomeinc")).ToUpper Then
                        If Not NTSCStr(oDrwPlanSource("le_indir")).Trim = "" Then
                            strOggetto &= " - " & NTSCStr(oDrwPlanSource("le_indir"))
                        End If

                        If Not NTSCStr(oDrwPlanSource("le_citta")).Trim = "" Then
                            strOggetto &= " - " & NTSCStr(oDrwPlanSource("le_citta"))
                        End If

                        If Not NTSCStr(oDrwPlanSource("le_telef")).Trim = "" Then
                            strOggetto &= " - " & oApp.Tr(Me, 129078489686181640, "TEL") & " " & NTSCStr(oDrwPlanSource("le_telef"))
                        End If

                        If Not NTSCStr(oDrwPlanSource("le_faxtlx")).Trim = "" Then
                            strOggetto &= " - " & oApp.Tr(Me, 129078492084414062, "FAX") & " " & NTSCStr(oDrwPlanSource("le_faxtlx"))
                        End If

                        If Not NTSCStr(oDrwPlanSource("le_cell")).Trim = "" Then
                            strOggetto &= " - " & oApp.Tr(Me, 129078492069248047, "CEL") & " " & NTSCStr(oDrwPlanSource("le_cell"))
                        End If

                        If Not NTSCStr(oDrwPlanSource("le_email")).Trim = "" Then
                            strOggetto &= " - " & oApp.Tr(Me, 129078492336132812, "E-MAIL") & " " & NTSCStr(oDrwPlanSource("le_email"))
                        End If

                    End If

                    strOggetto &= ")"
                End If


                'creo una key univoca per ditta, crac e opchia in quanto può esistere lo stesso cod crac x più ditte
                'attenzione alla key, se cambia la struttura va in errore

                oDrwPlanSource("KEY") = NTSCStr(oDrwPlanSource("codditt")) & ";" & NTSCStr(oDrwPlanSource("ca_codcrac")) & ";" & NTSCStr(oDrwPlanSource("op_codchia"))

                ' OGGETTO is the subject line built above, which is the plain ca_oggetto when the
                ' row has no lead.
                oDrwPlanSource("OGGETTO") = strOggetto

                'fare attenzione nella desrizione a mantenere
                '                       la ditta tra parentesi
                '                       il cod crac tra parnetesi
                '                       *NON* inseire il cod chiamata in quanto il parsing della ripartenza sbaglia

                oDrwPlanSource("DESCRIZIONE") = NTSCStr(oDrwPlanSource("ca_note")) & " (*COD " & NTSCStr(oDrwPlanSource("ca_codcrac")) & " - LEAD " & NTSCStr(oDrwPlanSource("ca_codlead")) & " - " & NTSCStr(oDrwPlanSource("codditt")) & "*)"
                ' LUOGO is copied straight from ca_luogo.
                oDrwPlanSource("LUOGO") = NTSCStr(oDrwPlanSource("ca_luogo"))

                ' The operator is trimmed and uppercased.
                oDrwPlanSource("UTENTE") = NTSCStr(oDrwPlanSource("xx_operat")).Trim.ToUpper

                ' Any status other than D, E or A leaves STATUS as DBNull.
                Select Case NTSCStr(oDrwPlanSource("cap_status"))
                    Case "D" 'blu - palesemente da iniziare
                        oDrwPlanSource("STATUS") = 0
                    Case "E" 'giallo - iniziato e sospeso
                        oDrwPlanSource("STATUS") = 1
                    Case "A" 'verde scuro - chiuso
                        oDrwPlanSource("STATUS") = 2
                End Select

                ' COLOR is a string column, so the index is stored as text "0" to "11". A colour
                ' not listed here leaves COLOR as DBNull.
                Select Case NTSCInt(oDrwPlanSource("tb_color"))
                    Case 16777215 ' "Bianco"
                        oDrwPlanSource("COLOR") = 0
                    Case 33023 ' "Arancio"
                        oDrwPlanSource("COLOR") = 1
                    Case 16776960 ' "Azzurro"
                        oDrwPlanSource("COLOR") = 2
                    Case 16711680 ' "Blu"
                        oDrwPlanSource("COLOR") = 3
                    Case 16711935 ' "Fuxia"
                        oDrwPlanSource("COLOR") = 4
                    Case 65535 ' "Giallo"
                        oDrwPlanSource("COLOR") = 5
                    Case 16761024 ' "Lilla"
                        oDrwPlanSource("COLOR") = 6
                    Case 12632319 ' "Pesca"
                        oDrwPlanSource("COLOR") = 7
                    Case 255 ' "Rosso"
                        oDrwPlanSource("COLOR") = 8
                    Case 65280 ' "Verde"
                        oDrwPlanSource("COLOR") = 9
                    Case 12632256 ' "Grigio"
                        oDrwPlanSource("COLOR") = 10
                    Case 0 ' "Nero"
                        oDrwPlanSource("COLOR") = 11
                End Select

                ' Suspended calls (status E) are placed at their execution date, time and
                ' duration. All other rows use the planned date, time and duration.
                If Not NTSCStr(oDrwPlanSource("cap_status")) = "E" Then

                    ' The converted value is read as hours, with minutes in the first two
                    ' decimals. A planned time of 9.30 gives 09:30, and a duration of 1.45 then
                    ' adds 1 h 45 min, so the stop time is 11:15.
                    pDecOraC100 = ConvOra100Ora60(NTSCDec(oDrwPlanSource("ca_oraprev")))
                    dtStartDate = New DateTime(NTSCDate(oDrwPlanSource("ca_dataprev")).Year, NTSCDate(oDrwPlanSource("ca_dataprev")).Month, NTSCDate(oDrwPlanSource("ca_dataprev")).Day, _
                                                        NTSCInt(Math.Truncate(pDecOraC100)), NTSCInt((pDecOraC100 - NTSCInt(Math.Truncate(pDecOraC100))) * 100), 0)
                    oDrwPlanSource("DATAORASTART") = dtStartDate

                    pDecOraC100 = ConvOra100Ora60(NTSCDec(oDrwPlanSource("ca_temppr")))
                    dtStartDate = dtStartDate.AddHours(NTSCInt(Math.Truncate(pDecOraC100)))
                    dtStartDate = dtStartDate.AddMinutes((pDecOraC100 - NTSCInt(Math.Truncate(pDecOraC100))) * 100)


                    oDrwPlanSource("DATAORASTOP") = dtStartDate
                Else


                    'questa chiamata è stata sospesa
                    pDecOraC100 = ConvOra100Ora60(NTSCDec(oDrwPlanSource("cap_oraes")))
                    ' The same hours-and-minutes reading applies to the execution start, and the
                    ' execution duration gives the stop time.
                    dtEndDate = New DateTime(NTSCDate(oDrwPlanSource("cap_dataes")).Year, NTSCDate(oDrwPlanSource("cap_dataes")).Month, NTSCDate(oDrwPlanSource("cap_dataes")).Day, _
                                                        NTSCInt(Math.Truncate(pDecOraC100)), NTSCInt((pDecOraC100 - NTSCInt(Math.Truncate(pDecOraC100))) * 100), 0)
                    oDrwPlanSource("DATAORASTART") = dtEndDate

                    pDecOraC100 = ConvOra100Ora60(NTSCDec(oDrwPlanSource("cap_tempes")))
                    dtEndDate = dtEndDate.AddHours(NTSCInt(Math.Truncate(pDecOraC100)))
                    dtEndDate = dtEndDate.AddMinutes((pDecOraC100 - NTSCInt(Math.Truncate(pDecOraC100))) * 100)


                    oDrwPlanSource("DATAORASTOP") = dtEndDate

                End If

            Next oDrwPlanSource

            ' AcceptChanges after the assignment marks the computed column values as unchanged.
            cePlan.PlaningTable = oDtbPlanSource
            cePlan.PlaningTable.AcceptChanges()

        Catch ex As System.Exception
            GestError(ex, Me)
        Finally
            ' Runs on every path, including the early Exit Try for other event types and for a
            ' failed load, so the wait cursor is always restored.
            Me.Cursor = Cursors.Default
        End Try
    End Sub

End Class
