' Stand-in for the host application's framework (namespace SytaVan): the base form FRM__CHIL, the application and
' menu objects (CLE__APP, CLE__MENU), call and zoom parameters, the entity base CLE__BASN, the shared modules CLN__STD
' and NTSZOOM and the table-code enums. Written from the callers in src/: only the members they use.
' The other programs of the application (oMenu.RunChild) and the report engine are not rebuilt: the menu records
' what was asked for (ProgrammiRichiesti, Stampe) and shows it. Modal boxes and zoom dialogs of the stand-ins open
' only when CLE__APP.bInterattivo is on (the program's start turns it on; tests leave it off).
Imports System.IO
Imports System.Reflection

Namespace SytaVan

    Public Class CLE__UTEN
        Public Property Nome As String = ""
    End Class

    Public Class CLE__APP
        ' Switch for every window the stand-ins would open (message boxes, notices, zoom dialogs).
        Public Shared Property bInterattivo As Boolean = False
        ' Every message given through MsgBoxErr/MsgBoxInfo/GestError, oldest first.
        Public Shared ReadOnly Property Messaggi As New List(Of String)
        ' Runs a query on the application's database: SQL text with @name parameters and their values -> rows.
        ' Supplied by the program's start (or a test); used by the zooms and the menu's look-ups.
        Public Shared Property EseguiQuery As Func(Of String, IDictionary(Of String, Object), DataTable)

        Public Property Ditta As String = ""
        Public Property User As New CLE__UTEN
        Public Property ChildImageDir As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Images")
        Public Property ServerDir As String = AppDomain.CurrentDomain.BaseDirectory
        Public Property NetDir As String = AppDomain.CurrentDomain.BaseDirectory
        Public Property ErrorLogFile As String = Path.Combine(Path.GetTempPath(), "SytaVan_errori.log")
        ' True: the error messages also show the stack trace.
        Public Property InfoError As Boolean = False
        Public Property FormatQta As String = "#,##0.000"
        Public Property FormatImporti As String = "#,##0.00"
        Public Property FormatPrzUn As String = "#,##0.00000"
        Public Property FormatSconti As String = "#,##0.00"

        ' Texts are not translated: the |...| markers around variable parts are removed.
        Public Function Tr(ByVal oForm As Object, ByVal lId As Long, ByVal strText As String) As String
            Return If(strText, "").Replace("|", "")
        End Function

        Public Sub MsgBoxErr(ByVal strMsg As String)
            Messaggio(strMsg, MessageBoxIcon.Error)
        End Sub

        Public Sub MsgBoxInfo(ByVal strMsg As String)
            Messaggio(strMsg, MessageBoxIcon.Information)
        End Sub

        Friend Shared Sub Messaggio(ByVal strMsg As String, ByVal nIcona As MessageBoxIcon)
            SyncLock Messaggi
                Messaggi.Add(strMsg)
            End SyncLock
            If bInterattivo Then MessageBox.Show(strMsg, "SytaVan", MessageBoxButtons.OK, nIcona)
        End Sub

        ' Non-modal window with a text (programs and reports that are not rebuilt here).
        Friend Shared Sub Avviso(ByVal strTitolo As String, ByVal strTesto As String)
            If Not bInterattivo Then Exit Sub
            Dim f As New Form With {.Text = strTitolo, .Width = 560, .Height = 320, .StartPosition = FormStartPosition.CenterScreen}
            f.Controls.Add(New TextBox With {.Multiline = True, .ReadOnly = True, .Dock = DockStyle.Fill, .ScrollBars = ScrollBars.Both, .Text = strTesto})
            f.Show()
        End Sub

        Friend Shared Function Query(ByVal strSql As String, ByVal oPar As IDictionary(Of String, Object)) As DataTable
            If EseguiQuery Is Nothing Then Throw New InvalidOperationException("Nessun accesso al database (CLE__APP.EseguiQuery)")
            Return EseguiQuery(strSql, oPar)
        End Function
    End Class

    ' A call of oMenu.RunChild, as recorded by the menu stand-in.
    Public Class NTSRichiestaProgramma
        Public strProg, strClass, strTitle, strDitta, strDll, strParam As String
        Public oPar As CLE__CLDP
        ' The table handed in oPar.ctlPar1 as the program got it (callers may clear theirs once it returns).
        Public dtPar1 As DataTable
        Public bFlag1, bFlag2 As Boolean
        Public Overrides Function ToString() As String
            Dim s As String = strProg & " / " & strClass & If(strDll <> "", " (" & strDll & ")", "") & vbCrLf & "Titolo: " & strTitle &
                vbCrLf & "Ditta: " & strDitta & vbCrLf & "strParam: " & strParam & vbCrLf & "Modale: " & bFlag1 & ", " & bFlag2
            If oPar IsNot Nothing Then
                s &= vbCrLf & String.Format("CLE__CLDP: strParam={0} strPar1={1} strPar2={2} strPar3={3} strPar4={4} strPar5={5} dPar1={6} bPar1={7} Ditta={8} strNomProg={9} ctlPar1={10}",
                    oPar.strParam, oPar.strPar1, oPar.strPar2, oPar.strPar3, oPar.strPar4, oPar.strPar5, oPar.dPar1, oPar.bPar1, oPar.Ditta, oPar.strNomProg, If(oPar.ctlPar1 Is Nothing, "", oPar.ctlPar1.ToString))
            End If
            Return s
        End Function
    End Class

    ' A print job of the report stand-in.
    Public Class NTSStampaReport
        Public strDitta, strProg, strSezione, strTipo, strReport, strTitolo As String
        Public nDestin As Integer
        Public Formule As New Dictionary(Of String, String)
        Public strSelectionFormula As String = ""
        Public bEseguita As Boolean
    End Class

    Public Class CLE__MENU
        ' File of the settings read and written with GetSettingBus/SaveSettingBus (one "prog|section|sub|key=value" a line).
        Public Shared Property strFileImpostazioni As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), "SytaVan", "impostazioni.txt")
        ' Folder where the report stand-in writes each report it is asked to print.
        Private Shared ReadOnly strDirStampe As String = Path.Combine(Path.GetTempPath(), "SytaVan_stampe")

        Public Property App As CLE__APP
        Public Property oCleComm As Object
        Public ReadOnly Property ProgrammiRichiesti As New List(Of NTSRichiestaProgramma)
        Public ReadOnly Property Stampe As New List(Of NTSStampaReport)

        Public Sub New(ByVal oApp As CLE__APP)
            App = oApp
        End Sub

        Public Function Remoting(ByVal strBN As String, ByRef strRemoteServer As String, ByRef strRemotePort As String) As Boolean
            strRemoteServer = ""
            strRemotePort = ""
            Return False
        End Function

        ' The other programs are not part of this project: the call is recorded and shown.
        Public Function RunChild(ByVal strProg As String, ByVal strClass As String, ByVal strTitle As String, ByVal strDitta As String,
                                 ByVal strX As String, ByVal strDll As String, ByVal oPar As CLE__CLDP, Optional ByVal strParam As String = "",
                                 Optional ByVal bFlag1 As Boolean = True, Optional ByVal bFlag2 As Boolean = True) As Boolean
            Dim r As New NTSRichiestaProgramma With {.strProg = strProg, .strClass = strClass, .strTitle = strTitle, .strDitta = strDitta,
                .strDll = strDll, .oPar = oPar, .strParam = strParam, .bFlag1 = bFlag1, .bFlag2 = bFlag2}
            If oPar IsNot Nothing AndAlso TypeOf oPar.ctlPar1 Is DataTable Then r.dtPar1 = CType(oPar.ctlPar1, DataTable).Copy
            ProgrammiRichiesti.Add(r)
            CLE__APP.Avviso("Programma richiesto (non presente): " & strClass, r.ToString)
            Return True
        End Function

        ' Licence: nothing is licensed in this stand-in.
        Public Function ModuliDittaDitt(ByVal strDitta As String) As Integer
            Return 0
        End Function

        Public Function ModuliExtDittaDitt(ByVal strDitta As String) As Integer
            Return 0
        End Function

        Public Function ModuliSupDittaDitt(ByVal strDitta As String) As Integer
            Return 0
        End Function

        Private Shared Function LeggiImpostazioni() As Dictionary(Of String, String)
            Dim d As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
            If File.Exists(strFileImpostazioni) Then
                For Each s As String In File.ReadAllLines(strFileImpostazioni)
                    Dim n As Integer = s.IndexOf("="c)
                    If n > 0 Then d(s.Substring(0, n)) = s.Substring(n + 1)
                Next
            End If
            Return d
        End Function

        Public Function GetSettingBus(ByVal strProg As String, ByVal strSection As String, ByVal strSubsection As String, ByVal strKey As String,
                                      ByVal strDefault As String, ByVal strX As String, ByVal strDefault2 As String) As String
            Dim s As String = Nothing
            If LeggiImpostazioni.TryGetValue(strProg & "|" & strSection & "|" & strSubsection & "|" & strKey, s) Then Return s
            Return strDefault
        End Function

        Public Function SaveSettingBus(ByVal strProg As String, ByVal strSection As String, ByVal strSubsection As String, ByVal strKey As String,
                                       ByVal strValue As String, ByVal strX As String, ByVal strY As String, ByVal strZ As String, ByVal strW As String) As Boolean
            Dim d As Dictionary(Of String, String) = LeggiImpostazioni()
            d(strProg & "|" & strSection & "|" & strSubsection & "|" & strKey) = strValue
            Directory.CreateDirectory(Path.GetDirectoryName(Path.GetFullPath(strFileImpostazioni)))
            File.WriteAllLines(strFileImpostazioni, d.Select(Function(kv) kv.Key & "=" & kv.Value).ToArray)
            Return True
        End Function

        ' True when the operator (App.User.Nome) is a CRM user: operat.ut_crm = 'S'.
        Public Function IsCrmUser(ByVal strDitta As String, ByVal bFlag As Boolean, ByVal s1 As String, ByVal s2 As String, ByVal s3 As String, ByVal s4 As String) As Boolean
            If CLE__APP.EseguiQuery Is Nothing Then Return False
            Dim dt As DataTable = CLE__APP.Query("SELECT ut_crm FROM operat WHERE ut_nome = @nome", New Dictionary(Of String, Object) From {{"nome", App.User.Nome}})
            Return dt.Rows.Count > 0 AndAlso CLN__STD.NTSCStr(dt.Rows(0)(0)) = "S"
        End Function

        ' Fills dt with the company's row of the named company table (e.g. TABANAZ).
        Public Function ValCodiceDb(ByVal strDitta As String, ByVal strCodice As String, ByVal strTabella As String, ByVal strTipo As String, ByVal s1 As String,
                                    ByRef dt As DataTable, ByVal s2 As String, ByVal s3 As String, ByVal s4 As String) As Boolean
            If Not System.Text.RegularExpressions.Regex.IsMatch(strTabella, "^[A-Za-z0-9_]+$") Then Return False
            Dim r As DataTable = CLE__APP.Query("SELECT * FROM " & strTabella.ToLower & " WHERE codditt = @ditta", New Dictionary(Of String, Object) From {{"ditta", strCodice}})
            If dt Is Nothing Then dt = New DataTable
            dt.Clear()
            dt.Merge(r)
            Return dt.Rows.Count > 0
        End Function

        ' Report stand-in: one job per call; returns (0, 1) = job, (1, 1) = report, (2, 1) = its selection formula ("").
        Public Function ReportPEInit(ByVal strDitta As String, ByVal oForm As Object, ByVal strProg As String, ByVal strSezione As String, ByVal strTipo As String,
                                     ByVal n1 As Integer, ByVal nDestin As Integer, ByVal strReport As String, ByVal b1 As Boolean, ByVal strTitolo As String, ByVal b2 As Boolean) As Object
            Stampe.Add(New NTSStampaReport With {.strDitta = strDitta, .strProg = strProg, .strSezione = strSezione, .strTipo = strTipo,
                .nDestin = nDestin, .strReport = strReport, .strTitolo = strTitolo})
            Dim a(2, 1) As Object
            a(0, 1) = Stampe.Count
            a(1, 1) = strReport
            a(2, 1) = ""
            Return a
        End Function

        Private Function Job(ByVal nJob As Integer) As NTSStampaReport
            If nJob < 1 OrElse nJob > Stampe.Count Then Return Nothing
            Return Stampe(nJob - 1)
        End Function

        Public Function PESetFormula(ByVal nJob As Integer, ByVal strNome As String, ByVal strValore As String) As Integer
            If Job(nJob) Is Nothing Then Return 0
            Job(nJob).Formule(strNome) = strValore
            Return 1
        End Function

        Public Function PESetSelectionFormula(ByVal nJob As Integer, ByVal strFormula As String) As Integer
            If Job(nJob) Is Nothing Then Return 0
            Job(nJob).strSelectionFormula = strFormula
            Return 1
        End Function

        ' Writes the job as a text file into strDirStampe and shows it.
        Public Function ReportPEVai(ByVal nJob As Integer) As Integer
            Dim j As NTSStampaReport = Job(nJob)
            If j Is Nothing Then Return 0
            Dim sb As New System.Text.StringBuilder
            sb.AppendLine("Report: " & j.strReport & " - " & j.strTitolo)
            sb.AppendLine("Ditta: " & j.strDitta & "   Programma: " & j.strProg & "/" & j.strSezione & "   Tipo: " & j.strTipo & "   Destinazione: " & j.nDestin)
            For Each kv As KeyValuePair(Of String, String) In j.Formule
                sb.AppendLine("Formula " & kv.Key & " = " & kv.Value)
            Next
            sb.AppendLine("Selezione: " & j.strSelectionFormula)
            Directory.CreateDirectory(strDirStampe)
            File.WriteAllText(Path.Combine(strDirStampe, Path.GetFileNameWithoutExtension(j.strReport) & "_" & nJob & "_" & Now.ToString("yyyyMMddHHmmss") & ".txt"), sb.ToString)
            j.bEseguita = True
            CLE__APP.Avviso("Stampa " & j.strReport, sb.ToString)
            Return 1
        End Function
    End Class

    Public Class CLE__CLDP
        Public strParam As String = ""
        Public strPar1, strPar2, strPar3, strPar4, strPar5 As String
        Public dPar1 As Decimal
        Public bPar1 As Boolean
        Public ctlPar1, ctlPar2 As Object
        Public Ditta As String = ""
        Public strNomProg As String = ""

        Public Sub New()
            strPar1 = "" : strPar2 = "" : strPar3 = "" : strPar4 = "" : strPar5 = ""
        End Sub
    End Class

    ' Type of the forms' SharedControls argument; no member is used.
    Public Class CLE__EVNT
    End Class

    Public Class NTSEventArgs
        Inherits EventArgs
        Public Property TipoEvento As String
        Public Property Message As String

        Public Sub New(ByVal strTipoEvento As String, ByVal strMessage As String)
            TipoEvento = strTipoEvento
            Message = strMessage
        End Sub
    End Class

    ' Base of the business entities (CLEDKKONS).
    Public Class CLE__BASN
        Public Event RemoteEvent(ByVal sender As Object, ByRef e As NTSEventArgs)
        Public oApp As CLE__APP

        ' Keeps the application; the script, communication object, table and remoting settings are not used here.
        Public Overridable Function Init(ByVal App As CLE__APP, ByVal Script As Object, ByVal CleComm As Object, ByVal Tabella As String,
                                         ByVal Remoting As Boolean, ByVal RemoteServer As String, ByVal RemotePort As String) As Boolean
            oApp = App
            Return True
        End Function

        ' Raises RemoteEvent for the forms attached to this entity.
        Public Sub ThrowRemoteEvent(ByRef e As NTSEventArgs)
            RaiseEvent RemoteEvent(Me, e)
        End Sub
    End Class

    ' Zoom parameters.
    Public Class CLE__PATB
        Public bTipoProposto As Boolean
        Public bVisGriglia As Boolean = True
        Public strTipo As String = ""
        Public bLiv2 As Boolean
        Public nMagaz As Integer
        Public nListino As Integer
        Public strAlfpar As String = ""
        Public lContoCF As Integer
        Public lCommessa As Integer
        Public bFlag1 As Boolean
        Public strDescr As String = ""
        Public nTipologia As Integer
        Public strTipoBil As String = ""
        Public nAnno As Integer
        Public oParam As Object
    End Class

    ' Parameters of the account-status program FRMCGDCST.
    Public Class CLE__DCST
        Public lConto As Integer
        Public nEscomp As Integer
        Public strData As String = ""
        Public bVisForm As Boolean
        Public bControllaFido As Boolean
        Public bControllaInsoluti As Boolean
        Public bStatPagamenti As Boolean
    End Class

    Public Class CLEGROUPBY
        ' Fills dtTarget with the distinct values of strFields (comma-separated) of dtSource, sorted by strGroupBy.
        Public Function NTSGroupBy(ByVal dtSource As DataTable, ByRef dtTarget As DataTable, ByVal strGroupBy As String, ByVal strFiltro As String, ByVal strFields As String) As Boolean
            If dtSource Is Nothing Then Return False
            If dtTarget Is Nothing Then dtTarget = New DataTable
            dtTarget.Clear()
            dtTarget.Columns.Clear()
            Dim dv As New DataView(dtSource, strFiltro, strGroupBy, DataViewRowState.CurrentRows)
            dtTarget.Merge(dv.ToTable(True, strFields.Split(","c).Select(Function(s) s.Trim).ToArray))
            Return True
        End Function
    End Class

    Public Enum TAB_ANAGRAFICHE As Integer
        CODREL = 3
        CODBAN = 62
    End Enum

    Public Enum TAB_ARTICOLI As Integer
        CODART = 1
        FASE = 2
    End Enum

    Public Enum TAB_TABELLE As Integer
        CODICE_FORNITORI = 5
        DESTINAZIONI_DIVERSE_CONTI = 8
        CODICE_AGENTI = 69
        TIPI_DI_MOVIMENTO = 87
        CODICI_DI_SCONTI_ARTICOLO = 137
        CODICI_DI_SCONTI_CLIENTE = 138
        CODICE_LISTINO = 193
        CODICI_DI_MAGAZZINI = 200
        CODICI_DI_PAGAMENTO = 215
        TIPI_BOLLA_FATTURA = 283
        CODICI_DI_PROMO = 288
        CODICE_ZONE_COMPETENZA = 306
    End Enum

    ' Base form of the module's forms.
    Public Class FRM__CHIL
        Inherits Form

        Public Event ActivatedFirst(ByVal sender As Object, ByVal e As EventArgs)

        Public oApp As CLE__APP
        Public oMenu As CLE__MENU
        Public DittaCorrente As String = ""
        Public GctlTipoDoc As String = ""
        Public oScript As Object
        Public CustomClass As Object
        Public bRemoting As Boolean
        Public strRemoteServer As String = ""
        Public strRemotePort As String = ""
        Public Property NTSLastControlFocussed As Control
        Public frmPopup As New DevExpress.Utils.ToolTipController
        Public frmAuto As New DevExpress.Utils.ToolTipController
        Public dttSmartArt As New DataTable("SMARTART")

        Private bActivatedFirst As Boolean
        ' Form a remote event is being delivered to (Nothing = raised by the form's own entity).
        Private Shared oDestinatarioEvento As FRM__CHIL

        Public Sub New()
            KeyPreview = True
        End Sub

        ' ActivatedFirst: at the first activation, or when first shown where no window manager activates the form.
        Protected Overrides Sub OnActivated(ByVal e As EventArgs)
            MyBase.OnActivated(e)
            PrimaAttivazione()
        End Sub

        Protected Overrides Sub OnShown(ByVal e As EventArgs)
            MyBase.OnShown(e)
            PrimaAttivazione()
        End Sub

        Private Sub PrimaAttivazione()
            If bActivatedFirst Then Exit Sub
            bActivatedFirst = True
            RaiseEvent ActivatedFirst(Me, EventArgs.Empty)
        End Sub

        Public Overridable Sub GestisciEventiEntity(ByVal sender As Object, ByRef e As NTSEventArgs)
        End Sub

        Public Function IsMyThrowRemoteEvent() As Boolean
            Return oDestinatarioEvento Is Nothing OrElse oDestinatarioEvento Is Me
        End Function

        ' Delivers an event raised by a control of this form (e.g. a gauge: "FOCUSCRUS:|<name>").
        Friend Sub LanciaEventoRemoto(ByVal sender As Object, ByVal e As NTSEventArgs)
            oDestinatarioEvento = Me
            Try
                GestisciEventiEntity(sender, e)
            Finally
                oDestinatarioEvento = Nothing
            End Try
        End Sub

        Public Sub InitControlsBeginEndInit(ByVal oForm As Control, ByVal bFine As Boolean)
            If bFine Then oForm.ResumeLayout(True) Else oForm.SuspendLayout()
        End Sub

        ' Customisation script: runs the method named strEvento of oScript, when there is one.
        Public Sub NTSScriptExec(ByVal strEvento As String, ByVal oForm As Object, ByVal oPar As Object)
            If oScript Is Nothing Then Exit Sub
            Dim m As MethodInfo = oScript.GetType.GetMethod(strEvento)
            If m IsNot Nothing AndAlso m.GetParameters.Length = 2 Then m.Invoke(oScript, New Object() {oForm, oPar})
        End Sub

        ' Control rules and default values are not configured in this stand-in: nothing to apply.
        Public Sub GctlSetRoules()
        End Sub

        Public Sub GctlApplicaDefaultValue(ByVal bFlag As Boolean)
        End Sub

        ' Switches a control back on: True = make it visible, False = make it enabled.
        Public Sub GctlSetVisEnab(ByVal oCtl As Object, ByVal bVisible As Boolean)
            If bVisible Then oCtl.Visible = True Else oCtl.Enabled = True
        End Sub

        ' Creates the named form of the program (type SytaVan.<name> of the loaded assemblies).
        Public Function NTSNewFormModal(ByVal strFormName As String) As Object
            Dim t As Type = CLN__STD.TrovaTipo("SytaVan." & strFormName)
            If t Is Nothing Then Throw New TypeLoadException("Form non trovata: " & strFormName)
            Return Activator.CreateInstance(t)
        End Function

        ' Commits the value still being edited (grid cells included) to the data.
        Public Sub ValidaLastControl()
            Me.Validate()
            Dim c As Control = ControlloAttivo(Me)
            Do While c IsNot Nothing
                Dim g As DataGridView = TryCast(c, DataGridView)
                If g IsNot Nothing Then
                    If g.IsCurrentCellDirty Then g.CommitEdit(DataGridViewDataErrorContexts.Commit)
                    g.EndEdit()
                    If g.DataSource IsNot Nothing Then g.BindingContext(g.DataSource, g.DataMember).EndCurrentEdit()
                End If
                c = c.Parent
            Loop
        End Sub

        ' Innermost active control of the form, focused or not.
        Private Shared Function ControlloAttivo(ByVal oForm As Control) As Control
            Dim c As Control = TryCast(oForm, ContainerControl)?.ActiveControl
            Do While TypeOf c Is ContainerControl AndAlso DirectCast(c, ContainerControl).ActiveControl IsNot Nothing
                c = DirectCast(c, ContainerControl).ActiveControl
            Loop
            Return c
        End Function

        Public Shared Function NTSFindControlFocused(ByVal oForm As Control) As Control
            Dim c As Control = ControlloAttivo(oForm)
            If c Is Nothing OrElse Not c.ContainsFocus Then Return Nothing
            Return c
        End Function

        Public Function NTSFindControlForZoom() As Control
            Return If(NTSFindControlFocused(Me), NTSLastControlFocussed)
        End Function

        ' Standard zoom of the focused field: its named zoom, or the zoom of its lookup table; the choice replaces the text.
        Public Sub NTSCallStandardZoom()
            Dim c As Control = NTSFindControlFocused(Me)
            Do While c IsNot Nothing AndAlso Not TypeOf c Is NTSTextBox
                c = c.Parent
            Loop
            If c Is Nothing Then Exit Sub
            Dim ed As NTSTextBox = DirectCast(c, NTSTextBox)
            Dim strZoom As String = ed.NTSZoom
            If strZoom = "" Then
                Select Case ed.NTSTabella
                    Case 1 : strZoom = "ZOOMARTICO"
                    Case 3, 4, 5 : strZoom = "ZOOMANAGRA"
                    Case 14 : strZoom = "ZOOMLEADS"
                    Case 200 : strZoom = "ZOOMTABMAGA"
                    Case Else : Exit Sub
                End Select
            End If
            NTSZOOM.strIn = ed.Text
            NTSZOOM.ZoomStrIn(strZoom, DittaCorrente, New CLE__PATB)
            If NTSZOOM.strIn <> ed.Text Then ed.Text = NTSZOOM.strIn
        End Sub
    End Class

    Public Module CLN__STD
        ' Edition and length settings of the application.
        Public bEdizioneBis As Boolean = False
        Public FRIENDLY As Boolean = False
        Public CodartMaxLen As Integer = 50
        Public SerieMaxLen As Integer = 3

        Public Function IsBis() As Boolean
            Return bEdizioneBis
        End Function

        Friend Function TrovaTipo(ByVal strNome As String) As Type
            Dim a As Assembly = Assembly.GetEntryAssembly()
            Dim t As Type = If(a Is Nothing, Nothing, a.GetType(strNome, False, True))
            If t IsNot Nothing Then Return t
            For Each a In AppDomain.CurrentDomain.GetAssemblies()
                t = a.GetType(strNome, False, True)
                If t IsNot Nothing Then Return t
            Next
            Return Nothing
        End Function

        ' Logs the error to strLogFile and shows it through the application's messages; returns the text.
        Public Function GestError(ByVal ex As Exception, ByVal oForm As Object, Optional ByVal strMsg As String = "", Optional ByVal bInfoError As Boolean = False,
                                  Optional ByVal strLogFile As String = "", Optional ByVal bShow As Boolean = True) As String
            Dim s As String = If(strMsg <> "", strMsg & vbCrLf, "") & ex.Message & If(bInfoError, vbCrLf & ex.StackTrace, "")
            Try
                If strLogFile = "" AndAlso TypeOf oForm Is FRM__CHIL AndAlso oForm.oApp IsNot Nothing Then strLogFile = oForm.oApp.ErrorLogFile
                If strLogFile <> "" Then File.AppendAllText(strLogFile, Now.ToString("yyyy-MM-dd HH:mm:ss") & " " & If(oForm Is Nothing, "", oForm.GetType.Name) & vbCrLf & ex.ToString & vbCrLf)
            Catch
            End Try
            If bShow Then CLE__APP.Messaggio(s, MessageBoxIcon.Error)
            Return s
        End Function

        Public Function NTSCStr(ByVal o As Object) As String
            If o Is Nothing OrElse IsDBNull(o) Then Return ""
            Return o.ToString
        End Function

        Public Function NTSCDec(ByVal o As Object) As Decimal
            If o Is Nothing OrElse IsDBNull(o) Then Return 0
            If TypeOf o Is Boolean Then Return CDec(o)
            If TypeOf o Is String Then
                Dim d As Decimal
                If Decimal.TryParse(CStr(o), Globalization.NumberStyles.Any, Globalization.CultureInfo.CurrentCulture, d) Then Return d
                If Decimal.TryParse(CStr(o), Globalization.NumberStyles.Any, Globalization.CultureInfo.InvariantCulture, d) Then Return d
                Return 0
            End If
            Try
                Return Convert.ToDecimal(o)
            Catch
                Return 0
            End Try
        End Function

        Public Function NTSCInt(ByVal o As Object) As Integer
            Return CInt(Math.Truncate(NTSCDec(o)))
        End Function

        ' Empty or unreadable values give 01/01/1900.
        Public Function NTSCDate(ByVal o As Object) As Date
            If TypeOf o Is Date Then Return CDate(o)
            Dim s As String = NTSCStr(o).Trim
            Dim d As Date
            If Date.TryParse(s, Globalization.CultureInfo.CurrentCulture, Globalization.DateTimeStyles.None, d) Then Return d
            If Date.TryParseExact(s, New String() {"dd/MM/yyyy", "dd/MM/yyyy HH:mm:ss", "yyyy-MM-dd"}, Globalization.CultureInfo.InvariantCulture, Globalization.DateTimeStyles.None, d) Then Return d
            Return New Date(1900, 1, 1)
        End Function

        ' 'text' with embedded quotes doubled.
        Public Function CStrSQL(ByVal o As Object) As String
            Return "'" & NTSCStr(o).Replace("'", "''") & "'"
        End Function

        ' A date as an SQL literal PostgreSQL reads whatever its DateStyle: 'yyyy-MM-dd'.
        Public Function CDataSQL(ByVal o As Object) As String
            Return "'" & NTSCDate(o).ToString("yyyy-MM-dd", Globalization.CultureInfo.InvariantCulture) & "'"
        End Function

        ' A fixed dd/MM/yyyy date as the short date text of the current culture.
        Public Function IntSetDate(ByVal strData As String) As String
            Return Date.ParseExact(strData, "dd/MM/yyyy", Globalization.CultureInfo.InvariantCulture).ToShortDateString
        End Function

        ' Creates the entity of a business DLL: class id BExxxxxx gives the class SytaVan.CLExxxxxx.
        Public Function NTSIstanziaDll(ByVal strServerDir As String, ByVal strNetDir As String, ByVal strDll As String, ByVal strClasse As String,
                                       ByRef oEntity As Object, ByRef strErr As String, Optional ByVal bFlag As Boolean = False,
                                       Optional ByVal s1 As String = "", Optional ByVal s2 As String = "") As Boolean
            Try
                Dim t As Type = TrovaTipo("SytaVan.CLE" & Mid(strClasse, 3))
                If t Is Nothing Then
                    strErr = strDll & "." & strClasse & ": classe SytaVan.CLE" & Mid(strClasse, 3) & " non trovata"
                    Return False
                End If
                oEntity = Activator.CreateInstance(t)
                Return True
            Catch ex As Exception
                strErr = strDll & "." & strClasse & ": " & ex.Message
                Return False
            End Try
        End Function

        ' A customisation replaces the method when CustomClass has a method of the same name: it runs instead.
        Public Function CheckInvokeCustomFunction(ByVal oCustom As Object, ByVal oForm As Object, ByVal oMetodo As MethodBase, ByVal args As ArrayList, ByRef ret As Object) As Boolean
            If oCustom Is Nothing Then Return False
            Dim m As MethodInfo = oCustom.GetType.GetMethod(oMetodo.Name)
            If m Is Nothing Then Return False
            Dim a() As Object = args.ToArray
            ret = m.Invoke(oCustom, a)
            For i As Integer = 0 To a.Length - 1
                args(i) = a(i)
            Next
            Return True
        End Function

        ' Hours in hundredths (9.50) to hours.minutes (9.30).
        Public Function ConvOra100Ora60(ByVal d As Decimal) As Decimal
            Return Math.Truncate(d) + Math.Round((d - Math.Truncate(d)) * 0.6D, 2)
        End Function

        ' Selection formula of a report job: its own formula and the caller's condition.
        Public Function CrpeResolveFormula(ByVal oForm As Object, ByVal strFormula As String, ByVal strWhere As String) As String
            If NTSCStr(strFormula).Trim = "" Then Return strWhere
            If NTSCStr(strWhere).Trim = "" Then Return strFormula
            Return "(" & strFormula & ") AND (" & strWhere & ")"
        End Function

        ' A string as a report-formula literal.
        Public Function ConvStrRpt(ByVal s As String) As String
            Return """" & NTSCStr(s).Replace("""", """""") & """"
        End Function
    End Module

    ' Zooms (look-ups) over the application's tables.
    Public Module NTSZOOM
        ' In: current value (or ""); out: the choice ("" = cancelled).
        Public strIn As String = ""
        ' Set only by tests: the answer the zoom gives instead of opening its dialog (for ZOOMMOVORD "type;year;series",
        ' "" = cancelled). Without it and without CLE__APP.bInterattivo no dialog opens and the zoom is cancelled.
        Public strTestAnswer As String = Nothing

        Public Sub ZoomStrIn(ByVal strZoom As String, ByVal strDitta As String, ByRef oPar As CLE__PATB)
            If oPar Is Nothing Then oPar = New CLE__PATB
            Dim strTab As String, strKey As String, bTesto As Boolean = False
            Dim strWhere As String = "codditt = @ditta"
            Dim p As New Dictionary(Of String, Object) From {{"ditta", strDitta}}
            Select Case strZoom.ToUpper
                Case "ZOOMANAGRA"
                    strTab = "anagra" : strKey = "an_conto"
                    If oPar.strTipo = "C" OrElse oPar.strTipo = "F" Then strWhere &= " AND an_tipo = @tipo" : p("tipo") = oPar.strTipo
                Case "ZOOMARTICO" : strTab = "artico" : strKey = "ar_codart" : bTesto = True
                Case "ZOOMLEADS" : strTab = "leads" : strKey = "le_codlead"
                Case "ZOOMDESTDIV" : strTab = "destdiv" : strKey = "de_coddest" : strWhere &= " AND de_conto = @conto" : p("conto") = oPar.lContoCF
                Case "ZOOMORGANIG" : strTab = "organig" : strKey = "og_progr" : strWhere &= " AND og_conto = @conto" : p("conto") = oPar.lContoCF
                Case "ZOOMDWCRUS" : strTab = "dwcrus" : strKey = "dd_statist"
                Case "ZOOMTABMAGA" : strTab = "tabmaga" : strKey = "tb_codmaga"
                Case "ZOOMMOVORD" : strTab = "movord" : strKey = "mo_anno, mo_serie, mo_numord, mo_riga" : If oPar.strDescr <> "" Then strWhere &= " AND (" & oPar.strDescr & ")"
                Case Else : Throw New ArgumentException("Zoom non previsto: " & strZoom)
            End Select
            Dim bMovord As Boolean = (strTab = "movord")
            Dim strSql As String = "SELECT * FROM " & strTab & " WHERE " & strWhere & " ORDER BY " & strKey

            Dim aRisposta() As String = Nothing, dtScelte As DataTable = Nothing
            If strTestAnswer IsNot Nothing Then
                If Not bMovord Then strIn = strTestAnswer : Exit Sub
                If strTestAnswer = "" Then oPar.oParam = Nothing : Exit Sub
                aRisposta = strTestAnswer.Split(";"c)
                dtScelte = CLE__APP.Query(strSql, p)
            ElseIf CLE__APP.bInterattivo Then
                ' Once the window closes, the control that had the focus gets it back (Windows does so for a modal window).
                Dim ctlFocus As Control = Application.OpenForms.Cast(Of Form).Select(AddressOf FRM__CHIL.NTSFindControlFocused).FirstOrDefault(Function(c) c IsNot Nothing)
                Try
                    Using f As New FRMZOOM(strZoom, CLE__APP.Query(strSql, p), bMovord, Not oPar.bVisGriglia, strKey, strIn)
                        If bMovord Then f.edTipo.Text = TipoDaGenerare(oPar.strTipo)
                        If f.ShowDialog() <> DialogResult.OK Then
                            If bMovord Then oPar.oParam = Nothing
                            Exit Sub
                        End If
                        dtScelte = f.RigheScelte
                        aRisposta = New String() {f.edTipo.Text, f.edAnno.Text, f.edSerie.Text}
                    End Using
                Finally
                    ctlFocus?.Focus()
                End Try
            Else
                Exit Sub
            End If

            If bMovord Then
                oPar.strTipo = aRisposta(0)
                oPar.nAnno = CLN__STD.NTSCInt(If(aRisposta.Length > 1, aRisposta(1), ""))
                oPar.strAlfpar = If(aRisposta.Length > 2, aRisposta(2), " ")
                oPar.oParam = dtScelte
            ElseIf dtScelte.Rows.Count = 0 Then
                Exit Sub
            ElseIf strTab = "dwcrus" Then
                strIn = CLN__STD.NTSCStr(dtScelte.Rows(0)("dd_statist")) & "|" & CLN__STD.NTSCStr(dtScelte.Rows(0)("dd_progr"))
            ElseIf Not oPar.bVisGriglia Then
                strIn = strTab & "." & strKey & " IN (" & String.Join(", ", dtScelte.Rows.Cast(Of DataRow).Select(
                    Function(r) If(bTesto, CLN__STD.CStrSQL(r(strKey)), CLN__STD.NTSCStr(r(strKey)))).ToArray) & ")"
            Else
                strIn = CLN__STD.NTSCStr(dtScelte.Rows(0)(strKey))
            End If
        End Sub

        ' Document generated when fulfilling orders of a type: customer -> delivery note, supplier -> goods received,
        ' production -> production load, transfer -> transfer note.
        Private Function TipoDaGenerare(ByVal strTipoOrd As String) As String
            Select Case strTipoOrd
                Case "R" : Return "B"
                Case "O" : Return "M"
                Case "H" : Return "T"
                Case "X" : Return "Z"
                Case Else : Return ""
            End Select
        End Function
    End Module

    ' The zoom's dialog: the rows of its table, a search box, OK/Cancel (and type/year/series for ZOOMMOVORD).
    Friend Class FRMZOOM
        Inherits Form
        Private dgv As New DataGridView With {.Dock = DockStyle.Fill, .ReadOnly = True, .AllowUserToAddRows = False, .SelectionMode = DataGridViewSelectionMode.FullRowSelect}
        Private edCerca As New TextBox With {.Dock = DockStyle.Top}
        Friend edTipo As New TextBox With {.Width = 40}, edAnno As New TextBox With {.Width = 60, .Text = Now.Year.ToString}, edSerie As New TextBox With {.Width = 40, .Text = " "}
        Private dt As DataTable
        Private strChiave, strValore As String

        Public Sub New(ByVal strZoom As String, ByVal dtRighe As DataTable, ByVal bMovord As Boolean, ByVal bMulti As Boolean, ByVal strKey As String, ByVal strAttuale As String)
            dt = dtRighe : strChiave = strKey : strValore = strAttuale
            Text = strZoom
            Width = 760 : Height = 460
            StartPosition = FormStartPosition.CenterParent
            dgv.MultiSelect = bMulti OrElse bMovord
            dgv.DataSource = New DataView(dt)
            Dim pn As New FlowLayoutPanel With {.Dock = DockStyle.Bottom, .Height = 34, .FlowDirection = FlowDirection.RightToLeft}
            Dim cmdAnnulla As New Button With {.Text = "&Annulla", .DialogResult = DialogResult.Cancel}
            Dim cmdOk As New Button With {.Text = "&OK", .DialogResult = DialogResult.OK}
            pn.Controls.AddRange(New Control() {cmdAnnulla, cmdOk})
            If bMovord Then
                pn.Controls.AddRange(New Control() {edSerie, New Label With {.Text = "Serie", .AutoSize = True}, edAnno,
                    New Label With {.Text = "Anno", .AutoSize = True}, edTipo, New Label With {.Text = "Tipo documento", .AutoSize = True}})
            End If
            Controls.AddRange(New Control() {dgv, edCerca, pn})
            AcceptButton = cmdOk : CancelButton = cmdAnnulla
            AddHandler edCerca.TextChanged, AddressOf Cerca
            AddHandler dgv.CellDoubleClick, Sub() DialogResult = DialogResult.OK
        End Sub

        ' The row of the current value starts selected.
        Protected Overrides Sub OnShown(ByVal e As EventArgs)
            MyBase.OnShown(e)
            If Not dt.Columns.Contains(strChiave) OrElse strValore = "" Then Exit Sub
            For Each g As DataGridViewRow In dgv.Rows
                If CLN__STD.NTSCStr(CType(g.DataBoundItem, DataRowView)(strChiave)) = strValore Then
                    dgv.CurrentCell = g.Cells(0) : g.Selected = True : Exit For
                End If
            Next
        End Sub

        Private Sub Cerca(ByVal sender As Object, ByVal e As EventArgs)
            Dim s As String = edCerca.Text.Replace("'", "''").Replace("[", "[[]").Replace("*", "[*]").Replace("%", "[%]")
            CType(dgv.DataSource, DataView).RowFilter = If(s = "", "", String.Join(" OR ", dt.Columns.Cast(Of DataColumn).Select(
                Function(c) "CONVERT([" & c.ColumnName & "], 'System.String') LIKE '%" & s & "%'").ToArray))
        End Sub

        ' The selected rows, or all the rows shown when none is selected.
        Friend ReadOnly Property RigheScelte As DataTable
            Get
                Dim r As DataTable = dt.Clone
                Dim sel = dgv.SelectedRows.Cast(Of DataGridViewRow).Where(Function(g) g.DataBoundItem IsNot Nothing).OrderBy(Function(g) g.Index).ToList
                If sel.Count > 0 Then
                    For Each g As DataGridViewRow In sel
                        r.ImportRow(CType(g.DataBoundItem, DataRowView).Row)
                    Next
                Else
                    For Each v As DataRowView In CType(dgv.DataSource, DataView)
                        r.ImportRow(v.Row)
                    Next
                End If
                Return r
            End Get
        End Property
    End Class

End Namespace
