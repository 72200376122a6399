' --------------------------------------------------------------------------------
'  Nome: FRMDKSELA
' --------------------------------------------------------------------------------

Partial Public Class FRMDKSELA
    Inherits FRM__CHIL

    ''' <summary>
    ''' Holds the filter result: cmdOk_Click leaves a condition list in strParam before closing the
    ''' form, and cmdAnnulla_Click leaves it empty, so an empty value means the selection was
    ''' cancelled.
    ''' </summary>
    Public oPar As CLE__CLDP

    ''' <summary>
    ''' Init returns True only when every step completes; if any step throws, the error goes to
    ''' GestError and the function keeps its default False. An empty Ditta falls back to the
    ''' application's current company.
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

            '' Caricamento controlli e inizializzazione oggetti nel Form''
            Me.InitializeComponent()
            ' Set after InitializeComponent so the designed size becomes the floor, which keeps
            ' the form from shrinking below its layout.
            Me.MinimumSize = Me.Size
            oPar = Param
            Init = True
        Catch Err As Exception
            Dim strerr As String = CLN__STD.GestError(Err, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)

        End Try
    End Function

    Public Overridable Sub InitControls()

        '' Inizializzazione degli eventuali Control contenuti nel Form define in CHIL
        Me.InitControlsBeginEndInit(Me, False)
        Try
            ' The combo lists are bound to a cod/val table; cod is what cmdOk_Click tests, and val
            ' is what the user sees.
            Dim tb As DataTable = New DataTable()
            tb.Columns.Add("cod", GetType(String))
            tb.Columns.Add("val", GetType(String))
            ' A single space, not an empty string, is the "no filter" code. FRMDKSELA_Load selects
            ' it and cmdOk_Click compares against it, so all three must agree.
            tb.Rows.Add(New Object() {" ", "Tutti"})
            tb.Rows.Add(New Object() {"S", "Si"})
            tb.Rows.Add(New Object() {"C", "No"})
            tb.AcceptChanges()
            Me.cbEvaso.DataSource = tb
            Me.cbEvaso.DisplayMember = "val"
            Me.cbEvaso.ValueMember = "cod"


            Dim tb2 As DataTable = New DataTable()
            tb2.Columns.Add("cod", GetType(String))
            tb2.Columns.Add("val", GetType(String))
            tb2.Rows.Add(New Object() {" ", "Tutte"})
            tb2.Rows.Add(New Object() {"I", "Interne"})
            tb2.Rows.Add(New Object() {"E", "Esterne"})
            tb2.AcceptChanges()
            Me.cbTipodoc.DataSource = tb2
            Me.cbTipodoc.DisplayMember = "val"
            Me.cbTipodoc.ValueMember = "cod"


            ' Range fields come in Da/A pairs. Their starting values are set in FRMDKSELA_Load,
            ' and cmdOk_Click compares them with fixed sentinel values to decide whether to emit a
            ' bound.
            Me.edDatConsA.NTSSetParam(oMenu, oApp.Tr(Me, 128230023303440375, "A data consegna"), False)
            Me.edDatConsDa.NTSSetParam(oMenu, oApp.Tr(Me, 128230023303596548, "Da data consegna"), False)
            Me.edCentroA.NTSSetParamTabe(oMenu, oApp.Tr(Me, 128230023303752721, "A codice centro"), 98)
            Me.edCentroDa.NTSSetParamTabe(oMenu, oApp.Tr(Me, 128230023303908894, "Da codice centro"), 98)
            Me.edLavoA.NTSSetParamTabe(oMenu, oApp.Tr(Me, 129192775886621094, "A codice lavorazione"), 190)
            Me.edLavoDa.NTSSetParamTabe(oMenu, oApp.Tr(Me, 129192775899345703, "Da codice lavorazione"), 190)
            Me.edDataA.NTSSetParam(oMenu, oApp.Tr(Me, 128230023304065067, "A data minima inizio"), False)
            Me.edDataDa.NTSSetParam(oMenu, oApp.Tr(Me, 128230023304221240, "Da data minima inizio"), False)
            Me.cbEvaso.NTSSetParam(oApp.Tr(Me, 129187369416748047, "Evaso"))
            Me.cbTipodoc.NTSSetParam(oApp.Tr(Me, 129187369221474609, "Tipo lavorazioni"))
            ' Evento da lanciare a fine della InitControls()
            Me.NTSScriptExec("InitControls", Me, Nothing)
         Catch er As Exception
            CLN__STD.GestError(er, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
         End Try

         '' Inizializzazione degli eventuali Control contenuti nel Form
         Me.InitControlsBeginEndInit(Me, True)
    End Sub


    ''' <summary>
    ''' InitControls must run before the defaults are written, because the combo boxes need their
    ''' data sources before SelectedValue can be set.
    ''' </summary>
    Public Overridable Sub FRMDKSELA_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            InitControls()

            ' Defaults match the sentinels in cmdOk_Click, so untouched centre and lavorazione
            ' bounds add no condition. The start dates default to 1 January of the current year,
            ' not the 01/01/1900 sentinel, so they do add a lower bound unless changed.
            edCentroDa.Text = "0"
            edCentroA.Text = "999"
            edLavoDa.Text = "0"
            edLavoA.Text = "9999"
            edDataDa.Text = CLN__STD.IntSetDate("01/01/" + Date.Now.Year.ToString)
            edDataA.Text = CLN__STD.IntSetDate("31/12/2099")
            edDatConsDa.Text = CLN__STD.IntSetDate("01/01/" + Date.Now.Year.ToString)
            edDatConsA.Text = CLN__STD.IntSetDate("31/12/2099")
            cbTipodoc.SelectedValue = " " ' di default considero tutti i tipodoc
            cbEvaso.SelectedValue = "C" ' di default estraggo solo quelle NON evase
            ' These run after the hard-coded defaults.
            GctlSetRoules()
            GctlApplicaDefaultValue(False)
        Catch Err As Exception
            Dim strerr As String = CLN__STD.GestError(Err, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub


    ''' <summary>
    ''' Each active filter is appended with a trailing § separator. For example, Interne plus Si
    ''' with every other field at its sentinel gives at_terzista|='N'|='I'§ followed by at_flevas =
    ''' and the CStrSQL form of S. The final § is then removed.
    ''' </summary>
    Public Overridable Sub cmdOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSeleziona.Click
        oPar.strParam = ""
        Dim strerr As String = ""
        Try

            If cbTipodoc.SelectedValue <> " " Then
                If cbTipodoc.SelectedValue = "I" Then
                    ' Unlike the other entries, this one carries two pipe-separated alternatives
                    ' instead of a single comparison.
                    oPar.strParam += "at_terzista|='N'|='I'§"
                Else
                    oPar.strParam += "at_terzista|='S'|='E'§"
                End If
            End If
            If cbEvaso.SelectedValue <> " " Then oPar.strParam += "at_flevas = " & CLN__STD.CStrSQL(cbEvaso.SelectedValue) & "§"
            ' Val reads the leading numeric part of the text, and invariant culture keeps a dot as
            ' the decimal separator. The sentinel test is on the raw text, so "00" still emits a
            ' bound.
            If edCentroDa.Text <> "0" Then oPar.strParam += "as_codcent >= " & Val(edCentroDa.Text).ToString(System.Globalization.CultureInfo.InvariantCulture) & "§"
            If edCentroA.Text <> "999" Then oPar.strParam += "as_codcent <= " & Val(edCentroA.Text).ToString(System.Globalization.CultureInfo.InvariantCulture) & "§"
            If edLavoDa.Text <> "0" Then oPar.strParam += "at_codlavo >= " & Val(edLavoDa.Text).ToString(System.Globalization.CultureInfo.InvariantCulture) & "§"
            If edLavoA.Text <> "9999" Then oPar.strParam += "at_codlavo <= " & Val(edLavoA.Text).ToString(System.Globalization.CultureInfo.InvariantCulture) & "§"
            ' Dates are compared through NTSCDate, so only a value equal to the sentinel date is
            ' skipped.
            If CLN__STD.NTSCDate(edDataDa.Text) <> CLN__STD.NTSCDate(CLN__STD.IntSetDate("01/01/1900")) Then oPar.strParam += "at_dtminima >= " & CLN__STD.CDataSQL(edDataDa.Text) & "§"
            If CLN__STD.NTSCDate(edDataA.Text) <> CLN__STD.NTSCDate(CLN__STD.IntSetDate("31/12/2099")) Then oPar.strParam += "at_dtminima <= " & CLN__STD.CDataSQL(edDataA.Text) & "§"
            If CLN__STD.NTSCDate(edDatConsDa.Text) <> CLN__STD.NTSCDate(CLN__STD.IntSetDate("01/01/1900")) Then oPar.strParam += "at_datcons >= " & CLN__STD.CDataSQL(edDatConsDa.Text) & "§"
            If CLN__STD.NTSCDate(edDatConsA.Text) <> CLN__STD.NTSCDate(CLN__STD.IntSetDate("31/12/2099")) Then oPar.strParam += "at_datcons <= " & CLN__STD.CDataSQL(edDatConsA.Text) & "§"

            ' Removes the trailing separator left by the last appended filter.
            If oPar.strParam.Length <> 0 Then oPar.strParam = oPar.strParam.Substring(0, oPar.strParam.Length - 1)

            ' A confirmed selection with no active filter yields "1 = 1" instead of an empty
            ' string, which keeps it distinct from a cancel.
            If oPar.strParam = "" Then oPar.strParam = "1 = 1"
            Me.Close()


        Catch Err As Exception
            strerr = CLN__STD.GestError(Err, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try

    End Sub


    Public Overridable Sub cmdAnnulla_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAnnulla.Click
        Try
            ' An empty strParam is the cancel signal.
            oPar.strParam = ""
            Me.Close()
        Catch Err As Exception
            Dim strerr As String = CLN__STD.GestError(Err, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try

    End Sub

    ''' <summary>
    ''' A non-zero lower bound is copied into the upper bound, narrowing the range to one centre.
    ''' The user can then widen it by editing the upper field.
    ''' </summary>
    Public Overridable Sub edCentroDa_Validated(ByVal sender As Object, ByVal e As EventArgs) Handles edCentroDa.Validated
        Try
            If edCentroDa.Text <> "0" Then
                edCentroA.Text = edCentroDa.Text
            End If
        Catch Err As Exception
            Dim strerr As String = CLN__STD.GestError(Err, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    ''' <summary>
    ''' Same narrowing as for the centre range: a non-zero starting lavorazione becomes the default
    ''' end of the range.
    ''' </summary>
    Public Overridable Sub edLavoDa_Validated(ByVal sender As Object, ByVal e As EventArgs) Handles edLavoDa.Validated
        Try
            If edLavoDa.Text <> "0" Then
                edLavoA.Text = edLavoDa.Text
            End If
        Catch Err As Exception
            Dim strerr As String = CLN__STD.GestError(Err, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub


End Class
