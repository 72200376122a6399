' --------------------------------------------------------------------------------
'  Nome: FRMDKNEFA - fatturazione differita dei documenti selezionati
' --------------------------------------------------------------------------------

Partial Public Class FRMDKNEFA

    ''' <summary>
    ''' In: strPar1 = type of the documents to invoice (B, M or T). Out: strPar1 = type of the
    ''' invoices to create, dPar1 = their year (0 = cancelled), strPar2 = series, strPar3 = invoice
    ''' date (short date text), bPar1 = print the invoices afterwards.
    ''' </summary>
    Public oPar As CLE__CLDP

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
            ' Closing the window any other way than "Conferma" counts as cancel.
            oPar.dPar1 = 0
            oPar.bPar1 = False
            Return True
        Catch ex As Exception
            CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Function

    Public Overridable Sub InitControls()
        InitControlsBeginEndInit(Me, False)
        Try
            ' Invoice types offered for the type of the documents: issued delivery notes give
            ' issued (or pro-forma) invoices, received ones received invoices, production loads
            ' the invoice of the load.
            Dim dtTipo As New DataTable
            dtTipo.Columns.Add("cod", GetType(String))
            dtTipo.Columns.Add("val", GetType(String))
            Dim strTipoDocu As String = CLN__STD.NTSCStr(oPar.strPar1)
            Dim bTutti As Boolean = ("BMT".IndexOf(strTipoDocu) < 0 Or strTipoDocu = "")
            If strTipoDocu = "B" Or bTutti Then
                dtTipo.Rows.Add(New Object() {"D", "Fatture differite emesse"})
                dtTipo.Rows.Add(New Object() {"P", "Fatture pro-forma"})
            End If
            If strTipoDocu = "M" Or bTutti Then dtTipo.Rows.Add(New Object() {"K", "Fatture differite ricevute"})
            If strTipoDocu = "T" Or bTutti Then dtTipo.Rows.Add(New Object() {"(", "Fatture da carichi di produzione"})
            dtTipo.AcceptChanges()
            cbTipork.DataSource = dtTipo
            cbTipork.DisplayMember = "val"
            cbTipork.ValueMember = "cod"

            cbTipork.NTSSetParam(oApp.Tr(Me, 130409944252033590, "Tipo fattura"))
            edSerie.NTSSetParam(oMenu, oApp.Tr(Me, 130409944252033591, "Serie"), CLN__STD.SerieMaxLen, True)
            edData.NTSSetParam(oMenu, oApp.Tr(Me, 130409944252033592, "Data fattura"), False)
            ckStampa.NTSSetParam(oMenu, oApp.Tr(Me, 130409944252033593, "Stampa le fatture al termine"), "S", "N")

            NTSScriptExec("InitControls", Me, Nothing)
        Catch ex As Exception
            CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
        InitControlsBeginEndInit(Me, True)
    End Sub

    Public Overridable Sub FRMDKNEFA_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            InitControls()
            cbTipork.SelectedValue = CType(cbTipork.DataSource, DataTable).Rows(0)!cod
            edAnno.Text = Date.Now.Year.ToString
            edSerie.Text = ""
            edData.Text = Date.Now.ToShortDateString
            ckStampa.Checked = False
            GctlSetRoules()
            GctlApplicaDefaultValue(False)
        Catch ex As Exception
            CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    Public Overridable Sub cmdOk_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdOk.Click
        Try
            If CLN__STD.NTSCInt(edAnno.Text) < 1900 Or CLN__STD.NTSCInt(edAnno.Text) > 2099 Then
                oApp.MsgBoxErr(oApp.Tr(Me, 130409944252033594, "Indicare un anno valido."))
                Exit Sub
            End If
            ' The invoice date must be a date of the invoice year.
            If Not IsDate(edData.Text) OrElse CLN__STD.NTSCDate(edData.Text).Year <> CLN__STD.NTSCInt(edAnno.Text) Then
                oApp.MsgBoxErr(oApp.Tr(Me, 130409944252033595, "Indicare una data fattura dell'anno indicato."))
                Exit Sub
            End If
            oPar.strPar1 = CLN__STD.NTSCStr(cbTipork.SelectedValue)
            oPar.dPar1 = CLN__STD.NTSCInt(edAnno.Text)
            oPar.strPar2 = edSerie.Text
            oPar.strPar3 = edData.Text
            oPar.bPar1 = ckStampa.Checked
            Me.Close()
        Catch ex As Exception
            CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    Public Overridable Sub cmdAnnulla_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdAnnulla.Click
        Try
            ' dPar1 stays 0 (Init): nothing is to be invoiced.
            Me.Close()
        Catch ex As Exception
            CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

End Class
