' Stand-in for the host application framework's composite controls (namespace SytaVan): the dashboard gauge NTSXXCRUS,
' the chart NTSXXCHAR, the agenda NTSXXPLAN and the e-mail console NTSXXCMAI. Written from the callers in src/:
' plain user controls drawn with GDI+ or built from Windows Forms controls, with the members the forms use.
Imports System.Drawing.Drawing2D

Namespace SytaVan

    ' Gauge: a half dial from min to max with three colour ranges and a needle at the value, and a caption.
    Public Class NTSXXCRUS
        Inherits UserControl

        Public Property lbValue As Label
        Public Property strNomeCampo As String
        Private oMenu As CLE__MENU
        Private strNome As String = ""
        Private dMin, dMax, dRange1, dRange2, dValore As Decimal
        Private bReverse, bFontChiaro As Boolean
        Private strCaption As String = ""

        Public Sub New()
            DoubleBuffered = True
            BackColor = Color.White
        End Sub

        Public Sub NTSSetParam(ByVal Menu As CLE__MENU, ByVal strName As String, ByVal strBN As String, ByVal oPar As Object)
            oMenu = Menu
            strNome = strName
        End Sub

        ' The layout (a drawing style) is not drawn differently: the gauge is drawn anew.
        Public Sub NTSCreaCruscotto(ByVal Layout As String)
            Invalidate()
        End Sub

        Public Sub NTSSetMin(ByVal d As Decimal)
            dMin = d : Invalidate()
        End Sub

        Public Sub NTSSetMax(ByVal d As Decimal)
            dMax = d : Invalidate()
        End Sub

        Public Sub NTSSetRange(ByVal dFine1 As Decimal, ByVal dFine2 As Decimal, ByVal bInverti As Boolean)
            dRange1 = dFine1 : dRange2 = dFine2 : bReverse = bInverti : Invalidate()
        End Sub

        Public Sub NTSSetValue(ByVal d As Decimal)
            dValore = d
            If lbValue IsNot Nothing Then lbValue.Text = d.ToString("#,##0.##")
            Invalidate()
        End Sub

        Public Sub NTSSetLabel(ByVal strX As String, ByVal strTesto As String, ByVal bFont As Boolean)
            strCaption = strTesto : bFontChiaro = bFont : Invalidate()
        End Sub

        ' True when the gauge's background is dark (the caption then needs a light font); the layout does not change it.
        Public Function NTSRitornaFontBackground(ByVal Layout As String) As Boolean
            Return BackColor.GetBrightness < 0.5
        End Function

        Public Sub FontSize(ByVal n As Integer)
            If n > 0 Then Font = New Font(Font.FontFamily, n)
        End Sub

        ' Prints the gauge through the menu's report stand-in.
        Public Sub NTSPrint(ByVal nDestin As Integer)
            If oMenu Is Nothing Then Exit Sub
            Dim a As Object = oMenu.ReportPEInit(oMenu.App.Ditta, FindForm(), "BNDKKONS", strNome, "", 0, nDestin, "NTSXXCRUS.RPT", False, strCaption, False)
            Dim nJob As Integer = CInt(a(0, 1))
            oMenu.PESetFormula(nJob, "CRUSCOTTO", strNome)
            oMenu.PESetFormula(nJob, "DESCRIZIONE", strCaption)
            oMenu.PESetFormula(nJob, "VALORE", dValore.ToString)
            oMenu.PESetFormula(nJob, "MINIMO", dMin.ToString)
            oMenu.PESetFormula(nJob, "MASSIMO", dMax.ToString)
            oMenu.PESetFormula(nJob, "RANGE", dRange1 & ";" & dRange2 & ";" & If(bReverse, "S", "N"))
            oMenu.ReportPEVai(nJob)
        End Sub

        ' A click makes this gauge the current one (remote event "FOCUSCRUS:|<name>" to the form).
        Protected Overrides Sub OnClick(ByVal e As EventArgs)
            MyBase.OnClick(e)
            Dim f As FRM__CHIL = TryCast(FindForm(), FRM__CHIL)
            If f IsNot Nothing Then f.LanciaEventoRemoto(Me, New NTSEventArgs("FOCUSCRUS:|" & If(strNome <> "", strNome, Name), ""))
        End Sub

        Private Function Angolo(ByVal d As Decimal) As Single
            If dMax = dMin Then Return 180
            Return CSng(180 + 180 * (Math.Min(Math.Max(d, dMin), dMax) - dMin) / (dMax - dMin))
        End Function

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim g As Graphics = e.Graphics
            g.SmoothingMode = SmoothingMode.AntiAlias
            Dim cTesto As Color = If(bFontChiaro, Color.White, ForeColor)
            Dim hTesto As Integer = Font.Height + 2
            If dMax > dMin Then
                Dim r As Integer = Math.Max(10, Math.Min(Width \ 2 - 6, Height - 2 * hTesto - 6))
                Dim pw As Integer = Math.Max(4, r \ 6)
                Dim rc As New Rectangle(Width \ 2 - r + pw \ 2, 4 + pw \ 2, 2 * r - pw, 2 * r - pw)
                Dim cBasso As Color = If(bReverse, Color.Red, Color.LimeGreen), cAlto As Color = If(bReverse, Color.LimeGreen, Color.Red)
                Dim lim() As Decimal = {dMin, Math.Max(dMin, Math.Min(dRange1, dMax)), Math.Max(dMin, Math.Min(dRange2, dMax)), dMax}
                Dim col() As Color = {cBasso, Color.Gold, cAlto}
                For i As Integer = 0 To 2
                    Using p As New Pen(col(i), pw)
                        If lim(i + 1) > lim(i) Then g.DrawArc(p, rc, Angolo(lim(i)), Angolo(lim(i + 1)) - Angolo(lim(i)))
                    End Using
                Next
                Dim a As Double = Angolo(dValore) * Math.PI / 180
                Dim c As New Point(Width \ 2, 4 + r)
                Using p As New Pen(cTesto, 3)
                    g.DrawLine(p, c, New PointF(CSng(c.X + (r - pw - 4) * Math.Cos(a)), CSng(c.Y + (r - pw - 4) * Math.Sin(a))))
                End Using
                TextRenderer.DrawText(g, dValore.ToString("#,##0.##"), Font, New Rectangle(0, c.Y + 2, Width, hTesto), cTesto, TextFormatFlags.HorizontalCenter)
            End If
            TextRenderer.DrawText(g, strCaption, Font, New Rectangle(0, Height - hTesto, Width, hTesto), cTesto, TextFormatFlags.HorizontalCenter)
        End Sub
    End Class

    ' Chart: bars of the value field per X value, one bar (and legend entry) per line of dtLines.
    Public Class NTSXXCHAR
        Inherits UserControl

        Public Property strNomeCampo As String
        Private bVisibile As Boolean
        Private aX As New List(Of String)
        Private aLinee As New List(Of String)
        Private dValori As New Dictionary(Of String, Decimal)
        Private Shared ReadOnly aColori() As Color = {Color.SteelBlue, Color.Orange, Color.SeaGreen, Color.Firebrick, Color.MediumPurple, Color.Goldenrod, Color.Teal, Color.Gray}

        Public Sub New()
            DoubleBuffered = True
        End Sub

        Public Sub NTSSetParam(ByVal Menu As CLE__MENU, ByVal strName As String, ByVal strBN As String, ByVal oPar As Object)
        End Sub

        Public Sub NTSSetBackColor(ByVal c As Color)
            BackColor = c
        End Sub

        Public Sub CreaGraficoDkkons(ByVal strCampoX As String, ByVal strCampoValore As String, ByVal strCampoLinea As String, ByVal dtDati As DataTable, ByVal dtLinee As DataTable)
            aX.Clear() : aLinee.Clear() : dValori.Clear()
            For Each r As DataRow In dtLinee.Rows
                If Not aLinee.Contains(CLN__STD.NTSCStr(r(strCampoLinea))) Then aLinee.Add(CLN__STD.NTSCStr(r(strCampoLinea)))
            Next
            For Each r As DataRow In dtDati.Rows
                Dim x As String = CLN__STD.NTSCStr(r(strCampoX)), l As String = CLN__STD.NTSCStr(r(strCampoLinea))
                If Not aX.Contains(x) Then aX.Add(x)
                If Not aLinee.Contains(l) Then aLinee.Add(l)
                Dim d As Decimal = 0
                dValori.TryGetValue(x & vbTab & l, d)
                dValori(x & vbTab & l) = d + CLN__STD.NTSCDec(r(strCampoValore))
            Next
            Invalidate()
        End Sub

        Public Sub NTSChartVisible(ByVal b As Boolean)
            bVisibile = b : Invalidate()
        End Sub

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            If Not bVisibile OrElse aX.Count = 0 OrElse aLinee.Count = 0 Then Exit Sub
            Dim g As Graphics = e.Graphics
            Dim hT As Integer = Font.Height
            Dim rc As New Rectangle(40, 6, Width - 50 - 100, Height - 12 - hT)
            If rc.Width < 20 OrElse rc.Height < 20 Then Exit Sub
            Dim dMax As Decimal = Math.Max(0, dValori.Values.Max), dMin As Decimal = Math.Min(0, dValori.Values.Min)
            If dMax = dMin Then dMax = dMin + 1
            Dim y0 As Single = CSng(rc.Bottom - rc.Height * (0 - dMin) / (dMax - dMin))
            g.DrawLine(Pens.Black, rc.Left, rc.Top, rc.Left, rc.Bottom)
            g.DrawLine(Pens.Black, rc.Left, y0, rc.Right, y0)
            TextRenderer.DrawText(g, dMax.ToString("#,##0.##"), Font, New Point(0, rc.Top), ForeColor)
            Dim wGruppo As Single = CSng(rc.Width / aX.Count), wBarra As Single = wGruppo * 0.8F / aLinee.Count
            For i As Integer = 0 To aX.Count - 1
                For j As Integer = 0 To aLinee.Count - 1
                    Dim d As Decimal = 0
                    If Not dValori.TryGetValue(aX(i) & vbTab & aLinee(j), d) Then Continue For
                    Dim y As Single = CSng(rc.Bottom - rc.Height * (d - dMin) / (dMax - dMin))
                    Using b As New SolidBrush(aColori(j Mod aColori.Length))
                        g.FillRectangle(b, rc.Left + i * wGruppo + wGruppo * 0.1F + j * wBarra, Math.Min(y, y0), Math.Max(1, wBarra - 1), Math.Abs(y0 - y))
                    End Using
                Next
                TextRenderer.DrawText(g, aX(i), Font, New Rectangle(CInt(rc.Left + i * wGruppo), rc.Bottom + 1, CInt(wGruppo), hT), ForeColor, TextFormatFlags.HorizontalCenter Or TextFormatFlags.EndEllipsis)
            Next
            For j As Integer = 0 To aLinee.Count - 1
                Using b As New SolidBrush(aColori(j Mod aColori.Length))
                    g.FillRectangle(b, rc.Right + 8, rc.Top + j * (hT + 2), 10, hT - 2)
                End Using
                TextRenderer.DrawText(g, aLinee(j), Font, New Point(rc.Right + 22, rc.Top + j * (hT + 2)), ForeColor)
            Next
        End Sub
    End Class

    ' Agenda: the month's appointments of an operator in a list; the form supplies them (NTSRequestData -> PlaningTable)
    ' and opens them (NTSEditAppointmentFormShow).
    Public Class NTSXXPLAN
        Inherits UserControl

        Public Event NTSRequestData(ByVal sender As Object, ByRef e As NTSEventArgs)
        Public Event NTSEditAppointmentFormShow(ByVal sender As Object, ByRef e As NTSEventArgs)
        Public Property strNomeCampo As String
        Private dtPlan As DataTable
        Private dInizio As Date = New Date(Today.Year, Today.Month, 1)
        Private lbTitolo As New Label With {.AutoSize = True, .Font = New Font(SystemFonts.DefaultFont, FontStyle.Bold)}
        Private lbPeriodo As New Label With {.AutoSize = True}
        Private cbOperatore As New ComboBox With {.DropDownStyle = ComboBoxStyle.DropDown, .Width = 120}
        Private lvApp As New ListView With {.Dock = DockStyle.Fill, .View = View.Details, .FullRowSelect = True, .MultiSelect = False}
        Private Shared ReadOnly aColori() As Color = {Color.White, Color.LightSkyBlue, Color.LightGreen, Color.Khaki, Color.LightPink, Color.Plum,
            Color.PaleTurquoise, Color.Wheat, Color.LightSalmon, Color.Silver, Color.PaleGreen, Color.LightSteelBlue}

        Public Sub New()
            Dim pn As New FlowLayoutPanel With {.Dock = DockStyle.Top, .Height = 30}
            Dim cmdPrec As New Button With {.Text = "<", .Width = 30}, cmdSucc As New Button With {.Text = ">", .Width = 30}
            Dim cmdOggi As New Button With {.Text = "Oggi"}, cmdNuovo As New Button With {.Text = "Nuovo"}
            pn.Controls.AddRange(New Control() {lbTitolo, cbOperatore, cmdPrec, lbPeriodo, cmdSucc, cmdOggi, cmdNuovo})
            For Each s As String In {"Inizio", "Fine", "Oggetto", "Luogo", "Stato", "Utente"}
                lvApp.Columns.Add(s, If(s = "Oggetto", 260, 110))
            Next
            Controls.AddRange(New Control() {lvApp, pn})
            AddHandler cmdPrec.Click, Sub() Periodo(dInizio.AddMonths(-1))
            AddHandler cmdSucc.Click, Sub() Periodo(dInizio.AddMonths(1))
            AddHandler cmdOggi.Click, Sub() Periodo(New Date(Today.Year, Today.Month, 1))
            AddHandler cbOperatore.SelectionChangeCommitted, Sub() BeginInvoke(New MethodInvoker(AddressOf GetData))
            AddHandler cmdNuovo.Click, AddressOf Nuovo
            AddHandler lvApp.ItemActivate, AddressOf Apri
        End Sub

        Private Sub Periodo(ByVal d As Date)
            dInizio = d
            GetData()
        End Sub

        ' Caption, owner, business DLL, flag and the operators/groups to choose from (oPar.ctlPar1, first column).
        Public Sub NTSSetParam(ByVal Menu As CLE__MENU, ByVal strCaption As String, ByVal strOwner As String, ByVal strBN As String, ByVal bFlag As Boolean, ByVal oPar As CLE__CLDP)
            lbTitolo.Text = strCaption
            cbOperatore.Items.Clear()
            Dim dt As DataTable = TryCast(If(oPar Is Nothing, Nothing, oPar.ctlPar1), DataTable)
            If dt IsNot Nothing Then
                For Each r As DataRow In dt.Rows
                    cbOperatore.Items.Add(CLN__STD.NTSCStr(r(0)))
                Next
            End If
            cbOperatore.Text = strOwner
        End Sub

        ' Asks the form for the appointments of the month shown: "start;end;bConferm;bChiamOK;bAllDateFix;operator".
        Public Sub GetData()
            lbPeriodo.Text = dInizio.ToString("MMMM yyyy")
            Dim e As New NTSEventArgs("GETDATA", dInizio.ToShortDateString & ";" & dInizio.AddMonths(1).AddDays(-1).ToShortDateString & ";True;True;True;" & cbOperatore.Text)
            RaiseEvent NTSRequestData(Me, e)
        End Sub

        Public Property PlaningTable As DataTable
            Get
                Return dtPlan
            End Get
            Set(ByVal value As DataTable)
                dtPlan = value
                Mostra()
            End Set
        End Property

        Private Sub Mostra()
            lvApp.Items.Clear()
            If dtPlan Is Nothing Then Exit Sub
            Dim dFine As Date = dInizio.AddMonths(1)
            For Each r As DataRow In dtPlan.Select("", "DATAORASTART")
                Dim d As Date = CLN__STD.NTSCDate(r("DATAORASTART"))
                If d < dInizio OrElse d >= dFine Then Continue For
                Dim it As New ListViewItem(d.ToString("g"))
                it.SubItems.Add(CLN__STD.NTSCDate(r("DATAORASTOP")).ToString("g"))
                it.SubItems.Add(CLN__STD.NTSCStr(r("OGGETTO")).Replace(vbCrLf, " "))
                it.SubItems.Add(CLN__STD.NTSCStr(r("LUOGO")))
                it.SubItems.Add({"Da iniziare", "Sospeso", "Chiuso"}(Math.Min(2, Math.Max(0, CLN__STD.NTSCInt(r("STATUS"))))))
                it.SubItems.Add(CLN__STD.NTSCStr(r("UTENTE")))
                it.BackColor = aColori(Math.Min(11, Math.Max(0, CLN__STD.NTSCInt(r("COLOR")))))
                it.ToolTipText = CLN__STD.NTSCStr(r("DESCRIZIONE"))
                it.Tag = CLN__STD.NTSCStr(r("KEY"))
                lvApp.Items.Add(it)
            Next
        End Sub

        Private Sub Apri(ByVal sender As Object, ByVal e As EventArgs)
            If lvApp.SelectedItems.Count = 0 Then Exit Sub
            Dim ev As New NTSEventArgs("EDIT", CStr(lvApp.SelectedItems(0).Tag))
            RaiseEvent NTSEditAppointmentFormShow(Me, ev)
        End Sub

        Private Sub Nuovo(ByVal sender As Object, ByVal e As EventArgs)
            Dim d As Date = If(Today >= dInizio AndAlso Today < dInizio.AddMonths(1), Today, dInizio)
            Dim ev As New NTSEventArgs("NEW", d.ToShortDateString & "|" & cbOperatore.Text)
            RaiseEvent NTSEditAppointmentFormShow(Me, ev)
        End Sub
    End Class

    ' E-mail console: folders and an (empty) message list; no mail store is reached from this stand-in.
    Public Class NTSXXCMAI
        Inherits UserControl

        Public Property bCmaiAvviato As Boolean
        Public Property tlbEsci As New NTSBarButtonItem
        Public Property tlbGuida As New NTSBarButtonItem
        Public Property NTSMenuContextCartella As NTSBarSubItem
        Public Property NTSMenuContextEmail As NTSBarSubItem
        Public Property strDittaInUso As String
        Public Property strNomeCampo As String
        Public Property ttController As DevExpress.Utils.ToolTipController
        Public Property xxi_testo As Control

        Public Sub NTSSetParam(ByVal Menu As CLE__MENU, ByVal strCaption As String, ByVal strBN As String, ByVal oPar As CLE__CLDP)
            Controls.Clear()
            Dim tv As New TreeView With {.Dock = DockStyle.Left, .Width = 160}
            tv.Nodes.Add(strCaption).Nodes.AddRange(New TreeNode() {New TreeNode("Posta in arrivo"), New TreeNode("Posta inviata")})
            tv.ExpandAll()
            Dim lv As New ListView With {.Dock = DockStyle.Fill, .View = View.Details}
            For Each s As String In {"Da", "Oggetto", "Data"}
                lv.Columns.Add(s, 180)
            Next
            Controls.AddRange(New Control() {lv, tv})
            bCmaiAvviato = True
        End Sub
    End Class

End Namespace
