' --------------------------------------------------------------------------------
'  Nome: FRMDKNEDO - documento da generare dall'evasione delle note di prelievo
' --------------------------------------------------------------------------------

Partial Public Class FRMDKNEDO

    ''' <summary>
    ''' Out: strPar1 = type of the document to generate ("" = cancelled), dPar1 = its year,
    ''' strPar2 = its series. The caller passes them on as "EVNO;type;year;series".
    ''' </summary>
    Public oPar As CLE__CLDP

    ''' <summary>
    ''' Must run before Load. InitControls and the error handler read oMenu and oApp set here.
    ''' Blanking strPar1 makes every way of closing the window report cancel, except cmdOk_Click,
    ''' which overwrites it.
    ''' </summary>
    Public Function Init(ByRef Menu As CLE__MENU, ByRef Param As CLE__CLDP, Optional ByVal Ditta As String = "", Optional ByRef SharedControls As CLE__EVNT = Nothing) As Boolean
        Try
            oMenu = Menu
            oApp = oMenu.App
            If Ditta <> "" Then
                DittaCorrente = Ditta
            Else
                DittaCorrente = oApp.Ditta
            End If

            InitializeComponent()
            ' The design-time size becomes the floor, so the window cannot be shrunk below its
            ' laid-out controls.
            Me.MinimumSize = Me.Size

            oPar = Param
            ' Closing the window any other way than "Conferma" counts as cancel.
            oPar.strPar1 = ""
            Return True
        Catch ex As Exception
            CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Function

    Public Overridable Sub InitControls()
        InitControlsBeginEndInit(Me, False)
        Try
            ' Documents a picking note can be fulfilled into (sales side).
            Dim dtTipo As New DataTable
            dtTipo.Columns.Add("cod", GetType(String))
            dtTipo.Columns.Add("val", GetType(String))
            ' The "cod" value of the chosen row is what cmdOk_Click returns in strPar1. "val" is
            ' only the display text. Load selects "B", so that row must stay in this table.
            dtTipo.Rows.Add(New Object() {"B", "D.D.T. emessi"})
            dtTipo.Rows.Add(New Object() {"A", "Fatture Imm. emesse"})
            dtTipo.Rows.Add(New Object() {"Z", "Bolle di mov. interna"})
            dtTipo.AcceptChanges()
            cbTipork.DataSource = dtTipo
            cbTipork.DisplayMember = "val"
            cbTipork.ValueMember = "cod"

            cbTipork.NTSSetParam(oApp.Tr(Me, 130413309040998170, "Documento da generare"))
            edSerie.NTSSetParam(oMenu, oApp.Tr(Me, 130413309040998172, "Serie"), CLN__STD.SerieMaxLen, True)

            ' The script hook runs after the standard list and parameters are set, so it can alter
            ' either of them.
            NTSScriptExec("InitControls", Me, Nothing)
        Catch ex As Exception
            CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
        InitControlsBeginEndInit(Me, True)
    End Sub

    Public Overridable Sub FRMDKNEDO_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            InitControls()
            ' These defaults are written first, and GctlApplicaDefaultValue runs after them.
            cbTipork.SelectedValue = "B"
            edAnno.Text = Date.Now.Year.ToString
            edSerie.Text = ""
            GctlSetRoules()
            GctlApplicaDefaultValue(False)
        Catch ex As Exception
            CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    Public Overridable Sub cmdOk_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdOk.Click
        Try
            ' A year outside 1900..2099 keeps the form open with oPar untouched, so closing it
            ' afterwards still reports cancel. With Or, both conversions always run.
            If CLN__STD.NTSCInt(edAnno.Text) < 1900 Or CLN__STD.NTSCInt(edAnno.Text) > 2099 Then
                oApp.MsgBoxErr(oApp.Tr(Me, 130413309040998173, "Indicare un anno valido."))
                Exit Sub
            End If
            ' This is reached only with a valid year. The series is passed exactly as typed, and
            ' an empty series is accepted.
            oPar.strPar1 = CLN__STD.NTSCStr(cbTipork.SelectedValue)
            oPar.dPar1 = CLN__STD.NTSCInt(edAnno.Text)
            oPar.strPar2 = edSerie.Text
            Me.Close()
        Catch ex As Exception
            CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    Public Overridable Sub cmdAnnulla_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdAnnulla.Click
        Try
            ' strPar1 stays "" (Init): nothing is to be fulfilled.
            Me.Close()
        Catch ex As Exception
            CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

End Class
