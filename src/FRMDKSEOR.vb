' --------------------------------------------------------------------------------
'  Nome: FRMDKSEOR - selezione ordini (impegni/ordini) o proposte d'ordine
' --------------------------------------------------------------------------------

Partial Public Class FRMDKSEOR

    ''' <summary>
    ''' Only strParam is read or written here: cmdOk_Click fills it and cmdAnnulla_Click empties it.
    ''' Init does not reset it, so closing the window any other way leaves whatever value the caller
    ''' put there.
    ''' </summary>
    Public oPar As CLE__CLDP
    ''' <summary>
    ''' Set by the caller after Init and before ShowDialog. False: filter for the order grid
    ''' (MOVORD, td_/mo_ columns). True: filter for the order-proposal grid (ORDLIST, ol_ columns).
    ''' Load reads it for the title, the type list and the fields shown; cmdOk_Click for the names.
    ''' </summary>
    Public bPropOrdini As Boolean = False

    ''' <summary>
    ''' This must run before bPropOrdini is set and before ShowDialog, because Load and InitControls
    ''' rely on oMenu, oApp and the mode.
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
            Me.MinimumSize = Me.Size

            oPar = Param
            Return True
        Catch ex As Exception
            CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Function

    ''' <summary>
    ''' This reads bPropOrdini, so the mode must be set before Load, which calls this.
    ''' </summary>
    Public Overridable Sub InitControls()
        InitControlsBeginEndInit(Me, False)
        Try
            Dim dtTipo As New DataTable
            dtTipo.Columns.Add("cod", GetType(String))
            dtTipo.Columns.Add("val", GetType(String))
            ' " " is "all": no condition. In order mode "+" and "-" are the two groups the console
            ' itself uses (ordered in: O, H; committed out: R, #, Y, X).
            dtTipo.Rows.Add(New Object() {" ", "Tutti"})
            ' In order mode, every code except " ", "+" and "-" goes into cmdOk_Click's Case Else
            ' as a single equality on td_tipork.
            If Not bPropOrdini Then
                dtTipo.Rows.Add(New Object() {"+", "Ordini fornitori/produzione"})
                dtTipo.Rows.Add(New Object() {"-", "Impegni"})
                dtTipo.Rows.Add(New Object() {"R", "Impegni clienti"})
                dtTipo.Rows.Add(New Object() {"O", "Ordini fornitori"})
                dtTipo.Rows.Add(New Object() {"H", "Ordini di produzione"})
                dtTipo.Rows.Add(New Object() {"X", "Impegni di trasferimento"})
                dtTipo.Rows.Add(New Object() {"Q", "Preventivi"})
                dtTipo.Rows.Add(New Object() {"#", "Impegni di commessa"})
                dtTipo.Rows.Add(New Object() {"V", "Impegni clienti aperti"})
                dtTipo.Rows.Add(New Object() {"$", "Ordini fornitori aperti"})
                dtTipo.Rows.Add(New Object() {"Y", "Impegni di produzione"})
            Else
                ' Proposal mode offers only single codes. The "+" and "-" branches of cmdOk_Click,
                ' which hard-code td_tipork, are therefore reachable only in order mode.
                dtTipo.Rows.Add(New Object() {"O", "Ordini fornitori"})
                dtTipo.Rows.Add(New Object() {"H", "Ordini di produzione"})
                dtTipo.Rows.Add(New Object() {"Y", "Impegni di produzione"})
                dtTipo.Rows.Add(New Object() {"X", "Impegni di trasferimento"})
            End If
            dtTipo.AcceptChanges()
            cbTipork.DataSource = dtTipo
            cbTipork.DisplayMember = "val"
            cbTipork.ValueMember = "cod"

            ' " " adds no condition; S and C are compared with mo_flevas. Load selects "C", so by
            ' default only rows with mo_flevas C are selected.
            Dim dtEvaso As New DataTable
            dtEvaso.Columns.Add("cod", GetType(String))
            dtEvaso.Columns.Add("val", GetType(String))
            dtEvaso.Rows.Add(New Object() {" ", "Tutti"})
            dtEvaso.Rows.Add(New Object() {"S", "Si"})
            dtEvaso.Rows.Add(New Object() {"C", "No"})
            dtEvaso.AcceptChanges()
            cbEvaso.DataSource = dtEvaso
            cbEvaso.DisplayMember = "val"
            cbEvaso.ValueMember = "cod"

            ' ol_stato has a real " " value (generated), so "all" is "*" here; "-" is every state
            ' but T, as the console's own proposal filters use it.
            Dim dtStato As New DataTable
            dtStato.Columns.Add("cod", GetType(String))
            dtStato.Columns.Add("val", GetType(String))
            ' Load selects "-", so a default confirm in proposal mode filters on ol_stato <> 'T'.
            dtStato.Rows.Add(New Object() {"*", "Tutte"})
            dtStato.Rows.Add(New Object() {"-", "Non ancora ordinate"})
            dtStato.Rows.Add(New Object() {" ", "Generate"})
            dtStato.Rows.Add(New Object() {"S", "Confermate"})
            dtStato.Rows.Add(New Object() {"F", "Congelate"})
            dtStato.Rows.Add(New Object() {"X", "Provvisorie"})
            dtStato.Rows.Add(New Object() {"P", "Richiesta d'acquisto emessa"})
            dtStato.Rows.Add(New Object() {"Q", "Richiesta approvata"})
            dtStato.Rows.Add(New Object() {"R", "Richiesta d'offerta emessa"})
            dtStato.Rows.Add(New Object() {"T", "Ordine generato"})
            dtStato.AcceptChanges()
            cbStato.DataSource = dtStato
            cbStato.DisplayMember = "val"
            cbStato.ValueMember = "cod"

            ' Only the "from" fields have Validated handlers that copy into their "to" partners;
            ' the date fields have none.
            edContoDa.NTSSetParamTabe(oMenu, oApp.Tr(Me, 128230023303908894, "Da codice cliente/fornitore"), 4)
            edContoA.NTSSetParamTabe(oMenu, oApp.Tr(Me, 128230023303752721, "A codice cliente/fornitore"), 4)
            edArtDa.NTSSetParamTabe(oMenu, oApp.Tr(Me, 129191781826095701, "Da codice articolo"), 1, True)
            edArtA.NTSSetParamTabe(oMenu, oApp.Tr(Me, 129191782023214841, "A codice articolo"), 1, True)
            edMagazDa.NTSSetParamTabe(oMenu, oApp.Tr(Me, 129187369643466797, "Da magazzino"), 200)
            edMagazA.NTSSetParamTabe(oMenu, oApp.Tr(Me, 129187369625468750, "A magazzino"), 200)
            edDataDa.NTSSetParam(oMenu, oApp.Tr(Me, 128230023304221240, "Da data ordine"), False)
            edDataA.NTSSetParam(oMenu, oApp.Tr(Me, 128230023304065067, "A data ordine"), False)
            edDatConsDa.NTSSetParam(oMenu, oApp.Tr(Me, 128230023303596548, "Da data consegna"), False)
            edDatConsA.NTSSetParam(oMenu, oApp.Tr(Me, 128230023303440375, "A data consegna"), False)
            cbTipork.NTSSetParam(oApp.Tr(Me, 129187369221474609, "Tipo"))
            cbEvaso.NTSSetParam(oApp.Tr(Me, 129187369416748047, "Evaso"))
            cbStato.NTSSetParam(oApp.Tr(Me, 129187369416748048, "Stato"))

            NTSScriptExec("InitControls", Me, Nothing)
        Catch ex As Exception
            CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
        InitControlsBeginEndInit(Me, True)
    End Sub

    Public Overridable Sub FRMDKSEOR_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            InitControls()

            ' These texts are sentinels. cmdOk_Click adds a bound only when a field's text differs
            ' from exactly these strings, so a change here needs the same change there. For
            ' example, retyping edContoDa as "00" is not the text "0", so a lower bound is added
            ' even though it is numerically the default.
            edContoDa.Text = "0"
            edContoA.Text = "999999999"
            edArtDa.Text = ""
            ' The default upper article bound is CodartMaxLen letters "Z". cmdOk_Click rebuilds
            ' the same string to recognise it.
            edArtA.Text = "".PadLeft(CLN__STD.CodartMaxLen, "Z"c)
            edNumDa.Text = "0"
            edNumA.Text = "999999999"
            edMagazDa.Text = "0"
            edMagazA.Text = "9999"
            ' Open rows of earlier years matter here, so the dates start open (no condition).
            edDataDa.Text = CLN__STD.IntSetDate("01/01/1900")
            edDataA.Text = CLN__STD.IntSetDate("31/12/2099")
            edDatConsDa.Text = CLN__STD.IntSetDate("01/01/1900")
            edDatConsA.Text = CLN__STD.IntSetDate("31/12/2099")
            ' " " means every type. Together with "C" for fulfilled and "-" for state, this means
            ' a default confirm never produces "1 = 1".
            cbTipork.SelectedValue = " "
            cbEvaso.SelectedValue = "C"
            cbStato.SelectedValue = "-"

            ' Proposals have no fulfilled flag and no order date; orders have no state.
            If bPropOrdini Then
                ' The hidden order-date fields keep their defaults, and cmdOk_Click skips
                ' td_datord and mo_flevas in this mode anyway.
                Me.Text = oApp.Tr(Me, 129193390203544923, "SELEZIONE PROPOSTE D'ORDINE")
                lbNumDa.Text = oApp.Tr(Me, 129193390203544924, "Da progressivo")
                lbNumA.Text = oApp.Tr(Me, 129193390203544925, "A progressivo")
                lbEvaso.Visible = False
                cbEvaso.Visible = False
                lbDataDa.Visible = False
                edDataDa.Visible = False
                lbDataA.Visible = False
                edDataA.Visible = False
            Else
                ' cbStato is read by cmdOk_Click only in proposal mode, so hiding it here removes
                ' nothing from the filter.
                lbStato.Visible = False
                cbStato.Visible = False
            End If

            GctlSetRoules()
            GctlApplicaDefaultValue(False)
        Catch ex As Exception
            CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    ''' <summary>
    ''' Builds oPar.strParam: conditions joined by "§", a bound only where the field differs from
    ''' its Load default, "1 = 1" when nothing is set. Order mode: td_/mo_ names (Apri "ORDINI");
    ''' proposal mode: ol_ names (Apri "PROPOSTE").
    ''' </summary>
    Public Overridable Sub cmdOk_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdSeleziona.Click
        ' The column names are chosen once per mode so the same range checks below serve both
        ' grids.
        Dim strTipo, strConto, strArt, strNum, strMagaz, strCons As String
        ' This is cleared before the Try, so each confirm starts from scratch. If an exception is
        ' raised midway, the form stays open and a later confirm rebuilds the string.
        oPar.strParam = ""
        Try
            If bPropOrdini Then
                strTipo = "ol_tipork" : strConto = "ol_conto" : strArt = "ol_codart"
                strNum = "ol_progr" : strMagaz = "ol_magaz" : strCons = "ol_datcons"
            Else
                strTipo = "td_tipork" : strConto = "td_conto" : strArt = "mo_codart"
                strNum = "td_numord" : strMagaz = "mo_magaz" : strCons = "mo_datcons"
            End If

            ' " " and "" add nothing. "+" and "-" use the "column|=value|=value" form: "-" appends
            ' "td_tipork|='R'|='#'|='Y'|='X'§". Any other code becomes one equality, such as
            ' strTipo followed by " = " and CStrSQL of the code.
            Select Case NTSCStr(cbTipork.SelectedValue)
                Case " ", ""
                Case "+"
                    oPar.strParam &= "td_tipork|='O'|='H'§"
                Case "-"
                    oPar.strParam &= "td_tipork|='R'|='#'|='Y'|='X'§"
                Case Else
                    oPar.strParam &= strTipo & " = " & CLN__STD.CStrSQL(cbTipork.SelectedValue) & "§"
            End Select

            ' Only orders carry mo_flevas. Only proposals carry ol_stato, where "*" adds nothing
            ' and "-" excludes only T.
            If Not bPropOrdini Then
                If cbEvaso.SelectedValue <> " " Then
                    oPar.strParam &= "mo_flevas = " & CLN__STD.CStrSQL(cbEvaso.SelectedValue) & "§"
                End If
            Else
                If cbStato.SelectedValue = "-" Then
                    oPar.strParam &= "ol_stato <> 'T'§"
                ElseIf cbStato.SelectedValue <> "*" Then
                    oPar.strParam &= "ol_stato = " & CLN__STD.CStrSQL(cbStato.SelectedValue) & "§"
                End If
            End If

            ' Numeric bounds go through NTSCInt and are written as bare numbers. Article bounds go
            ' through CStrSQL. A "from" bound and its "to" bound are checked separately, so one
            ' can be set without the other.
            If edContoDa.Text <> "0" Then oPar.strParam &= strConto & " >= " & CLN__STD.NTSCInt(edContoDa.Text).ToString & "§"
            If edContoA.Text <> "999999999" Then oPar.strParam &= strConto & " <= " & CLN__STD.NTSCInt(edContoA.Text).ToString & "§"
            If edArtDa.Text <> "" Then oPar.strParam &= strArt & " >= " & CLN__STD.CStrSQL(edArtDa.Text) & "§"
            If edArtA.Text <> "".PadLeft(CLN__STD.CodartMaxLen, "Z"c) Then oPar.strParam &= strArt & " <= " & CLN__STD.CStrSQL(edArtA.Text) & "§"
            If edNumDa.Text <> "0" Then oPar.strParam &= strNum & " >= " & CLN__STD.NTSCInt(edNumDa.Text).ToString & "§"
            If edNumA.Text <> "999999999" Then oPar.strParam &= strNum & " <= " & CLN__STD.NTSCInt(edNumA.Text).ToString & "§"
            If edMagazDa.Text <> "0" Then oPar.strParam &= strMagaz & " >= " & CLN__STD.NTSCInt(edMagazDa.Text).ToString & "§"
            If edMagazA.Text <> "9999" Then oPar.strParam &= strMagaz & " <= " & CLN__STD.NTSCInt(edMagazA.Text).ToString & "§"
            ' The order date exists only on the order grid, so this condition is skipped in
            ' proposal mode, where these fields are hidden.
            If Not bPropOrdini Then
                ' Dates are compared as dates, not text, so the default day typed in another
                ' format still counts as unset.
                If CLN__STD.NTSCDate(edDataDa.Text) <> CLN__STD.NTSCDate(CLN__STD.IntSetDate("01/01/1900")) Then oPar.strParam &= "td_datord >= " & CLN__STD.CDataSQL(edDataDa.Text) & "§"
                If CLN__STD.NTSCDate(edDataA.Text) <> CLN__STD.NTSCDate(CLN__STD.IntSetDate("31/12/2099")) Then oPar.strParam &= "td_datord <= " & CLN__STD.CDataSQL(edDataA.Text) & "§"
            End If
            ' Delivery date applies in both modes through strCons (mo_datcons or ol_datcons).
            If CLN__STD.NTSCDate(edDatConsDa.Text) <> CLN__STD.NTSCDate(CLN__STD.IntSetDate("01/01/1900")) Then oPar.strParam &= strCons & " >= " & CLN__STD.CDataSQL(edDatConsDa.Text) & "§"
            If CLN__STD.NTSCDate(edDatConsA.Text) <> CLN__STD.NTSCDate(CLN__STD.IntSetDate("31/12/2099")) Then oPar.strParam &= strCons & " <= " & CLN__STD.CDataSQL(edDatConsA.Text) & "§"

            ' Drops the trailing "§" of the last condition.
            If oPar.strParam.Length <> 0 Then oPar.strParam = oPar.strParam.Substring(0, oPar.strParam.Length - 1)
            ' Confirmed with nothing set: a condition always true; "" is kept for cancel.
            If oPar.strParam = "" Then oPar.strParam = "1 = 1"
            ' A full trace: order mode, type "+", fulfilled "C", account 5 in both fields. After
            ' trimming, strParam is "td_tipork|='O'|='H'§mo_flevas = " plus CStrSQL("C"), then
            ' "§td_conto >= 5§td_conto <= 5".
            Me.Close()
        Catch ex As Exception
            CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    Public Overridable Sub cmdAnnulla_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdAnnulla.Click
        Try
            ' An empty strParam tells the caller the selection was cancelled.
            oPar.strParam = ""
            Me.Close()
        Catch ex As Exception
            CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    ' A "from" value other than its default is copied into "to", so entering one code selects it alone.
    Public Overridable Sub edContoDa_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles edContoDa.Validated
        ' Entering 1001 sets edContoA to 1001, so confirming selects that account alone. The user
        ' can widen "to" afterwards. Resetting "from" to "0" does not restore "to".
        If edContoDa.Text <> "0" Then edContoA.Text = edContoDa.Text
    End Sub

    Public Overridable Sub edArtDa_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles edArtDa.Validated
        ' An empty article "from" is the default and leaves the "to" field as it is.
        If edArtDa.Text <> "" Then edArtA.Text = edArtDa.Text
    End Sub

    Public Overridable Sub edNumDa_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles edNumDa.Validated
        ' The same copy rule applies here: a non-default number makes the range that single
        ' number.
        If edNumDa.Text <> "0" Then edNumA.Text = edNumDa.Text
    End Sub

    Public Overridable Sub edMagazDa_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles edMagazDa.Validated
        ' The same copy rule applies here: a non-default warehouse makes the range that single
        ' warehouse.
        If edMagazDa.Text <> "0" Then edMagazA.Text = edMagazDa.Text
    End Sub

End Class
