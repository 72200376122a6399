Imports DevExpress.XtraTab
Imports System.Drawing
Imports System.Windows.Forms

' The jobs of FRMDKKONS on dashboards, agenda, mail, charts, dashboard printing and
' the timer. They are licensed (module flags, answered 0 by the menu stand-in): each test begins behind that check,
' setting the entity's bModSupDWE after Load as Load does with the flag, or building the tab's control as the
' licensed InitControls does.
Public Class CruscottiTests

    ' Statistic 1 with three facts (dw_valore: 100 + 30.5 + 20); gauge 1|1 on it with layout GAUGE1 (font size 14);
    ' gauges 1|2 and 1|3 misconfigured (a field that is no value, a statistic that does not exist).
    Private Shared Sub DatiDW()
        Svuota("dwgruppi", "dwarehe", "dwcrus", "dwlayoute")
        Db("INSERT INTO dwgruppi VALUES (@p0, 1, 'Fatturato per mese')", DITTA)
        Db("INSERT INTO dwarehe VALUES (@p0, 1, 1, 'Gen', '2023', 100), (@p0, 1, 2, 'Gen', '2024', 30.5), (@p0, 1, 3, 'Feb', '2024', 20)", DITTA)
        Db("INSERT INTO dwcrus VALUES (@p0, 1, 1, '1', 'dw_valore', 'GAUGE1', 'Classico', 0, 200, 50, 120, 'N', 'Fatturato', 'Fatturato totale')," &
           " (@p0, 1, 2, '1', 'dw_assex', '', '', 0, 10, 3, 6, 'N', 'Campo errato', 'x'), (@p0, 1, 3, '99', 'dw_valore', '', '', 0, 10, 3, 6, 'N', 'Statistica errata', 'y')", DITTA)
        Db("INSERT INTO dwlayoute VALUES (@p0, 'GAUGE1', 'FontSize', '14')", DITTA)
    End Sub

    ' A setting of the console (BSDKKONS/OPZIONI).
    Private Shared Sub Imposta(ByVal frm As FRMDKKONS, ByVal strChiave As String, ByVal strValore As String)
        frm.oMenu.SaveSettingBus("BSDKKONS", "OPZIONI", ".", strChiave, strValore, " ", "...", "...", "...")
    End Sub

    Private Shared Function Impostazione(ByVal frm As FRMDKKONS, ByVal strChiave As String) As String
        Return frm.oMenu.GetSettingBus("BSDKKONS", "OPZIONI", ".", strChiave, "", " ", "")
    End Function

    ' The gauge ceCrus<strPos> shows statistic|progressive.
    Private Shared Sub Cruscotto(ByVal frm As FRMDKKONS, ByVal strPos As String, ByVal strStat As String, ByVal strProgr As String)
        Imposta(frm, "KonsCrusStatistica_ceCrus" & strPos, strStat)
        Imposta(frm, "KonsCrusProgr_ceCrus" & strPos, strProgr)
    End Sub

    ' Chart 1 (top left) on statistic 1: X = dw_assex, one series per dw_linea, values dw_valore.
    Private Shared Sub Grafico(ByVal frm As FRMDKKONS)
        Imposta(frm, "KonsGraphStatistica1", "1")
        Imposta(frm, "KonsGraphCampoDwhAsseX1", "dw_assex")
        Imposta(frm, "KonsGraphCampoDwhLinea1", "dw_linea")
        Imposta(frm, "KonsGraphCampoDwhValore1", "dw_valore")
    End Sub

    ' The console from the start, licensed for the data warehouse as Load would make it with bit 64 of the flags.
    Private Shared Function Licenziata() As FRMDKKONS
        DatiDW()
        Dim frm As FRMDKKONS = Console()
        frm.oCleKons.bModSupDWE = True
        frm.oCleKons.dIntervallo = 7200000
        Return frm
    End Function

    ' First visit of the tab page holding the panel (its default load runs).
    Private Shared Sub Visita(ByVal pn As Control)
        Dim tp As XtraTabPage = CType(pn.Parent.Parent, XtraTabPage)
        CType(tp.Parent, XtraTabControl).SelectedTabPage = tp
        Application.DoEvents()
    End Sub

    ' The first visit of the dashboards tab shows the gauge set in the settings (caption, layout font size);
    ' "Aggiorna cruscotti" reads the definitions again.
    <Fact>
    Public Sub MostraEAggiornaCruscotti()
        Using frm As FRMDKKONS = Licenziata()
            Cruscotto(frm, "SxUp", "1", "1")
            Visita(frm.pnCruscotti)
            Assert.True(frm.pnCruscotti.Visible)
            Assert.True(frm.ceCrusSxUp.Visible)
            Assert.Equal("Fatturato totale", frm.lbCrusSxUp.Text)
            Assert.Equal(14, CInt(frm.ceCrusSxUp.Font.Size))

            Db("UPDATE dwcrus SET dd_descr2 = 'Fatturato 2024' WHERE codditt = @p0 AND dd_progr = 1", DITTA)
            frm.tlbAggiornaCruscotti_ItemClick(Nothing, Nothing)
            Assert.Equal("Fatturato 2024", frm.lbCrusSxUp.Text)
            Assert.Empty(CLE__APP.Messaggi)
        End Using
    End Sub

    ' Branches of the job above: a gauge without settings, one on a field that is no value, one on a missing statistic; the
    ' two errors ask for the data-warehouse analysis (APRI;statistic;field), which gives no value back.
    <Fact>
    Public Sub Cruscotti_NonImpostatoEErroreDiConfigurazione()
        Using frm As FRMDKKONS = Licenziata()
            Cruscotto(frm, "DxUp", "1", "2")
            Cruscotto(frm, "SxDw", "1", "3")
            Visita(frm.pnCruscotti)
            Assert.Equal("#NON IMPOSTATO#", frm.lbCrusSxUp.Text)
            Assert.Equal("#ERRORE IN CONFIGURAZIONE#", frm.lbCrusDxUp.Text)
            Assert.Equal("#ERRORE IN CONFIGURAZIONE#", frm.lbCrusSxDw.Text)
            Assert.Equal("#NON IMPOSTATO#", frm.lbCrusDxDw.Text)
            Assert.Equal({"APRI;1;dw_assex", "APRI;99;dw_valore"}, Richieste(frm).Select(Function(r) r.strParam).ToArray)
            Assert.All(Richieste(frm), Sub(r) Assert.Equal("FRMDWQVDA", r.strClass))
            Assert.Contains(CLE__APP.Messaggi, Function(s) s.Contains("campo 'dw_assex'"))
            Assert.Contains(CLE__APP.Messaggi, Function(s) s.Contains("statistica del datawarehouse 99 inesistente"))
        End Using
    End Sub

    ' The entity's remote event FOCUSCRUS:|<gauge> makes that gauge the current one.
    <Fact>
    Public Sub CruscottoCorrente()
        Using frm As FRMDKKONS = Licenziata()
            Assert.True(frm.oCleKons.bceCrusSxUp)
            Dim e As New NTSEventArgs("FOCUSCRUS:|ceCrusDxDw", "")
            frm.oCleKons.ThrowRemoteEvent(e)
            Assert.True(frm.oCleKons.bceCrusDxDw)
            Assert.False(frm.oCleKons.bceCrusSxUp Or frm.oCleKons.bceCrusDxUp Or frm.oCleKons.bceCrusSxDw)
            Assert.Empty(CLE__APP.Messaggi)
        End Using
    End Sub

    ' "Impostazione cruscotto" on the current gauge: the zoom ZOOMDWCRUS answers "1|1", saved in its settings,
    ' and the gauge shows it; a cancelled zoom changes nothing.
    <Fact>
    Public Sub ImpostaCruscotto()
        Using frm As FRMDKKONS = Licenziata()
            Dim e As New NTSEventArgs("FOCUSCRUS:|ceCrusDxUp", "")
            frm.oCleKons.ThrowRemoteEvent(e)
            NTSZOOM.strTestAnswer = ""
            frm.tlbImpostazioneCruscotto_ItemClick(Nothing, Nothing)
            Assert.Equal("", Impostazione(frm, "KonsCrusStatistica_ceCrusDxUp"))

            NTSZOOM.strTestAnswer = "1|1"
            frm.tlbImpostazioneCruscotto_ItemClick(Nothing, Nothing)
            Assert.Equal("1", Impostazione(frm, "KonsCrusStatistica_ceCrusDxUp"))
            Assert.Equal("1", Impostazione(frm, "KonsCrusProgr_ceCrusDxUp"))
            Assert.Equal("Fatturato totale", frm.lbCrusDxUp.Text)
            Assert.Equal("#NON IMPOSTATO#", frm.lbCrusSxUp.Text)
            Assert.Empty(CLE__APP.Messaggi)
        End Using
    End Sub

    ' "Resetta cruscotto" saves 0|0 for the current gauge, which is then not set.
    <Fact>
    Public Sub ResettaCruscotto()
        Using frm As FRMDKKONS = Licenziata()
            Cruscotto(frm, "SxUp", "1", "1")
            Visita(frm.pnCruscotti)
            Assert.Equal("Fatturato totale", frm.lbCrusSxUp.Text)
            frm.tlbResettaCruscotto_ItemClick(Nothing, Nothing)
            Assert.Equal("0", Impostazione(frm, "KonsCrusStatistica_ceCrusSxUp"))
            Assert.Equal("0", Impostazione(frm, "KonsCrusProgr_ceCrusSxUp"))
            Assert.Equal("#NON IMPOSTATO#", frm.lbCrusSxUp.Text)
            Assert.Empty(CLE__APP.Messaggi)
        End Using
    End Sub

    ' The console with its agenda as the licensed InitControls builds it, with this month's activities of the
    ' operator (admin): activity 1 for lead 7 with the closed call 12, activity 2 without calls; another operator's
    ' activity 3. The agenda tab is visited (cePlan.GetData).
    Private Shared Function Agenda() As FRMDKKONS
        Svuota("crmatt", "crmchia", "leads", "tabtatt")
        Dim d As Date = New Date(Today.Year, Today.Month, 10)
        Db("INSERT INTO tabtatt VALUES (@p0, 1, 'Visita', 255)", DITTA)
        Db("INSERT INTO leads (codditt, le_codlead, le_descr1, le_citta, le_telef) VALUES (@p0, 7, 'Lead Bianchi', 'Milano', '02 123')", DITTA)
        Db("INSERT INTO crmatt (codditt, ca_codcrac, ca_codlead, ca_tipoatt, ca_oggetto, ca_luogo, ca_dataprev, ca_oraprev, ca_temppr, ca_opnomeinc, ca_conferm, ca_datafissa)" &
           " VALUES (@p0, 1, 7, 1, 'Visita cliente', 'Sede', @p1, 9.5, 1.75, 'admin', 'S', 'S'), (@p0, 2, 0, 0, 'Telefonata', '', @p2, 14, 0.5, 'admin', 'S', 'S')," &
           " (@p0, 3, 0, 0, 'Di altri', '', @p1, 8, 1, 'luca', 'S', 'S')", DITTA, d, d.AddDays(1))
        Db("INSERT INTO crmchia VALUES (@p0, 12, 1, 'admin', 'A', NULL, 0, 0)", DITTA)
        Dim frm As FRMDKKONS = Console()
        frm.cePlan = New NTSXXPLAN With {.Dock = DockStyle.Fill}
        frm.pnAgenda.Controls.Add(frm.cePlan)
        frm.cePlan.NTSSetParam(frm.oMenu, "Agenda di admin", frm.oApp.User.Nome, "BNCRGLEA", True, New CLE__CLDP)
        Visita(frm.pnAgenda)
        Return frm
    End Function

    ' The agenda asks for the appointments of the month shown and gets the operator's ones, described.
    <Fact>
    Public Sub AppuntamentiAgenda()
        Using frm As FRMDKKONS = Agenda()
            Dim dt As DataTable = frm.cePlan.PlaningTable
            Assert.NotNull(dt)
            Assert.Equal({"PROVA;1;12", "PROVA;2;0"}, dt.Rows.Cast(Of DataRow).Select(Function(r) CStr(r("KEY"))).ToArray)
            Dim r0 As DataRow = dt.Rows(0)
            Assert.Equal("Visita cliente (Lead Bianchi - Milano - TEL 02 123)", r0("OGGETTO"))
            Assert.Equal(2, r0("STATUS"))
            Assert.Equal("8", r0("COLOR"))
            Assert.Equal("ADMIN", r0("UTENTE"))
            Dim d As Date = New Date(Today.Year, Today.Month, 10)
            Assert.Equal(d.AddHours(9.5), r0("DATAORASTART"))
            Assert.Equal(d.AddHours(11.25), r0("DATAORASTOP"))
            Assert.Equal(0, dt.Rows(1)("STATUS"))
            Assert.Empty(CLE__APP.Messaggi)
        End Using
    End Sub

    ' Opening an appointment of the agenda asks for the activity (no call) or the call; "new" for an activity
    ' on the day given.
    <Fact>
    Public Sub AttivitaEChiamateDallAgenda()
        Using frm As FRMDKKONS = Agenda()
            Dim dt As DataTable = frm.cePlan.PlaningTable
            frm.cePlan_NTSEditAppointmentFormShow(frm.cePlan, New NTSEventArgs("EDIT", CStr(dt.Rows(1)("KEY"))))
            Assert.Equal("FRMCRCRAC", Ultima(frm).strClass)
            Assert.Equal("000000002;000000000;000000000;01011900;0000;", Ultima(frm).oPar.strParam)
            Assert.Equal(DITTA, Ultima(frm).strDitta)

            frm.cePlan_NTSEditAppointmentFormShow(frm.cePlan, New NTSEventArgs("EDIT", CStr(dt.Rows(0)("KEY"))))
            Assert.Equal("FRMCSGCHI", Ultima(frm).strClass)
            Assert.Equal("APAP;000000000;000000012;000000001;", Ultima(frm).oPar.strParam)

            frm.cePlan_NTSEditAppointmentFormShow(frm.cePlan, New NTSEventArgs("NEW", New Date(2024, 3, 5).ToShortDateString & "|admin"))
            Assert.Equal("FRMCRCRAC", Ultima(frm).strClass)
            Assert.Equal("000000000;000000000;000000000;05032024;0000;", Ultima(frm).oPar.strParam)
            Assert.Equal(3, Richieste(frm).Count)
            Assert.Empty(CLE__APP.Messaggi)
        End Using
    End Sub

    ' With the integrated mail on, InitControls starts the mail console and hides its own exit and help.
    <Fact>
    Public Sub ConsolePosta()
        Using frm As FRMDKKONS = Console()
            Assert.Null(frm.ceXxcmai)
            frm.bUsaMailIntegrata = True
            frm.ceXxcmai = New NTSXXCMAI With {.Dock = DockStyle.Fill}
            frm.pnPosta.Controls.Add(frm.ceXxcmai)
            frm.cePlan = New NTSXXPLAN
            frm.InitControls()
            Assert.True(frm.ceXxcmai.bCmaiAvviato)
            Assert.True(frm.bUsaMailIntegrata)
            Assert.False(frm.ceXxcmai.tlbEsci.Visible)
            Assert.False(frm.ceXxcmai.tlbGuida.Visible)
            Assert.Empty(CLE__APP.Messaggi)
        End Using
    End Sub

    ' The first visit of the charts tab draws the chart set in the settings, titled with its statistic.
    <Fact>
    Public Sub Grafici()
        Using frm As FRMDKKONS = Licenziata()
            Grafico(frm)
            Dim strTitolo As String = frm.lbGrafTopDx.Text
            Visita(frm.pnGrafici)
            Assert.True(frm.pnGrafici.Visible)
            Assert.Equal("Fatturato per mese", frm.lbGrafTopSx.Text)
            Assert.Equal(strTitolo, frm.lbGrafTopDx.Text)
            Using bmp As New Bitmap(frm.ceGraphTopSx.Width, frm.ceGraphTopSx.Height)
                frm.ceGraphTopSx.DrawToBitmap(bmp, New Rectangle(Point.Empty, bmp.Size))
                Dim bBarra As Boolean = False
                For x As Integer = 0 To bmp.Width - 1 Step 2
                    For y As Integer = 0 To bmp.Height - 1 Step 2
                        If bmp.GetPixel(x, y).ToArgb = Color.SteelBlue.ToArgb Then bBarra = True
                    Next
                Next
                Assert.True(bBarra)
            End Using
            Assert.Empty(CLE__APP.Messaggi)
        End Using
    End Sub

    ' "Stampa cruscotto" prints the current gauge through the report stand-in.
    <Fact>
    Public Sub StampaCruscotto()
        Using frm As FRMDKKONS = Licenziata()
            Cruscotto(frm, "SxUp", "1", "1")
            Visita(frm.pnCruscotti)
            frm.tlbStampaCruscotti_ItemClick(Nothing, Nothing)
            Dim s As NTSStampaReport = frm.oMenu.Stampe.Single
            Assert.True(s.bEseguita)
            Assert.Equal("ceCrusSxUp", s.Formule("CRUSCOTTO"))
            Assert.Equal("Fatturato", s.Formule("DESCRIZIONE"))
            Assert.Equal(150.5D, CDec(s.Formule("VALORE")))
            Assert.Equal(200D, CDec(s.Formule("MASSIMO")))
            Assert.Empty(CLE__APP.Messaggi)
        End Using
    End Sub

    ' The timer tick refreshes dashboards and charts, whatever tab is shown.
    <Fact>
    Public Sub AggiornamentoATempo()
        Using frm As FRMDKKONS = Licenziata()
            Cruscotto(frm, "SxUp", "1", "1")
            Grafico(frm)
            frm.tmTimer_Tick(Nothing, EventArgs.Empty)
            Assert.Equal("Fatturato totale", frm.lbCrusSxUp.Text)
            Assert.Equal("Fatturato per mese", frm.lbGrafTopSx.Text)
            Assert.Empty(CLE__APP.Messaggi)
        End Using
    End Sub

    ' Refusals: without the licence the dashboards and charts tabs stay hidden, their toolbar items and the timer
    ' do nothing, agenda and mail are not built; licensed with an interval of 0 the timer does nothing.
    <Fact>
    Public Sub SenzaLicenzaOIntervallo_NienteAggiornamenti()
        DatiDW()
        Using frm As FRMDKKONS = Console()
            Cruscotto(frm, "SxUp", "1", "1")
            Grafico(frm)
            Dim strCrus As String = frm.lbCrusSxUp.Text, strGraf As String = frm.lbGrafTopSx.Text
            Assert.Null(frm.cePlan)
            Assert.Null(frm.ceXxcmai)
            Visita(frm.pnCruscotti)
            Assert.False(frm.pnCruscotti.Visible)
            Visita(frm.pnGrafici)
            Assert.False(frm.pnGrafici.Visible)
            frm.tlbAggiornaCruscotti_ItemClick(Nothing, Nothing)
            frm.tlbStampaCruscotti_ItemClick(Nothing, Nothing)
            frm.tmTimer_Tick(Nothing, EventArgs.Empty)
            Assert.Equal(strCrus, frm.lbCrusSxUp.Text)
            Assert.Empty(frm.oMenu.Stampe)

            frm.oCleKons.bModSupDWE = True
            frm.oCleKons.dIntervallo = 0
            frm.tmTimer_Tick(Nothing, EventArgs.Empty)
            Assert.Equal(strCrus, frm.lbCrusSxUp.Text)
            Assert.Equal(strGraf, frm.lbGrafTopSx.Text)
            Assert.Empty(CLE__APP.Messaggi)
        End Using
    End Sub

End Class
