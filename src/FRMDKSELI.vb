' Shows a selection dialog that turns range fields (item, customer/supplier, validity dates,
' promotion, price list or discount classes, alternate destination) into conditions joined by "§"
' and returns them in oPar.strParam. Init must run first to bind the menu, application, company
' and parameter object. The Load handler then sets up the fields, fills in whole-range defaults
' and, depending on bSconti, hides either the price-list fields or the discount-class fields. The
' two Fx buttons keep extra filters from zoom windows, and cmdOk_Click appends them. Confirming
' with nothing selected yields "1 = 1", while cancelling yields an empty string.
Imports System.Windows.Forms
Imports System.Drawing

Partial Public Class FRMDKSELI
    Inherits SytaVan.FRM__CHIL

    ''' <summary>
    ''' Shared with the caller, which reads the built filter from its strParam once the form closes.
    ''' </summary>
    Public oPar As SytaVan.CLE__CLDP
    ''' <summary>
    ''' Filter text returned by the item zoom, kept between clicks; a zoom that returns nothing
    ''' leaves the earlier value in place.
    ''' </summary>
    Public strWhereFxar As String = ""
    Public strWhereFxan As String = ""
    ''' <summary>
    ''' Chooses between the so_ columns with discount-class fields and the lc_ columns with
    ''' price-list fields; it must be set before Load runs, because Load reads it to decide which
    ''' fields to hide.
    ''' </summary>
    Public bSconti As Boolean = False

    ''' <summary>
    ''' Returns True once the context is bound; on an exception GestError reports it and the
    ''' function falls through, returning the Boolean default False.
    ''' </summary>
    Public Function Init(ByRef Menu As SytaVan.CLE__MENU, ByRef Param As SytaVan.CLE__CLDP, _
     Optional ByVal Ditta As String = "", Optional ByRef SharedControls As SytaVan.CLE__EVNT = Nothing) As Boolean
        Try
            oMenu = Menu
            oApp = oMenu.App
            ' An empty Ditta falls back to the application's current company.
            If Ditta <> "" Then
                DittaCorrente = Ditta
            Else
                DittaCorrente = oApp.Ditta
            End If

            InitializeComponent()

            ' Set after InitializeComponent so the form cannot be shrunk below its designed size.
            MinimumSize = Size

            oPar = Param

            Return True

        Catch ex As Exception
            Dim Mess As String = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)

        End Try
    End Function
    ''' <summary>
    ''' The InitControlsBeginEndInit calls with False and True sit outside the Try, so the closing
    ''' call still runs when a field setup throws.
    ''' </summary>
    Public Overridable Sub InitControls()

        InitControlsBeginEndInit(Me, False)

        Try
            ' The numeric argument picks the lookup table for each field, and each Da/A pair uses
            ' the same table, so both bounds zoom on the same data.
            edArtDa.NTSSetParamTabe(oMenu, oApp.Tr(Me, 129191781826095701, "Da codice articolo"), 1, True)
            edArtA.NTSSetParamTabe(oMenu, oApp.Tr(Me, 129191782023214841, "A codice articolo"), 1, True)

            edContoA.NTSSetParamTabe(oMenu, oApp.Tr(Me, 128230023303752721, "A codice cliente/fornitore"), 4)
            edContoDa.NTSSetParamTabe(oMenu, oApp.Tr(Me, 128230023303908894, "Da codice cliente/fornitore"), 4)

            edDataA.NTSSetParam(oMenu, oApp.Tr(Me, 128230023304065067, "A data validità"), False)
            edDataDa.NTSSetParam(oMenu, oApp.Tr(Me, 128230023304221240, "Da data validità"), False)

            edPromoA.NTSSetParamTabe(oMenu, oApp.Tr(Me, 129187369625468750, "Da promozione"), 288)
            edPromoDa.NTSSetParamTabe(oMenu, oApp.Tr(Me, 129187369643466797, "A promozione"), 288)

            edListinoA.NTSSetParamTabe(oMenu, oApp.Tr(Me, 129193352906123047, "Da listino"), 193)
            edListinoDa.NTSSetParamTabe(oMenu, oApp.Tr(Me, 129193352919394531, "A listino"), 193)

            edClscarDa.NTSSetParamTabe(oMenu, oApp.Tr(Me, 129193393588535156, "Da classe sconto articolo"), 137)
            edClscarA.NTSSetParamTabe(oMenu, oApp.Tr(Me, 129193393598925781, "A classe sconto articolo"), 137)

            edClscanDa.NTSSetParamTabe(oMenu, oApp.Tr(Me, 129193393610205078, "Da classe sconto cli/forn"), 138)
            edClscanA.NTSSetParamTabe(oMenu, oApp.Tr(Me, 129193393621328125, "A classe sconto cli/forn"), 138)

            edCoddestIni.NTSSetParamTabe(oMenu, oApp.Tr(Me, 130626768487481762, "Da destinazione diversa"), 8)
            edCoddestFin.NTSSetParamTabe(oMenu, oApp.Tr(Me, 130626768971689574, "a destinazione diversa"), 8)

            ' The script hook runs after every field is configured, so a script sees fully set up
            ' controls.
            NTSScriptExec("InitControls", Me, Nothing)

        Catch ex As Exception
            Dim Mess As String = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)

        End Try

        InitControlsBeginEndInit(Me, True)

    End Sub
    Public Overridable Sub FRMDKSELI_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            InitControls()

            ' These defaults are sentinels that cmdOk_Click compares against, text for text; for
            ' example edArtA holds CodartMaxLen letters "Z" and emits no upper item bound.
            ' Changing a default here without changing the matching comparison there adds a
            ' condition on every confirmation.
            edArtDa.Text = ""
            edArtA.Text = "".PadLeft(CLN__STD.CodartMaxLen, "Z"c)
            edContoDa.Text = "0"
            edContoA.Text = "999999999"
            ' Both dates start at today, and cmdOk_Click skips the date condition only for
            ' 01/01/1900 and 31/12/2099, so an untouched form filters on records valid today.
            edDataDa.Text = Date.Now.ToShortDateString
            edDataA.Text = Date.Now.ToShortDateString
            edPromoDa.Text = "0"
            edPromoA.Text = "9999"
            edListinoDa.Text = "0"
            edListinoA.Text = "9999"
            edClscarDa.Text = "0"
            edClscarA.Text = "999"
            edClscanDa.Text = "0"
            edClscanA.Text = "999"
            edCoddestIni.Text = "0"
            edCoddestFin.Text = "".PadLeft(9, "9"c)

            ' Only the fields that cmdOk_Click reads for the current mode stay visible.
            If bSconti Then
                Me.Text = oApp.Tr(Me, 129193390203544922, "SELEZIONE SCONTI")
                edListinoDa.Visible = False
                edListinoA.Visible = False
                lbListinoDa.Visible = False
                lbListinoA.Visible = False
            Else
                edClscarDa.Visible = False
                edClscarA.Visible = False
                edClscanDa.Visible = False
                edClscanA.Visible = False
                lbClscarDa.Visible = False
                lbClscarA.Visible = False
                lbClscanDa.Visible = False
                lbClscanA.Visible = False
            End If

            ' Runs after defaults and visibility are set, so it acts on the final state of the
            ' fields.
            GctlSetRoules()

            GctlApplicaDefaultValue(False)
        Catch ex As Exception
            Dim Mess As String = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)

        End Try
    End Sub
    Public Overridable Sub FRMDKSELI_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            ' Only a bare F5 with no Ctrl, Alt or Shift opens the zoom, and marking it handled
            ' stops further key processing.
            If e.KeyCode = Keys.F5 And e.Control = False And e.Alt = False And e.Shift = False Then
                Zoom()
                e.Handled = True
            End If

        Catch ex As Exception
            Dim Mess As String = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)

        End Try
    End Sub
    ''' <summary>
    ''' Opens the item zoom in filter mode (no grid) with warehouse and price list set to 0, and
    ''' keeps what it returns as an extra item condition.
    ''' </summary>
    Public Overridable Sub cmdFxar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdFxar.Click
        Dim ParZoom As New CLE__PATB

        Try
            ParZoom.bVisGriglia = False

            ' Cleared first, so a zoom that returns nothing can be told apart from one that
            ' returns a filter.
            NTSZOOM.strIn = ""
            ParZoom.nMagaz = 0
            ParZoom.nListino = 0
            NTSZOOM.ZoomStrIn("ZOOMARTICO", DittaCorrente, ParZoom)

            If NTSZOOM.strIn = "" Then
            Else
                strWhereFxar = NTSZOOM.strIn
            End If

        Catch ex As Exception
            Dim Mess As String = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)

        End Try
    End Sub
    ''' <summary>
    ''' Opens the customer/supplier zoom in filter mode with type "CF" proposed, and keeps the
    ''' returned condition for cmdOk_Click.
    ''' </summary>
    Public Overridable Sub cmdFxan_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdFxan.Click
        Dim ParZoom As New CLE__PATB

        Try
            ParZoom.bTipoProposto = True
            ParZoom.bVisGriglia = False

            ParZoom.strTipo = "CF"
            ParZoom.bLiv2 = True

            NTSZOOM.strIn = ""
            NTSZOOM.ZoomStrIn("ZOOMANAGRA", DittaCorrente, ParZoom)

            If NTSZOOM.strIn = "" Then
            Else
                strWhereFxan = NTSZOOM.strIn
            End If

        Catch ex As Exception
            Dim Mess As String = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)

        End Try
    End Sub
    ''' <summary>
    ''' Each field adds a condition only when it differs from its Load sentinel. Text codes are
    ''' quoted through CStrSQL and numeric codes pass through NTSCInt. For example, with edContoDa
    ''' "1001" and every other field at its sentinel (dates set to 1900 and 2099), strParam becomes
    ''' "lc_conto &gt;= 1001§" and then, after trimming, "lc_conto &gt;= 1001".
    ''' </summary>
    Public Overridable Sub cmdOk_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdSeleziona.Click
        ' Reset first so a result from an earlier confirmation does not leak in; if an exception
        ' occurs later, the partial text stays and the form stays open.
        oPar.strParam = ""

        Try
            If Not bSconti Then
                If edArtDa.Text <> "" Then
                    oPar.strParam &= "lc_codart >= " & CLN__STD.CStrSQL(edArtDa.Text) & "§"
                End If
                If edArtA.Text <> "".PadLeft(CLN__STD.CodartMaxLen, "Z"c) Then
                    oPar.strParam &= "lc_codart <= " & CLN__STD.CStrSQL(edArtA.Text) & "§"
                End If
                If edContoDa.Text <> "0" Then
                    oPar.strParam &= "lc_conto >= " & CLN__STD.NTSCInt(edContoDa.Text).ToString & "§"
                End If
                If edContoA.Text <> "999999999" Then
                    oPar.strParam &= "lc_conto <= " & CLN__STD.NTSCInt(edContoA.Text).ToString & "§"
                End If
                If edPromoDa.Text <> "0" Then
                    oPar.strParam &= "lc_codtpro >= " & CLN__STD.NTSCInt(edPromoDa.Text).ToString & "§"
                End If
                If edPromoA.Text <> "9999" Then
                    oPar.strParam &= "lc_codtpro <= " & CLN__STD.NTSCInt(edPromoA.Text).ToString & "§"
                End If
                If edListinoDa.Text <> "0" Then
                    oPar.strParam &= "lc_listino >= " & CLN__STD.NTSCInt(edListinoDa.Text).ToString & "§"
                End If
                If edListinoA.Text <> "9999" Then
                    oPar.strParam &= "lc_listino <= " & CLN__STD.NTSCInt(edListinoA.Text).ToString & "§"
                End If
                ' Added when either date differs from its open bound. It keeps rows whose validity
                ' period, from lc_datagg to lc_datscad, contains the start date or the end date;
                ' with both dates at today, both halves test today.
                If CLN__STD.NTSCDate(edDataDa.Text) <> CLN__STD.NTSCDate(CLN__STD.IntSetDate("01/01/1900")) Or CLN__STD.NTSCDate(edDataA.Text) <> CLN__STD.NTSCDate(CLN__STD.IntSetDate("31/12/2099")) Then
                    oPar.strParam &= "(lc_datagg <= " & CLN__STD.CDataSQL(edDataDa.Text) & " AND lc_datscad >= " & CLN__STD.CDataSQL(edDataDa.Text) & _
                    ") OR (lc_datagg <= " & CLN__STD.CDataSQL(edDataA.Text) & " AND lc_datscad >= " & CLN__STD.CDataSQL(edDataA.Text) & ")§"
                End If

                ' A destination bound counts only when it differs from "0" or from nine "9"s, the
                ' sentinels set in Load.
                If edCoddestIni.Text <> "0" Then
                    oPar.strParam &= "lc_coddest >= " & CLN__STD.NTSCInt(edCoddestIni.Text).ToString & "§"
                End If
                If edCoddestFin.Text <> "".PadLeft(9, "9"c) Then
                    oPar.strParam &= "lc_coddest <= " & CLN__STD.NTSCInt(edCoddestFin.Text).ToString & "§"
                End If
            Else
                ' Same logic on so_ columns, with the discount-class bounds in place of the
                ' price-list bounds.
                If edArtDa.Text <> "" Then
                    oPar.strParam &= "so_codart >= " & CLN__STD.CStrSQL(edArtDa.Text) & "§"
                End If
                If edArtA.Text <> "".PadLeft(CLN__STD.CodartMaxLen, "Z"c) Then
                    oPar.strParam &= "so_codart <= " & CLN__STD.CStrSQL(edArtA.Text) & "§"
                End If
                If edContoDa.Text <> "0" Then
                    oPar.strParam &= "so_conto >= " & CLN__STD.NTSCInt(edContoDa.Text).ToString & "§"
                End If
                If edContoA.Text <> "999999999" Then
                    oPar.strParam &= "so_conto <= " & CLN__STD.NTSCInt(edContoA.Text).ToString & "§"
                End If
                If edPromoDa.Text <> "0" Then
                    oPar.strParam &= "so_codtpro >= " & CLN__STD.NTSCInt(edPromoDa.Text).ToString & "§"
                End If
                If edPromoA.Text <> "9999" Then
                    oPar.strParam &= "so_codtpro <= " & CLN__STD.NTSCInt(edPromoA.Text).ToString & "§"
                End If

                If edClscarDa.Text <> "0" Then
                    oPar.strParam &= "so_clscar >= " & CLN__STD.NTSCInt(edClscarDa.Text).ToString & "§"
                End If
                If edClscarA.Text <> "999" Then
                    oPar.strParam &= "so_clscar <= " & CLN__STD.NTSCInt(edClscarA.Text).ToString & "§"
                End If
                If edClscanDa.Text <> "0" Then
                    oPar.strParam &= "so_clscan >= " & CLN__STD.NTSCInt(edClscanDa.Text).ToString & "§"
                End If
                If edClscanA.Text <> "999" Then
                    oPar.strParam &= "so_clscan <= " & CLN__STD.NTSCInt(edClscanA.Text).ToString & "§"
                End If

                ' Same date test as in the price-list branch, applied to so_datagg and so_datscad.
                If CLN__STD.NTSCDate(edDataDa.Text) <> CLN__STD.NTSCDate(CLN__STD.IntSetDate("01/01/1900")) Or CLN__STD.NTSCDate(edDataA.Text) <> CLN__STD.NTSCDate(CLN__STD.IntSetDate("31/12/2099")) Then
                    oPar.strParam &= "(so_datagg <= " & CLN__STD.CDataSQL(edDataDa.Text) & " AND so_datscad >= " & CLN__STD.CDataSQL(edDataDa.Text) & _
                    ") OR (so_datagg <= " & CLN__STD.CDataSQL(edDataA.Text) & " AND so_datscad >= " & CLN__STD.CDataSQL(edDataA.Text) & ")§"
                End If

                If edCoddestIni.Text <> "0" Then
                    oPar.strParam &= "so_coddest >= " & CLN__STD.NTSCInt(edCoddestIni.Text).ToString & "§"
                End If
                If edCoddestFin.Text <> "".PadLeft(9, "9"c) Then
                    oPar.strParam &= "so_coddest <= " & CLN__STD.NTSCInt(edCoddestFin.Text).ToString & "§"
                End If

            End If

            ' Each condition above ends with "§". This drops the last one, so that the item and
            ' customer filters can be added with a "§" after what precedes them.
            If oPar.strParam.Length <> 0 Then
                ' The guard around this line keeps Substring from getting a length of -1 when no
                ' condition was added.
                oPar.strParam = oPar.strParam.Substring(0, oPar.strParam.Length - 1)
            End If

            ' Whitespace-only filters are ignored, and the separator is added only when some text
            ' precedes the filter.
            If strWhereFxar.Trim <> "" Then
                oPar.strParam &= If(oPar.strParam = "", "", "§") & strWhereFxar
            End If
            If strWhereFxan.Trim <> "" Then
                oPar.strParam &= If(oPar.strParam = "", "", "§") & strWhereFxan
            End If

            ' "1 = 1" marks a confirmed selection with no filter, which a caller can tell apart
            ' from the empty string left by cancel.
            If oPar.strParam = "" Then
                oPar.strParam = "1 = 1"
            End If
            Me.Close()

        Catch ex As Exception
            Dim Mess As String = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)

        End Try
    End Sub
    ''' <summary>
    ''' Leaves strParam empty so the caller sees the dialog as cancelled.
    ''' </summary>
    Public Overridable Sub cmdAnnulla_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdAnnulla.Click
        Try
            oPar.strParam = ""

            Me.Close()

        Catch ex As Exception
            Dim Mess As String = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)

        End Try
    End Sub
    ''' <summary>
    ''' Copies a real lower bound into the upper one, so a single entry becomes a one-value range;
    ''' for example, "1001" yields both "&gt;= 1001" and "&lt;= 1001" unless the upper bound is then
    ''' widened.
    ''' </summary>
    Public Overridable Sub edContoDa_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles edContoDa.Validated
        Try
            If edContoDa.Text <> "0" Then
                edContoA.Text = edContoDa.Text
            End If

        Catch ex As Exception
            Dim Mess As String = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)

        End Try
    End Sub
    Public Overridable Sub edArtDa_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles edArtDa.Validated
        Try
            If edArtDa.Text <> "" Then
                edArtA.Text = edArtDa.Text
            End If

        Catch ex As Exception
            Dim Mess As String = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)

        End Try
    End Sub
    Public Overridable Sub edPromoDa_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles edPromoDa.Validated
        Try
            If edPromoDa.Text <> "0" Then
                edPromoA.Text = edPromoDa.Text
            End If

        Catch ex As Exception
            Dim Mess As String = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)

        End Try
    End Sub
    Public Overridable Sub edListinoDa_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles edListinoDa.Validated
        Try
            If edListinoDa.Text <> "0" Then
                edListinoA.Text = edListinoDa.Text
            End If

        Catch ex As Exception
            Dim Mess As String = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)

        End Try
    End Sub
    ''' <summary>
    ''' Unlike the other bound handlers, this copies the start date with no sentinel check, so an
    ''' empty start date also empties the end date.
    ''' </summary>
    Public Overridable Sub edDataDa_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles edDataDa.Validated
        Try
            edDataA.Text = edDataDa.Text

        Catch ex As Exception
            Dim Mess As String = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)

        End Try
    End Sub
    Public Overridable Sub edClscarDa_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles edClscarDa.Validated
        Try
            If edClscarDa.Text <> "0" Then
                edClscarA.Text = edClscarDa.Text
            End If

        Catch ex As Exception
            Dim Mess As String = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)

        End Try
    End Sub
    Public Overridable Sub edClscanDa_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles edClscanDa.Validated
        Try
            If edClscanDa.Text <> "0" Then
                edClscanA.Text = edClscanDa.Text
            End If

        Catch ex As Exception
            Dim Mess As String = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)

        End Try
    End Sub
    Public Overridable Sub edCoddestIni_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles edCoddestIni.Validated
        Try
            If edCoddestIni.Text <> "0" Then
                edCoddestFin.Text = edCoddestIni.Text
            End If

        Catch ex As Exception
            Dim Mess As String = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)

        End Try
    End Sub
    ''' <summary>
    ''' Decides which zoom to open from the focused control and then returns focus to it; nothing
    ''' happens when no control has focus.
    ''' </summary>
    Public Overridable Sub Zoom()
        Dim TextFoc As Control
        Dim ParZoom As New CLE__PATB

        Try
            TextFoc = NTSFindControlFocused(Me)
            If TextFoc Is Nothing Then
                Exit Sub
            End If

            ' The destination zoom needs one account, so both account bounds must match and must
            ' not be the 0 or 999999999 sentinels.
            If edCoddestIni.Focused Or edCoddestFin.Focused Then
                If edContoDa.Text <> edContoA.Text Then
                    oApp.MsgBoxInfo(oApp.Tr(Me, 130626786570465777, "Attenzione!" & vbCrLf & _
                     "Il Conto iniziale e il conto finale devono essere uguali," & vbCrLf & _
                     "prima di richiamare lo zoom sulle Destinazioni Diverse."))
                    Exit Sub
                End If
                ' Checking only edContoDa is enough here, because the test above has already made
                ' both bounds equal.
                If CLN__STD.NTSCInt(edContoDa.Text) = 0 Or CLN__STD.NTSCInt(edContoDa.Text) = 999999999 Then
                    oApp.MsgBoxInfo(oApp.Tr(Me, 130626787839730401, "Attenzione!" & vbCrLf & _
                     "Indicare un Conto valido," & vbCrLf & _
                     "prima di richiamare lo zoom sulle Destinazioni Diverse."))
                    Exit Sub
                End If
                ' The zoom is preloaded with the focused field's current value, and the field is
                ' rewritten only when the zoom returns something different.
                NTSZOOM.strIn = IIf(edCoddestIni.ContainsFocus, edCoddestIni.Text, edCoddestFin.Text).ToString
                ' The account limits the destinations offered to those of that customer or
                ' supplier.
                ParZoom.lContoCF = CLN__STD.NTSCInt(edContoDa.Text)
                NTSZOOM.ZoomStrIn("ZOOMDESTDIV", DittaCorrente, ParZoom)
                If NTSZOOM.strIn <> IIf(edCoddestIni.ContainsFocus, edCoddestIni.Text, edCoddestFin.Text).ToString Then
                    If edCoddestIni.ContainsFocus Then
                        edCoddestIni.Text = NTSZOOM.strIn
                    Else
                        edCoddestFin.Text = NTSZOOM.strIn

                    End If
                End If
            Else
                ' Every other field uses the standard zoom tied to the table set in InitControls.
                NTSCallStandardZoom()
            End If
            ' Focus goes back to the control that had it before the zoom opened.
            TextFoc.Focus()
        Catch ex As Exception
            Dim Mess As String = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

End Class
