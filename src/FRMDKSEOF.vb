' A selection dialog that gathers filters on documents and their rows and hands them back as one
' condition string in oPar.strParam. Init must run first: it stores the menu, application, company
' and caller's parameter object and builds the controls. The Load handler then fills the combos
' and sets default ranges. The zoom buttons store optional extra expressions for articles and
' leads. Confirm joins the conditions that differ from their default bounds with "§", or returns
' "1 = 1" when none apply. Cancel returns an empty string, and both buttons close the form, so the
' caller reads oPar after the dialog ends.
Option Strict Off
Option Explicit On

Imports SytaVan.CLN__STD


Public Class FRMDKSEOF

    Public Sub New()
        MyBase.New()
    End Sub

    '-------------------------------------------------------------------------------------------
    ' Dichiarazione
    '-------------------------------------------------------------------------------------------
    Public oPar As CLE__CLDP
    ''' <summary>
    ''' Last non-empty expression returned by the leads zoom. It is kept across zoom calls, because
    ''' a cancelled zoom leaves it unchanged, and it is appended as is on confirm.
    ''' </summary>
    Public strWhereFxle As String = ""
    ''' <summary>
    ''' Last non-empty expression returned by the articles zoom, with the same lifetime as
    ''' strWhereFxle.
    ''' </summary>
    Public strWhereFxar As String = ""
    '-------------------------------------------------------------------------------------------
    ' Inizializzazione maschera
    '-------------------------------------------------------------------------------------------
    Public Function Init(ByRef Menu As CLE__MENU, ByRef Param As CLE__CLDP, Optional ByVal Ditta As String = "", Optional ByRef SharedControls As CLE__EVNT = Nothing) As Boolean
		' Returns True once references are stored and the controls are built. On an exception the
		' error is reported and the function returns the Boolean default, False.
		Try

			oMenu = Menu
			oApp = oMenu.App
			' A non-empty Ditta argument overrides the application's current company for this
			' form, including the zooms.
			If Ditta <> "" Then
				DittaCorrente = Ditta
			Else
				DittaCorrente = oApp.Ditta
			End If

			InitializeComponent()
			' Set after InitializeComponent, so the designed size becomes the smallest size the
			' user can resize to.
			Me.MinimumSize = Me.Size

			' Only the reference is kept; cmdOk_Click and cmdAnnulla_Click write their result into
			' this object for the caller.
			oPar = Param

			Return True

		Catch ex As Exception
			GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
			Exit Function
		End Try
	End Function
    Public Overridable Sub InitControls()
        InitControlsBeginEndInit(Me, False)
        Try
            Dim ObjTparvEvaso As DataTable
            Dim ObjTparvChiuso As DataTable
            Dim ObjTparvAnnullato As DataTable
            Dim ObjTparvConfermato As DataTable

            ' Each status combo is bound to a two-column table: "cod" is the selected value and
            ' "val" is the shown text. The code " " stands for "Tutti" and produces no condition
            ' in cmdOk_Click.
            ObjTparvEvaso = New DataTable
            ObjTparvEvaso.Columns.Add("cod", GetType(String))
            ObjTparvEvaso.Columns.Add("val", GetType(String))

            ObjTparvEvaso.Rows.Add(New Object() {" ", "Tutti"})
            ObjTparvEvaso.Rows.Add(New Object() {"S", "Si"})
            ' Here "No" is coded "C", unlike the "N" of the other three combos, and that code is
            ' written unchanged into the mo_flevas condition.
            ObjTparvEvaso.Rows.Add(New Object() {"C", "No"})
            ObjTparvEvaso.AcceptChanges()
            cbEvaso.DataSource = ObjTparvEvaso
            cbEvaso.DisplayMember = "val"
            cbEvaso.ValueMember = "cod"

            ObjTparvChiuso = New DataTable
            ObjTparvChiuso.Columns.Add("cod", GetType(String))
            ObjTparvChiuso.Columns.Add("val", GetType(String))

            ObjTparvChiuso.Rows.Add(New Object() {" ", "Tutti"})
            ObjTparvChiuso.Rows.Add(New Object() {"S", "Si"})
            ObjTparvChiuso.Rows.Add(New Object() {"N", "No"})
            ObjTparvChiuso.AcceptChanges()
            cbChiuso.DataSource = ObjTparvChiuso
            cbChiuso.DisplayMember = "val"
            cbChiuso.ValueMember = "cod"


            ObjTparvAnnullato = New DataTable
            ObjTparvAnnullato.Columns.Add("cod", GetType(String))
            ObjTparvAnnullato.Columns.Add("val", GetType(String))

            ObjTparvAnnullato.Rows.Add(New Object() {" ", "Tutti"})
            ObjTparvAnnullato.Rows.Add(New Object() {"S", "Si"})
            ObjTparvAnnullato.Rows.Add(New Object() {"N", "No"})
            ObjTparvAnnullato.AcceptChanges()
            cbAnnullato.DataSource = ObjTparvAnnullato
            cbAnnullato.DisplayMember = "val"
            cbAnnullato.ValueMember = "cod"

            ObjTparvConfermato = New DataTable
            ObjTparvConfermato.Columns.Add("cod", GetType(String))
            ObjTparvConfermato.Columns.Add("val", GetType(String))

            ObjTparvConfermato.Rows.Add(New Object() {" ", "Tutti"})
            ObjTparvConfermato.Rows.Add(New Object() {"S", "Si"})
            ObjTparvConfermato.Rows.Add(New Object() {"N", "No"})
            ObjTparvConfermato.AcceptChanges()
            cbConfermato.DataSource = ObjTparvConfermato
            cbConfermato.DisplayMember = "val"
            cbConfermato.ValueMember = "cod"


            ' Lead and agent range fields are set up through NTSSetParamTabe, and date fields
            ' through NTSSetParam, each with a translated caption.
            edLeadA.NTSSetParamTabe(oMenu, oApp.Tr(Me, 128230023303752721, "A codice lead"), 14)
            edLeadDa.NTSSetParamTabe(oMenu, oApp.Tr(Me, 128230023303908894, "Da codice lead"), 14)

            edDataA.NTSSetParam(oMenu, oApp.Tr(Me, 128230023304065067, "A data offerta"), False)
            edDataDa.NTSSetParam(oMenu, oApp.Tr(Me, 128230023304221240, "Da data offerta"), False)

            edDatConsA.NTSSetParam(oMenu, oApp.Tr(Me, 128230023303440375, "A data consegna"), False)
            edDatConsDa.NTSSetParam(oMenu, oApp.Tr(Me, 128230023303596548, "Da data consegna"), False)

            edAgenteA.NTSSetParamTabe(oMenu, oApp.Tr(Me, 129682464147679556, "A codice agente"), 69)
            edAgenteDa.NTSSetParamTabe(oMenu, oApp.Tr(Me, 129682464147689556, "Da codice agente"), 69)

            ' Combo captions are set after their data binding above.
            cbEvaso.NTSSetParam(oApp.Tr(Me, 129187369416748047, "Evaso"))
            cbChiuso.NTSSetParam(oApp.Tr(Me, 129682459569617705, "Chiuso"))
            cbAnnullato.NTSSetParam(oApp.Tr(Me, 129682459560497184, "Annullato"))
            cbConfermato.NTSSetParam(oApp.Tr(Me, 129682459550176593, "Confermato"))

            'controlli
            NTSScriptExec("InitControls", Me, Nothing)

        Catch ex As Exception
            GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
        ' Closes the initialisation bracket opened at the top, and runs even when the Try block
        ' failed.
        InitControlsBeginEndInit(Me, True)
    End Sub

    Public Overridable Sub FRMDKSEOF_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Try
            ' Must run before the SelectedValue assignments below, since those need the combo data
            ' sources bound.
            InitControls()
            ' These defaults match the "no filter" bounds tested in cmdOk_Click, so untouched lead
            ' and agent ranges and upper dates add nothing. The lower dates default to 1 January
            ' of the current year, not the 1900 bound, so they always add a condition. For
            ' example, opening the form and confirming at once yields td_datord >= and mo_datcons
            ' >= conditions for that day.
            edLeadDa.Text = "0"
            edLeadA.Text = "999999999"
            edDataDa.Text = IntSetDate("01/01/" + Date.Now.Year.ToString)
            edDataA.Text = IntSetDate("31/12/2099")
            edDatConsDa.Text = IntSetDate("01/01/" + Date.Now.Year.ToString)
            edDatConsA.Text = IntSetDate("31/12/2099")
            edAgenteDa.Text = "0"
            edAgenteA.Text = "9999"
            ' Initial status filter: evaded "No" (code "C") and closed "No" (code "N"). Annullato
            ' and Confermato keep their first row.
            cbEvaso.SelectedValue = "C"
            cbChiuso.SelectedValue = "N"

            ' Runs after the hard-coded values above are set.
            GctlSetRoules()
            GctlApplicaDefaultValue(False)


        Catch ex As Exception
            GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try

    End Sub

    ''' <summary>
    ''' Opens the article zoom and keeps its returned expression for the final condition.
    ''' </summary>
    Public Overridable Sub cmdFxar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdFxar.Click
        Dim oParamPatB As New CLE__PATB

        Try

            oParamPatB.bVisGriglia = False
            ' Cleared first so an empty result after the zoom means it was cancelled, not a value
            ' left over from an earlier call.
            NTSZOOM.strIn = ""
            oParamPatB.nMagaz = 0
            ' per zoom prodotto
            oParamPatB.nListino = 0
            NTSZOOM.ZoomStrIn("ZOOMARTICO", Me.DittaCorrente, oParamPatB)
            ' On cancel the previous strWhereFxar is kept, so an earlier article filter stays in
            ' effect.
            If NTSZOOM.strIn = "" Then
                'Annulla premuto 
            Else
                'Ritorno l'espressione di where
                strWhereFxar = NTSZOOM.strIn
            End If

        Catch ex As Exception
            GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try

    End Sub

    ''' <summary>
    ''' Opens the leads zoom and keeps its returned expression in strWhereFxle, following the same
    ''' pattern as cmdFxar_Click.
    ''' </summary>
    Public Overridable Sub cmdFxle_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdFxle.Click


        Dim oParamPatB As New CLE__PATB

        Try
            oParamPatB.bTipoProposto = True
            oParamPatB.bVisGriglia = False
            oParamPatB.bLiv2 = True
            ' Reset so a cancelled zoom is recognised by an empty strIn.
            NTSZOOM.strIn = ""
            NTSZOOM.ZoomStrIn("ZOOMLEADS", Me.DittaCorrente, oParamPatB)
            If NTSZOOM.strIn = "" Then
                'Annulla premuto 
            Else
                'Ritorno l'espressione di where
                strWhereFxle = NTSZOOM.strIn
            End If


        Catch ex As Exception
            GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try

    End Sub
    ''' <summary>
    ''' Each active condition is appended with a trailing "§", and the last one is stripped
    ''' afterwards. For example, with evaded "C", closed "N" and only the current-year lower dates
    ''' changed, the result is four conditions, mo_flevas, td_chiuso, td_datord &gt;= and mo_datcons
    ''' &gt;=, joined by "§".
    ''' </summary>
    Public Overridable Sub cmdOk_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdSeleziona.Click
        oPar.strParam = ""
        Try
            If cbEvaso.SelectedValue <> " " Then
                oPar.strParam &= "mo_flevas = " & CStrSQL(cbEvaso.SelectedValue) & "§"
            End If
            If cbChiuso.SelectedValue <> " " Then
                oPar.strParam &= "td_chiuso = " & CStrSQL(cbChiuso.SelectedValue) & "§"
            End If
            If cbAnnullato.SelectedValue <> " " Then
                oPar.strParam &= "td_annull = " & CStrSQL(cbAnnullato.SelectedValue) & "§"
            End If
            If cbConfermato.SelectedValue <> " " Then
                oPar.strParam &= "mo_confermato = " & CStrSQL(cbConfermato.SelectedValue) & "§"
            End If
            ' Checked as text against the default; lead and agent bounds are concatenated without
            ' quoting, so they are written as numeric comparisons.
            If edLeadDa.Text <> "0" Then
                oPar.strParam &= "td_codlead >= " & edLeadDa.Text & "§"
            End If
            If edLeadA.Text <> "999999999" Then
                oPar.strParam &= "td_codlead <= " & edLeadA.Text & "§"
            End If
            If edAgenteDa.Text <> "0" Then
                oPar.strParam &= "td_codagen >= " & edAgenteDa.Text & "§"
            End If
            If edAgenteA.Text <> "9999" Then
                oPar.strParam &= "td_codagen <= " & edAgenteA.Text & "§"
            End If
            ' Dates are compared as dates through NTSCDate, so only a value other than 01/01/1900
            ' adds the lower bound.
            If NTSCDate(edDataDa.Text) <> NTSCDate(IntSetDate("01/01/1900")) Then
                oPar.strParam &= "td_datord >= " & CDataSQL(edDataDa.Text) & "§"
            End If
            If NTSCDate(edDataA.Text) <> NTSCDate(IntSetDate("31/12/2099")) Then
                oPar.strParam &= "td_datord <= " & CDataSQL(edDataA.Text) & "§"
            End If
            If NTSCDate(edDatConsDa.Text) <> NTSCDate(IntSetDate("01/01/1900")) Then
                oPar.strParam &= "mo_datcons >= " & CDataSQL(edDatConsDa.Text) & "§"
            End If
            If NTSCDate(edDatConsA.Text) <> NTSCDate(IntSetDate("31/12/2099")) Then
                oPar.strParam &= "mo_datcons <= " & CDataSQL(edDatConsA.Text) & "§"
            End If
            ' Removes the single trailing "§" left by the last appended condition.
            If oPar.strParam.Length <> 0 Then
                oPar.strParam = oPar.strParam.Substring(0, oPar.strParam.Length - 1)
            End If
            ' The zoom expressions are added only after the strip, each with a leading "§" when
            ' something precedes it, so they never leave an empty condition or trailing separator.
            If strWhereFxar.Trim <> "" Then
                oPar.strParam &= If(oPar.strParam = "", "", "§") & strWhereFxar
            End If
            If strWhereFxle.Trim <> "" Then
                oPar.strParam &= If(oPar.strParam = "", "", "§") & strWhereFxle
            End If

            ' Gives the caller a condition that is always true when no filter is active, distinct
            ' from the empty string of a cancel.
            If oPar.strParam = "" Then
                oPar.strParam = "1 = 1"
            End If

            ' Reached only when building succeeded; on an exception the form stays open and
            ' strParam may hold a partial string.
            Me.Close()

        Catch ex As Exception
            GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)

        End Try
    End Sub

    ''' <summary>
    ''' An empty strParam tells the caller the selection was cancelled, as opposed to the "1 = 1" of
    ''' an empty confirm.
    ''' </summary>
    Public Overridable Sub cmdAnnulla_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdAnnulla.Click

        Try
            oPar.strParam = ""
            Me.Close()
        Catch ex As Exception
            GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try

    End Sub

    ''' <summary>
    ''' After the From lead is validated with a value other than 0, the To lead is set to it,
    ''' narrowing the range to one code. The user can then widen it again.
    ''' </summary>
    Public Overridable Sub edContoDa_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles edLeadDa.Validated, edLeadDa.Validated

        Try
            If edLeadDa.Text <> "0" Then
                edLeadA.Text = edLeadDa.Text
            End If
        Catch ex As Exception
            GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try

    End Sub

    ''' <summary>
    ''' Same behaviour for agent codes: a From agent other than 0 is copied into the To agent.
    ''' </summary>
    Public Overridable Sub edMagazDa_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles edAgenteDa.Validated, edAgenteDa.Validated

        Try
            If edAgenteDa.Text <> "0" Then
                edAgenteA.Text = edAgenteDa.Text
            End If
        Catch ex As Exception
            GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try

    End Sub


End Class
