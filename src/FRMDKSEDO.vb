''' <summary>
''' A filter dialog that lets the user set ranges on account, article, warehouse, causal and
''' document date, pick a document type and, for type "W", an evaded flag, then turns the choices
''' into a "§"-separated list of conditions stored in oPar.strParam for the caller. Init must run
''' before the form is shown, because Load and every handler rely on oMenu, oApp and oPar. Load
''' calls InitControls to bind the combos and configure the editors, then writes default values.
''' cmdOk_Click compares each control with its default and adds a clause only where the two differ.
''' The two zoom buttons store extra condition text in strWhereFxar and strWhereFxan, which
''' cmdOk_Click appends last.
''' </summary>
Public Class FRMDKSEDO

    Inherits SytaVan.FRM__CHIL

    ''' <summary>
    ''' Caller-owned parameter object whose strParam is the dialog's output: the filter clauses
    ''' after OK, "1 = 1" when OK sets no filter, and an empty string after cancel.
    ''' </summary>
    Public oPar As CLE__CLDP
    ''' <summary>
    ''' Condition text returned by the article zoom and appended by cmdOk_Click; it is set to "" in
    ''' New so the Trim call there never runs on Nothing.
    ''' </summary>
    Public strWhereFxar As String
    Public strWhereFxan As String

    ''' <summary>
    ''' Ditta replaces the current company only when it is not empty; otherwise oApp.Ditta is used.
    ''' oMenu and oApp are set before InitializeComponent. If anything throws, the error goes to
    ''' GestError and the function ends without a Return, so it yields False.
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
            ' The minimum size is read after InitializeComponent, so the form cannot shrink below
            ' its designed size.
            Me.MinimumSize = Me.Size
            oPar = Param
            Return True
        Catch ex As Exception
            Dim sMsg As String
            sMsg = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Function

    ''' <summary>
    ''' The setup is bracketed by InitControlsBeginEndInit(Me, False) and (Me, True). The closing
    ''' call sits after the Try block, and the Catch swallows the error, so the closing call still
    ''' runs when setup fails.
    ''' </summary>
    Public Overridable Sub InitControls()
        Dim oTab As DataTable
        Me.InitControlsBeginEndInit(Me, False)

        Try
            '---------------------------------------------------------------------------------
            ' Combo Evaso
            '---------------------------------------------------------------------------------

            oTab = New DataTable
            oTab.Columns.Add("cod", GetType(System.String))
            oTab.Columns.Add("val", GetType(System.String))
            ' A code of " " means "all": cmdOk_Click adds no clause for either combo when its
            ' value is " ".
            oTab.Rows.Add(New Object() {" ", "Tutti"})
            oTab.Rows.Add(New Object() {"S", "Si"})
            oTab.Rows.Add(New Object() {"C", "No"})

            oTab.AcceptChanges()

            cbEvaso.DataSource = oTab
            cbEvaso.DisplayMember = "val"
            cbEvaso.ValueMember = "cod"

            '---------------------------------------------------------------------------------
            ' Combo Tipo Documento
            '---------------------------------------------------------------------------------

            oTab = New DataTable
            oTab.Columns.Add("cod", GetType(System.String))
            oTab.Columns.Add("val", GetType(System.String))
            ' With FRIENDLY set, only the labels change and rows T, U and W are left out. The "+"
            ' and "-" codes still expand in cmdOk_Click to lists that include T, U and W.
            If Not CLN__STD.FRIENDLY Then
                oTab.Rows.Add(New Object() {" ", "Tutti tranne note di prelievo"})
                oTab.Rows.Add(New Object() {"+", "Documenti di acquisto/produzione"})
                oTab.Rows.Add(New Object() {"-", "Documenti di vendita/consumo"})
            Else
                oTab.Rows.Add(New Object() {" ", "Tutti"})
                oTab.Rows.Add(New Object() {"+", "Documenti di acquisto"})
                oTab.Rows.Add(New Object() {"-", "Documenti di vendita"})
            End If
            ' Each single-letter code is compared directly with tm_tipork in cmdOk_Click.
            oTab.Rows.Add(New Object() {"A", "Fatture Imm. emesse"})
            oTab.Rows.Add(New Object() {"B", "D.D.T. emessi"})
            oTab.Rows.Add(New Object() {"C", "Corrispettivi emessi"})
            oTab.Rows.Add(New Object() {"E", "Note di Addebito emesse"})
            oTab.Rows.Add(New Object() {"F", "Ric.Fiscale Emessa"})
            oTab.Rows.Add(New Object() {"I", "Riemissione Ric.Fiscali"})
            oTab.Rows.Add(New Object() {"J", "Note Accr. ricevute"})
            oTab.Rows.Add(New Object() {"L", "Fatture Imm. ricevute"})
            oTab.Rows.Add(New Object() {"M", "D.D.T. ricevuti"})
            oTab.Rows.Add(New Object() {"N", "Note Accr. emesse"})
            oTab.Rows.Add(New Object() {"S", "Fatt.Ric.Fisc. Emessa"})
            If Not CLN__STD.FRIENDLY Then
                oTab.Rows.Add(New Object() {"T", "Carico da produz."})
                oTab.Rows.Add(New Object() {"U", "Scarico a produz."})
            End If
            oTab.Rows.Add(New Object() {"Z", "Bolle di mov. interna"})
            If Not CLN__STD.FRIENDLY Then
                oTab.Rows.Add(New Object() {"W", "Note di prelievo"})
            End If

            oTab.AcceptChanges()

            cbTipodoc.DataSource = oTab
            cbTipodoc.DisplayMember = "val"
            cbTipodoc.ValueMember = "cod"

            edContoA.NTSSetParamTabe(oMenu, oApp.Tr(Me, 128230023303752721, "A codice cliente/fornitore"), 4)

            edContoDa.NTSSetParamTabe(oMenu, oApp.Tr(Me, 128230023303908894, "Da codice cliente/fornitore"), 4)
            edArtDa.NTSSetParamTabe(oMenu, oApp.Tr(Me, 129191781826095701, "Da codice articolo"), 1, True)
            edArtA.NTSSetParamTabe(oMenu, oApp.Tr(Me, 129191782023214841, "A codice articolo"), 1, True)

            edDataA.NTSSetParam(oMenu, oApp.Tr(Me, 128230023304065067, "A data documento"), False)
            edDataDa.NTSSetParam(oMenu, oApp.Tr(Me, 128230023304221240, "Da data documento"), False)

            edMagazA.NTSSetParamTabe(oMenu, oApp.Tr(Me, 129187369625468750, "Da magazzino"), 200)
            edMagazDa.NTSSetParamTabe(oMenu, oApp.Tr(Me, 129187369643466797, "A magazzino"), 200)

            edCaumA.NTSSetParamTabe(oMenu, oApp.Tr(Me, 129191781538019529, "Da causale"), 87)
            edCaumDa.NTSSetParamTabe(oMenu, oApp.Tr(Me, 129191781555226560, "A causale"), 87)
            cbTipodoc.NTSSetParam(oApp.Tr(Me, 129187369221474609, "Tipo documento"))
            cbEvaso.NTSSetParam(oApp.Tr(Me, 1291873694167480487, "Nota di Prelievo evasa"))

            ' Called last inside the Try block, so it runs after both combos are bound and every
            ' editor is configured.
            NTSScriptExec("InitControls", Me, Nothing)

        Catch ex As Exception
            Dim sMsg As String
            sMsg = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
        Me.InitControlsBeginEndInit(Me, True)

    End Sub


    ''' <summary>
    ''' These defaults are the sentinel values that cmdOk_Click tests to decide which clauses to
    ''' skip, so changing one here needs the matching change there. For example, edContoA =
    ''' "999999999" means no upper account bound.
    ''' </summary>
    Public Overridable Sub FRMDKSEDO_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        Try
            InitControls()
            edContoDa.Text = "0"
            edContoA.Text = "999999999"
            edArtDa.Text = ""
            ' The highest article code is CodartMaxLen copies of "Z"; with a length of 5 this
            ' would be "ZZZZZ".
            edArtA.Text = "".PadLeft(CodartMaxLen, "Z"c)
            ' The start date defaults to 1 January of the current year, not to the 1900 sentinel
            ' that cmdOk_Click tests. A "tm_datdoc >=" clause is therefore emitted by default,
            ' while the 2099 upper default emits nothing.
            edDataDa.Text = IntSetDate("01/01/" & Date.Now.Year.ToString)
            edDataA.Text = IntSetDate("31/12/2099")
            edMagazDa.Text = "0"
            edMagazA.Text = "9999"
            edCaumDa.Text = "0"
            edCaumA.Text = "999"
            cbTipodoc.SelectedValue = " "
            ' Called only after the hard-coded defaults above are in place.
            GctlSetRoules()
            GctlApplicaDefaultValue(False)

        Catch ex As Exception
            Dim sMsg As String
            sMsg = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    ''' <summary>
    ''' strIn is cleared before the zoom, so an empty result leaves any earlier strWhereFxar
    ''' unchanged, while a non-empty one replaces it.
    ''' </summary>
    Public Overridable Sub cmdFxar_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdFxar.Click
        Dim oOpz As New CLE__PATB

        Try
            oOpz.bVisGriglia = False
            strIn = ""
            oOpz.nMagaz = 0
            oOpz.nListino = 0
            ZoomStrIn("ZOOMARTICO", DittaCorrente, oOpz)

            If strIn = "" Then Exit Sub
            strWhereFxar = strIn

        Catch ex As Exception
            Dim sMsg As String
            sMsg = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    ''' <summary>
    ''' Same pattern as the article zoom, using the "CF" type and the second-level option. A
    ''' non-empty result replaces strWhereFxan.
    ''' </summary>
    Public Overridable Sub cmdFxan_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdFxan.Click
        Dim oOpz As New CLE__PATB

        Try
            oOpz.bTipoProposto = True
            oOpz.bVisGriglia = False

            oOpz.strTipo = "CF"
            oOpz.bLiv2 = True
            strIn = ""
            ZoomStrIn("ZOOMANAGRA", DittaCorrente, oOpz)

            If strIn = "" Then Exit Sub
            strWhereFxan = strIn

        Catch ex As Exception
            Dim sMsg As String
            sMsg = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    ''' <summary>
    ''' Clauses are built in a fixed order and each ends with "§". Numeric fields are inserted as
    ''' typed, text goes through CStrSQL and dates go through CDataSQL.
    ''' </summary>
    Public Overridable Sub cmdOk_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdSeleziona.Click
        oPar.strParam = ""
        Try
            ' "+" and "-" expand to a fixed set of tm_tipork values written as "|=" alternatives.
            ' Any other code becomes a single equality test.
            If cbTipodoc.SelectedValue <> " " Then
                If cbTipodoc.SelectedValue = "+" Then
                    oPar.strParam &= "tm_tipork|='J'|='K'|='L'|='M'|='T'|='Z'§"
                ElseIf cbTipodoc.SelectedValue = "-" Then
                    oPar.strParam &= "tm_tipork|='A'|='B'|='C'|='D'|='E'|='F'|='I'|='N'|='P'|='S'|='U'|='W'§"
                Else
                    oPar.strParam &= "tm_tipork=" & CStrSQL(cbTipodoc.SelectedValue) & "§"
                End If
            End If

            ' For example, edContoDa = "100" adds "tm_conto >= 100§". The text is compared only
            ' with its default and is not otherwise checked.
            If edContoDa.Text <> "0" Then
                oPar.strParam &= "tm_conto >= " & edContoDa.Text & "§"
            End If

            If edContoA.Text <> "999999999" Then
                oPar.strParam &= "tm_conto <= " & edContoA.Text & "§"
            End If

            If edArtDa.Text <> "" Then
                oPar.strParam &= "mm_codart >= " & CStrSQL(edArtDa.Text) & "§"
            End If

            If edArtA.Text <> "".PadLeft(CodartMaxLen, "Z"c) Then
                oPar.strParam &= "mm_codart <= " & CStrSQL(edArtA.Text) & "§"
            End If

            If edMagazDa.Text <> "0" Then
                oPar.strParam &= "mm_magaz >= " & edMagazDa.Text & "§"
            End If

            If edMagazA.Text <> "9999" Then
                oPar.strParam &= "mm_magaz <= " & edMagazA.Text & "§"
            End If

            ' Both sides pass through NTSCDate, so the comparison is between date values and not
            ' text. For example, 01/01/2024 differs from 01/01/1900 and gives a ">=" clause.
            If NTSCDate(edDataDa.Text) <> NTSCDate(IntSetDate("01/01/1900")) Then
                oPar.strParam &= "tm_datdoc >= " & CDataSQL(edDataDa.Text) & "§"
            End If

            If NTSCDate(edDataA.Text) <> NTSCDate(IntSetDate("31/12/2099")) Then
                oPar.strParam &= "tm_datdoc <= " & CDataSQL(edDataA.Text) & "§"
            End If

            If edCaumDa.Text <> "0" Then
                oPar.strParam &= "mm_causale >= " & edCaumDa.Text & "§"
            End If

            If edCaumA.Text <> "999" Then
                oPar.strParam &= "mm_causale <= " & edCaumA.Text & "§"
            End If

            ' The evaded filter applies only when the type is "W" and the flag is "S" or "C". Its
            ' combo is reset to " " on every type change.
            If cbTipodoc.SelectedValue = "W" AndAlso cbEvaso.SelectedValue <> " " Then
                oPar.strParam &= "mm_nprflevas = " & CStrSQL(cbEvaso.SelectedValue) & "§"
            End If

            ' Drop the trailing "§" of the last clause. The extra filters below are then joined
            ' with a "§" to what precedes them. For example "tm_conto >= 5§mm_magaz <= 3§"
            ' becomes "tm_conto >= 5§mm_magaz <= 3".
            If oPar.strParam.Length <> 0 Then oPar.strParam = oPar.strParam.Substring(0, oPar.strParam.Length - 1)

            ' A "§" separator is added only when something already precedes this text, so the
            ' result never starts with "§".
            If strWhereFxar.Trim <> "" Then
                oPar.strParam &= If(oPar.strParam = "", "", "§") & strWhereFxar
            End If

            If strWhereFxan.Trim <> "" Then
                oPar.strParam &= If(oPar.strParam = "", "", "§") & strWhereFxan
            End If

            ' "1 = 1" lets the caller tell "OK with no filter" apart from a cancel, which leaves
            ' the string empty.
            If oPar.strParam = "" Then oPar.strParam = "1 = 1"
            ' The form closes only on success. After an exception it stays open, and strParam
            ' keeps whatever clauses were added before the error.
            Me.Close()

        Catch ex As Exception
            Dim sMsg As String
            sMsg = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    ''' <summary>
    ''' An empty strParam is the cancel signal seen by the caller.
    ''' </summary>
    Public Overridable Sub cmdAnnulla_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdAnnulla.Click
        Try
            oPar.strParam = ""
            Me.Close()
        Catch ex As Exception
            Dim sMsg As String
            sMsg = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub
    ''' <summary>
    ''' Moving the lower bound off its default copies it into the upper bound, which selects a
    ''' single value. For example, "120" gives both "&gt;= 120" and "&lt;= 120" unless the user then
    ''' widens the upper bound.
    ''' </summary>
    Public Overridable Sub edContoDa_Validated(ByVal sender As Object, ByVal e As EventArgs) Handles edContoDa.Validated

        Try
            If edContoDa.Text <> "0" Then
                edContoA.Text = edContoDa.Text
            End If

        Catch ex As Exception
            Dim sMsg As String
            sMsg = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    ''' <summary>
    ''' Same copy rule for articles; an empty lower bound leaves the upper one alone.
    ''' </summary>
    Public Overridable Sub edArtDa_Validated(ByVal sender As Object, ByVal e As EventArgs) Handles edArtDa.Validated
        Try
            If edArtDa.Text <> "" Then
                edArtA.Text = edArtDa.Text
            End If

        Catch ex As Exception
            Dim sMsg As String
            sMsg = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    ''' <summary>
    ''' Same copy rule for warehouses, keyed on the "0" default.
    ''' </summary>
    Public Overridable Sub edMagazDa_Validated(ByVal sender As Object, ByVal e As EventArgs) Handles edMagazDa.Validated
        Try
            If edMagazDa.Text <> "0" Then
                edMagazA.Text = edMagazDa.Text
            End If

        Catch ex As Exception
            Dim sMsg As String
            sMsg = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    ''' <summary>
    ''' Same copy rule for causals, keyed on the "0" default.
    ''' </summary>
    Public Overridable Sub edCaumDa_Validated(ByVal sender As Object, ByVal e As EventArgs) Handles edCaumDa.Validated
        Try
            If edCaumDa.Text <> "0" Then
                edCaumA.Text = edCaumDa.Text
            End If

        Catch ex As Exception
            Dim sMsg As String
            sMsg = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    ''' <summary>
    ''' The evaded flag is reset first, so a stale "S" or "C" cannot survive a type change. Its
    ''' label and combo are shown only for type "W".
    ''' </summary>
    Public Overridable Sub cbTipodoc_SelectedValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cbTipodoc.SelectedValueChanged
        Try
            cbEvaso.SelectedValue = " "
            Select Case cbTipodoc.SelectedValue.ToUpper
                Case "W"
                    GctlSetVisEnab(lbNPEvasa, True)
                    GctlSetVisEnab(cbEvaso, True)
                Case Else
                    lbNPEvasa.Visible = False
                    cbEvaso.Visible = False

            End Select
        Catch ex As Exception
            Dim sMsg As String
            sMsg = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub


#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' Both zoom condition strings start empty, so cmdOk_Click appends nothing until a zoom returns
    ''' a result.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        MyBase.New()

        strWhereFxar = ""
        strWhereFxan = ""

    End Sub

#End Region


End Class
