''' <summary>
''' Lets the user pick ranges and options for filtering on sc_ columns, and hands them back to the
''' caller as "§"-separated conditions in the shared parameter object's strParam. Init must run
''' first: it stores the menu, application, company and parameter object and builds the controls. On
''' load the combos and editors are set up and each range gets its widest default. The
''' customer/supplier button may add one more condition, kept in strWhereFxan. Confirming builds
''' strParam and closes the form; cancelling leaves strParam empty, which confirming never does, so
''' the caller can tell the two apart.
''' </summary>
Public Class FRMDKSESC

    ''' <summary>
    ''' Parameter object shared with the caller; only its strParam is written, by the confirm and
    ''' cancel handlers.
    ''' </summary>
    Public oPar As CLE__CLDP
    ''' <summary>
    ''' Condition returned by the customer/supplier lookup, appended after all other conditions on
    ''' confirm; stays empty until a lookup returns text.
    ''' </summary>
    Public strWhereFxan As String = ""

    ''' <summary>
    ''' Returns True only when every step succeeds; any exception goes to GestError and the result
    ''' stays False. An empty Ditta falls back to the application's company.
    ''' </summary>
    Public Function Init(ByRef Menu As CLE__MENU, ByRef Param As CLE__CLDP, Optional ByVal Ditta As String = "", Optional ByRef SharedControls As CLE__EVNT = Nothing) As Boolean
        Init = False

        Try

            Me.oMenu = Menu
            Me.oApp = Me.oMenu.App

            If Ditta <> "" Then
                Me.DittaCorrente = Ditta
            Else
                Me.DittaCorrente = Me.oApp.Ditta
            End If

            '
            ' Required for Windows Form Designer support
            '
            InitializeComponent()
            ' Setting the minimum after the controls are built keeps the form from being resized
            ' below its designed size.
            Me.MinimumSize = Me.Size

            Me.oPar = Param

            Init = True
        Catch EX As Exception
            CLN__STD.GestError(EX, Me, "", Me.oApp.InfoError, Me.oApp.ErrorLogFile, True)
        End Try
    End Function

    ''' <summary>
    ''' The begin/end init calls bracket all control setup, and the closing call runs even when
    ''' setup fails, because the Try sits between them.
    ''' </summary>
    Public Overridable Sub InitControls()
        Call Me.InitControlsBeginEndInit(Me, False)

        Try
            ' The " " code stands for "all"; the confirm handler adds no settled-state condition
            ' when it is selected.
            Dim dt As New DataTable
            dt.Columns.Add("cod", GetType(String))
            dt.Columns.Add("val", GetType(String))
            dt.Rows.Add(New Object() {" ", "Tutti"})
            dt.Rows.Add(New Object() {"S", "Si"})
            dt.Rows.Add(New Object() {"N", "No"})
            dt.AcceptChanges()
            cbSaldato.DataSource = dt
            cbSaldato.DisplayMember = "val"
            cbSaldato.ValueMember = "cod"

            ' Code 0 stands for "all" and produces no condition on confirm; any other code becomes
            ' an equality test on sc_tippaga.
            Dim dt1 As New DataTable
            dt1.Columns.Add("cod", GetType(Short))
            dt1.Columns.Add("val", GetType(String))
            dt1.Rows.Add(New Object() {0, "Tutte"})
            dt1.Rows.Add(New Object() {1, "Tratta"})
            dt1.Rows.Add(New Object() {2, "R.B. o RIBA"})
            dt1.Rows.Add(New Object() {3, "Rim.Diretta"})
            dt1.Rows.Add(New Object() {4, "Contanti"})
            dt1.Rows.Add(New Object() {5, "Accr.Bancario"})
            dt1.AcceptChanges()
            cbTiposcad.DataSource = dt1
            cbTiposcad.DisplayMember = "val"
            cbTiposcad.ValueMember = "cod"

            Me.edDatScadA.NTSSetParam(Me.oMenu, oApp.Tr(Me, 128230023303440375, "A data scadenza"), False)
            Me.edDatScadDa.NTSSetParam(Me.oMenu, oApp.Tr(Me, 128230023303596548, "Da data scadenza"), False)

            Me.edContoA.NTSSetParamTabe(Me.oMenu, oApp.Tr(Me, 128230023303752721, "A codice cliente/fornitore"), 4)
            Me.edContoDa.NTSSetParamTabe(Me.oMenu, oApp.Tr(Me, 128230023303908894, "Da codice cliente/fornitore"), 4)

            Me.edContropA.NTSSetParamTabe(Me.oMenu, oApp.Tr(Me, 129192525975585937, "A contropartita cliente/fornitore"), 4)
            Me.edContropDa.NTSSetParamTabe(Me.oMenu, oApp.Tr(Me, 129192525960302734, "Da contropartita cliente/fornitore"), 4)

            Me.edBancaDa.NTSSetParamTabe(Me.oMenu, oApp.Tr(Me, 129187369625468750, "Da banca"), 62)
            Me.edBancaA.NTSSetParamTabe(Me.oMenu, oApp.Tr(Me, 129187369643466797, "A banca"), 62)

            Me.edCodpagaDa.NTSSetParamTabe(Me.oMenu, oApp.Tr(Me, 129192528121308594, "Da cod. pagamento"), 215)
            Me.edCodpagaA.NTSSetParamTabe(Me.oMenu, oApp.Tr(Me, 129192528109472656, "A cod. pagamento"), 215)

            Me.cbSaldato.NTSSetParam(oApp.Tr(Me, 129187369416748047, "Saldato"))
            Me.cbTiposcad.NTSSetParam(oApp.Tr(Me, 129187369221474609, "Tipo scadenza"))
            ' The checkbox maps to "S" when checked and "N" when not.
            Me.ckCodincdiff.NTSSetParam(Me.oMenu, oApp.Tr(Me, 129628110881396484, "Considera Incassi/pagamenti differiti"), "S", "N")

            ' The script hook runs only after every control has been set up.
            Me.NTSScriptExec("InitControls", Me, Nothing)
        Catch EX As Exception
            CLN__STD.GestError(EX, Me, "", Me.oApp.InfoError, Me.oApp.ErrorLogFile, True)
        End Try

        Call Me.InitControlsBeginEndInit(Me, True)
    End Sub

    Public Overridable Sub FRMDKSESC_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Call Me.InitControls()

            ' Each default below is the exact edge value that the confirm handler compares against
            ' to skip a condition, so changing one here needs the same change there.
            Me.edContoDa.Text = "0"
            Me.edContoA.Text = "999999999"

            Me.edContropDa.Text = "0"
            Me.edContropA.Text = "999999999"

            Me.edDatScadDa.Text = CLN__STD.IntSetDate("01/01/1900")
            Me.edDatScadA.Text = CLN__STD.IntSetDate("31/12/2099")

            Me.edBancaDa.Text = "0"
            Me.edBancaA.Text = "999"

            Me.edCodpagaDa.Text = "0"
            Me.edCodpagaA.Text = "999"

            Me.cbTiposcad.SelectedValue = "0"

            Me.cbSaldato.SelectedValue = "N"

            Me.ckCodincdiff.Checked = True

            Me.GctlSetRoules()
            Me.GctlApplicaDefaultValue(False)
        Catch EX As Exception
            CLN__STD.GestError(EX, Me, "", Me.oApp.InfoError, Me.oApp.ErrorLogFile, True)
        End Try
    End Sub

    ''' <summary>
    ''' The lookup result replaces strWhereFxan only when it is not empty, so closing the lookup
    ''' without a choice keeps the earlier filter.
    ''' </summary>
    Public Overridable Sub cmdFxan_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdFxan.Click
        Dim objRic As New CLE__PATB
        Try
            objRic.bTipoProposto = True
            objRic.bVisGriglia = False
            objRic.strTipo = "CF"
            objRic.bLiv2 = True

            ' Clearing strIn first makes an empty value after the zoom mean that no selection was
            ' made.
            NTSZOOM.strIn = ""
            NTSZOOM.ZoomStrIn("ZOOMANAGRA", Me.DittaCorrente, objRic)

            If NTSZOOM.strIn = "" Then Exit Try

            Me.strWhereFxan = NTSZOOM.strIn
        Catch EX As Exception
            CLN__STD.GestError(EX, Me, "", Me.oApp.InfoError, Me.oApp.ErrorLogFile, True)
        End Try
    End Sub

    ''' <summary>
    ''' Each condition gets a trailing "§" as it is added; the last one is trimmed further down.
    ''' </summary>
    Public Overridable Sub cmdOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSeleziona.Click
        Me.oPar.strParam = ""

        Try
            ' For example, code 2 adds "sc_tippaga = 2§", while code 0 adds nothing.
            If CLN__STD.NTSCInt(Me.cbTiposcad.SelectedValue) <> 0 Then
                Me.oPar.strParam &= "sc_tippaga = " & CLN__STD.NTSCStr(Me.cbTiposcad.SelectedValue) & "§"
            End If

            If Me.cbSaldato.SelectedValue <> " " Then
                If Me.cbSaldato.SelectedValue = "S" Then
                    ' With "S" and the box checked, unsettled rows with a nonzero sc_codincdiff
                    ' count as settled. With "N" and the box checked, those same rows are
                    ' excluded, so the box moves them from one side to the other.
                    If Me.ckCodincdiff.Checked Then
                        Me.oPar.strParam &= "(sc_flsaldato = 'S' OR (sc_flsaldato = 'N' AND sc_codincdiff <> 0))§"
                    Else
                        Me.oPar.strParam &= "sc_flsaldato = 'S'§"
                    End If
                End If
                If Me.cbSaldato.SelectedValue = "N" Then
                    Me.oPar.strParam &= "sc_flsaldato = 'N'§"

                    If Me.ckCodincdiff.Checked Then
                        Me.oPar.strParam &= "sc_codincdiff = 0§"
                    End If
                End If
            End If

            ' The bounds are compared and inserted as typed text, so only the exact default
            ' strings are skipped. For example, from "100" to "999999999" adds only "sc_conto >=
            ' 100§".
            If Me.edContoDa.Text <> "0" Then
                Me.oPar.strParam &= "sc_conto >= " & Me.edContoDa.Text & "§"
            End If
            If Me.edContoA.Text <> "999999999" Then
                Me.oPar.strParam &= "sc_conto <= " & Me.edContoA.Text & "§"
            End If

            If Me.edContropDa.Text <> "0" Then
                Me.oPar.strParam &= "sc_controp >= " & Me.edContropDa.Text & "§"
            End If
            If Me.edContropA.Text <> "999999999" Then
                Me.oPar.strParam &= "sc_controp <= " & Me.edContropA.Text & "§"
            End If

            If Me.edCodpagaDa.Text <> "0" Then
                Me.oPar.strParam &= "sc_codpaga >= " & Me.edCodpagaDa.Text & "§"
            End If
            If Me.edCodpagaA.Text <> "999" Then
                Me.oPar.strParam &= "sc_codpaga <= " & Me.edCodpagaA.Text & "§"
            End If

            If Me.edBancaDa.Text <> "0" Then
                Me.oPar.strParam &= "sc_codbanc >= " & Me.edBancaDa.Text & "§"
            End If
            If Me.edBancaA.Text <> "999" Then
                Me.oPar.strParam &= "sc_codbanc <= " & Me.edBancaA.Text & "§"
            End If

            ' Dates are compared as date values rather than text, so a differently formatted
            ' default still counts as the default; CDataSQL formats the bound for the query.
            If CLN__STD.NTSCDate(Me.edDatScadDa.Text) <> CLN__STD.NTSCDate(CLN__STD.IntSetDate("01/01/1900")) Then
                Me.oPar.strParam &= "sc_datsca >= " & CLN__STD.CDataSQL(Me.edDatScadDa.Text) & "§"
            End If
            If CLN__STD.NTSCDate(Me.edDatScadA.Text) <> CLN__STD.NTSCDate(CLN__STD.IntSetDate("31/12/2099")) Then
                Me.oPar.strParam &= "sc_datsca <= " & CLN__STD.CDataSQL(Me.edDatScadA.Text) & "§"
            End If

            If Me.oPar.strParam.Length <> 0 Then
                ' Drops the trailing "§" from the last condition, so "sc_tippaga = 2§sc_conto >=
                ' 5§" becomes "sc_tippaga = 2§sc_conto >= 5". This must run before the
                ' customer/supplier filter is appended, with a separator when a condition precedes it.
                Me.oPar.strParam = Me.oPar.strParam.Substring(0, Me.oPar.strParam.Length - 1)
            End If

            ' "§" is added only when another condition comes before, so a lone lookup filter has
            ' no leading separator.
            If Me.strWhereFxan.Trim <> "" Then
                Me.oPar.strParam &= If(Me.oPar.strParam <> "", "§", "") & Me.strWhereFxan
            End If

            ' When nothing was chosen, an always-true condition keeps strParam non-empty, so the
            ' caller can tell confirming apart from cancelling.
            If Me.oPar.strParam = "" Then Me.oPar.strParam = "1 = 1"

            Me.Close()
        Catch EX As Exception
            CLN__STD.GestError(EX, Me, "", Me.oApp.InfoError, Me.oApp.ErrorLogFile, True)
        End Try
    End Sub

    Public Overridable Sub cmdAnnulla_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAnnulla.Click
        Try
            ' The empty string is how the caller learns that the form was cancelled.
            Me.oPar.strParam = ""
            Me.Close()
        Catch EX As Exception
            CLN__STD.GestError(EX, Me, "", Me.oApp.InfoError, Me.oApp.ErrorLogFile, True)
        End Try
    End Sub

    ''' <summary>
    ''' A non-zero lower bound is copied into the upper bound, so entering 100 selects just account
    ''' 100 until the user widens the upper bound.
    ''' </summary>
    Public Overridable Sub edContoDa_Validated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles edContoDa.Validated
        Try
            If Me.edContoDa.Text <> "0" Then Me.edContoA.Text = Me.edContoDa.Text
        Catch EX As Exception
            CLN__STD.GestError(EX, Me, "", Me.oApp.InfoError, Me.oApp.ErrorLogFile, True)
        End Try
    End Sub

    ''' <summary>
    ''' Same copy-down rule as for accounts: a non-zero lower counterpart bound becomes the upper
    ''' bound as well.
    ''' </summary>
    Public Overridable Sub edContropDa_Validated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles edContropDa.Validated
        Try
            If Me.edContropDa.Text <> "0" Then Me.edContropA.Text = Me.edContropDa.Text
        Catch EX As Exception
            CLN__STD.GestError(EX, Me, "", Me.oApp.InfoError, Me.oApp.ErrorLogFile, True)
        End Try
    End Sub

    ''' <summary>
    ''' A non-zero lower bank bound is copied into the upper bound, giving a one-bank range by
    ''' default.
    ''' </summary>
    Public Overridable Sub edBancaDa_Validated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles edBancaDa.Validated
        Try
            If Me.edBancaDa.Text <> "0" Then Me.edBancaA.Text = Me.edBancaDa.Text
        Catch EX As Exception
            CLN__STD.GestError(EX, Me, "", Me.oApp.InfoError, Me.oApp.ErrorLogFile, True)
        End Try
    End Sub

    ''' <summary>
    ''' A non-zero lower payment code is copied into the upper bound, giving a one-code range that
    ''' the user can still widen.
    ''' </summary>
    Public Overridable Sub edCodpagaDa_Validated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles edCodpagaDa.Validated
        Try
            If Me.edCodpagaDa.Text <> "0" Then Me.edCodpagaA.Text = Me.edCodpagaDa.Text
        Catch EX As Exception
            CLN__STD.GestError(EX, Me, "", Me.oApp.InfoError, Me.oApp.ErrorLogFile, True)
        End Try
    End Sub
End Class
