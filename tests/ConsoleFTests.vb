Imports System.Windows.Forms

' Jobs of the second console FRMDKKONS_F, through the form the start makes when
' "FRMDKKONS_F" is on the command line: its own loaders, its seven-tab strip, its reload buttons, its APRI;... calls.
Public Class ConsoleFTests

    Private Shared ReadOnly Oggi As Date = Date.Today
    Private Shared ReadOnly A As Integer = Date.Today.Year
    Private Const R_CONTO As String = "Posizionarsi prima su una riga della griglia clienti/fornitori"

    ' The seven grids (name part of their members), a filter giving one row and one giving two of the rows of Dati().
    Private Shared ReadOnly Griglie() As String = {"Conto", "Arti", "Ord", "Mag", "Scad", "List", "Sco"}
    Private Shared ReadOnly Filtro1() As String = {"an_conto = 1001", "ar_codart = 'A1'", "td_conto = 1001", "tm_conto = 1001",
        "sc_conto = 1001§sc_flsaldato='N'", "lc_conto = 1001", "so_conto = 1001"}
    Private Shared ReadOnly Filtro2() As String = {"an_conto > 0", "ar_codart > ''", "td_conto > 0", "tm_conto > 0",
        "sc_conto > 0§sc_flsaldato='N'", "lc_conto > 0", "so_conto > 0"}

    ' The console FRMDKKONS_F from the start (with these settings), on a company holding only the rows the test inserts
    ' (bDati: those of Dati()).
    Private Shared Function Nuova(Optional ByVal bDati As Boolean = True, Optional ByVal strImpostazioni() As String = Nothing) As FRMDKKONS_F
        Svuota("anagra", "artico", "tabmaga", "tabcaum", "tabanaz", "testord", "movord", "testmag", "movmag", "scaden", "listini", "sconti", "destdiv")
        If bDati Then Dati()
        Return CType(Avvia("FRMDKKONS_F", strImpostazioni), FRMDKKONS_F)
    End Function

    ' Two accounts, two articles, two warehouses, and for each account an order, a document, a deadline, a price list
    ' and a discount.
    Private Shared Sub Dati()
        Ins("anagra", "an_conto, an_tipo, an_descr1", 1001, "C", "Rossi")
        Ins("anagra", "an_conto, an_tipo, an_descr1", 1002, "F", "Bianchi")
        Ins("artico", "ar_codart, ar_descr, ar_scomin", "A1", "Vite", 5)
        Ins("artico", "ar_codart, ar_descr, ar_scomin", "A2", "Dado", 0)
        Ins("tabmaga", "tb_codmaga, tb_desmaga", 1, "Sede")
        Ins("tabmaga", "tb_codmaga, tb_desmaga", 2, "Filiale")
        Ins("tabcaum", "tb_codcaum, tb_descaum, tb_segno", 1, "Carico", 1)
        Ordine("R", 1, 1001, "A1")
        Ordine("O", 2, 1002, "A2")
        Documento("B", 1, 1001, "A1")
        Documento("M", 2, 1002, "A2")
        Scadenza(1001, 1, 3)
        Scadenza(1002, 2, 3)
        Listino(1001, "A1", -1, 1)
        Listino(1002, "A2", -1, 1)
        Sconto(1001, "A1", -1, 1)
        Sconto(1002, "A2", -1, 1)
    End Sub

    Private Shared Sub Ins(ByVal strTab As String, ByVal strCol As String, ByVal ParamArray v() As Object)
        Db("INSERT INTO " & strTab & " (codditt, " & strCol & ") VALUES (@p0" & String.Concat(Enumerable.Range(1, v.Length).Select(Function(i) ", @p" & i)) & ")",
           New Object() {DITTA}.Concat(v).ToArray)
    End Sub

    ' An order (head and row 1, year A, series A, 10 pieces) delivered nGgCons days from today, dated nGgOrd days from today.
    Private Shared Sub Ordine(ByVal strTipo As String, ByVal nNum As Integer, ByVal nConto As Integer, ByVal strArt As String,
                              Optional ByVal nGgCons As Integer = 0, Optional ByVal strEvas As String = "C", Optional ByVal nGgOrd As Integer = 0,
                              Optional ByVal nDest As Integer = 0)
        Ins("testord", "td_tipork, td_anno, td_serie, td_numord, td_conto, td_datord, td_coddest", strTipo, A, "A", nNum, nConto, Oggi.AddDays(nGgOrd), nDest)
        Ins("movord", "mo_tipork, mo_anno, mo_serie, mo_numord, mo_riga, mo_codart, mo_datcons, mo_quant, mo_flevas", strTipo, A, "A", nNum, 1, strArt,
            Oggi.AddDays(nGgCons), 10, strEvas)
    End Sub

    ' A warehouse document (year A, series A) dated nGg days from today, one row: 3 pieces at 10 into warehouse 1.
    Private Shared Sub Documento(ByVal strTipo As String, ByVal nNum As Integer, ByVal nConto As Integer, ByVal strArt As String, Optional ByVal nGg As Integer = 0)
        Ins("testmag", "tm_tipork, tm_anno, tm_serie, tm_numdoc, tm_conto, tm_datdoc", strTipo, A, "A", nNum, nConto, Oggi.AddDays(nGg))
        Ins("movmag", "mm_tipork, mm_anno, mm_serie, mm_numdoc, mm_riga, mm_codart, mm_quant, mm_prezzo, mm_magaz, mm_causale", strTipo, A, "A", nNum, 1,
            strArt, 3, 10, 1, 1)
    End Sub

    Private Shared Sub Scadenza(ByVal nConto As Integer, ByVal nNum As Integer, ByVal nGg As Integer, Optional ByVal strSaldato As String = "N",
                                Optional ByVal nTipPaga As Integer = 1)
        Ins("scaden", "sc_conto, sc_annpar, sc_alfpar, sc_numpar, sc_numrata, sc_datsca, sc_importo, sc_flsaldato, sc_tippaga", nConto, A, "A", nNum, 2,
            Oggi.AddDays(nGg), 100, strSaldato, nTipPaga)
    End Sub

    Private Shared Sub Listino(ByVal nConto As Integer, ByVal strArt As String, ByVal nDa As Integer, ByVal nA As Integer)
        Ins("listini", "lc_conto, lc_codart, lc_listino, lc_prezzo, lc_datagg, lc_datscad", nConto, strArt, 1, 5, Oggi.AddDays(nDa), Oggi.AddDays(nA))
    End Sub

    Private Shared Sub Sconto(ByVal nConto As Integer, ByVal strArt As String, ByVal nDa As Integer, ByVal nA As Integer)
        Ins("sconti", "so_conto, so_codart, so_scont1, so_datagg, so_datscad", nConto, strArt, 10, Oggi.AddDays(nDa), Oggi.AddDays(nA))
    End Sub

    ' The program asked for: program/class, strParam, modal flags.
    Private Shared Sub Chiesto(ByVal frm As FRMDKKONS_F, ByVal strProg As String, ByVal strParam As String)
        Dim r As NTSRichiestaProgramma = Ultima(frm)
        Assert.Equal(strProg, r.strProg & "/" & r.strClass)
        Assert.Equal(strParam, r.strParam)
        Assert.Equal(DITTA, r.strDitta)
    End Sub

    ' A move of the mouse with the left button held.
    Private Shared ReadOnly Sx As New MouseEventArgs(MouseButtons.Left, 0, 5, 5, 0)

    ' The start opens FRMDKKONS_F: one strip of seven tabs, empty grids, its images, children forced non-modal,
    ' stock test "Tutto", the warehouse fields without tm_flevas/mm_nprflevas, order and warehouse grids locked.
    <Fact>
    Public Sub Apertura()
        Using frm As FRMDKKONS_F = Nuova(False)
            Assert.True(frm.Visible)
            Assert.Equal(DITTA, frm.DittaCorrente)
            Assert.Equal({"&1 - Clienti/fornitori", "&2 - Ordini/impegni", "&3 - Articoli", "&4 - Docum. magaz.", "&5 - Scadenze", "&6 - Listini", "&7 - Sconti"},
                         frm.tsKonsTop.TabPages.Cast(Of TabPage).Select(Function(p) p.Text))
            Assert.Equal(0, frm.tsKonsTop.SelectedTabPageIndex)
            Assert.All({frm.tlbStrumenti.Glyph, frm.tlbRicaricaGriglia.Glyph, frm.tlbGuida.Glyph, frm.tlbEsci.Glyph, frm.cmdRicarica1.Image,
                        frm.cmdRicarica2.Image, frm.cmdRicarica4.Image, frm.cmdRicarica5.Image, frm.cmdRicarica6.Image, frm.cmdRicarica7.Image},
                       Sub(i) Assert.NotNull(i))
            Assert.True(frm.tlbNoModal.Checked)
            Assert.False(frm.tlbNoModal.Enabled)
            Assert.Equal(" ", frm.cbTestEsist.SelectedValue)
            Assert.Contains("mm_prezzo,", frm.oCleKons.strCampiSelectMag)
            Assert.DoesNotContain("tm_flevas", frm.oCleKons.strCampiSelectMag)
            Assert.False(frm.xx_disponnet.Visible Or frm.lc_fase.Visible Or frm.so_fase.Visible Or frm.xx_osel.Visible)
            Assert.False(frm.grvOrd.Enabled Or frm.grvMag.Enabled)
            Assert.Equal({"0/0", "0/0"}, {frm.lbContoPosiz.Text, frm.lbScoPosiz.Text})
            Assert.Empty(CLE__APP.Messaggi)
        End Using
    End Sub

    ' At Load a panel goes to the tab its setting names (1, 2, 5-9 -> &1-&7); other values leave it where it is.
    <Fact>
    Public Sub DisponiOggetti()
        Using frm As FRMDKKONS_F = Nuova(False, {"BSDKKONS|OPZIONIUT|.|pnListini=5", "BSDKKONS|OPZIONIUT|.|pnSconti=3"})
            Assert.Same(frm.pnDati5, frm.pnListini.Parent)
            Assert.Equal("&3 - Listini", frm.pnDati5.Parent.Text)
            Assert.Same(frm.pnDati9, frm.pnSconti.Parent)
        End Using
    End Sub

    ' A tab's first visit loads its default (orders: open, to deliver within 5 days, not Q $ V Y; deadlines: unsettled,
    ' due within 15 days; articles: all); later visits don't reload; the accounts tab loads nothing.
    ' In the reduced edition only the tab's own menu is shown.
    <Fact>
    Public Sub CambioScheda()
        Using frm As FRMDKKONS_F = Nuova()
            Ordine("R", 3, 1001, "A1", 30) : Ordine("Q", 4, 1001, "A1") : Ordine("R", 5, 1001, "A1", 0, "S")
            Scadenza(1001, 3, 30) : Scadenza(1001, 4, 1, "S")
            frm.tsKonsTop.SelectedTabPageIndex = 1
            Assert.Equal("2,1", Righe(frm.grvOrd, "mo_numord"))
            frm.tsKonsTop.SelectedTabPageIndex = 4
            Assert.Equal("1,2", Righe(frm.grvScad, "sc_numpar"))
            Try
                CLN__STD.bEdizioneBis = True
                frm.tsKonsTop.SelectedTabPageIndex = 2
                Assert.Equal(2, frm.grvArti.RowCount)
                Assert.True(frm.tlbArticoli.Visible)
                Assert.False(frm.tlbConto.Visible Or frm.tlbOrdini.Visible Or frm.tlbMagaz.Visible)
            Finally
                CLN__STD.bEdizioneBis = False
            End Try
            Ordine("R", 6, 1001, "A1")
            frm.tsKonsTop.SelectedTabPageIndex = 1
            frm.tsKonsTop.SelectedTabPageIndex = 0
            Assert.Equal(2, frm.grvOrd.RowCount)
            Assert.Null(frm.dsConto)
            Assert.Equal("1/1", frm.lbOrdPosiz.Text)
        End Using
    End Sub

    ' Each panel's reload button, and "Refresh griglia" (F7) on the articles tab, reload the current query of the grid
    ' that has focus (new rows appear, history unchanged); without focus on the strip: message; empty history: nothing.
    <Fact>
    Public Sub Ricarica()
        Using frm As FRMDKKONS_F = Nuova()
            Assert.True(frm.barDockControlTop.Focus())   ' focus out of the tab strip
            frm.tlbRicaricaGriglia.PerformClick()
            Assert.Equal("Posizionarsi prima sulla griglia da aggiornare", UltimoMessaggio())
            frm.tsKonsTop.SelectedTabPageIndex = 6
            frm.cmdRicarica7.Focus()
            frm.cmdRicarica7.PerformClick()
            Assert.Null(frm.dsSco)
            Dim nuove() As Action = {Sub() Ins("anagra", "an_conto", 1003), Sub() Ins("artico", "ar_codart", "A3"), Sub() Ordine("R", 3, 1001, "A1"),
                Sub() Documento("B", 3, 1001, "A1"), Sub() Scadenza(1001, 3, 1), Sub() Listino(1001, "A2", -1, 1), Sub() Sconto(1001, "A2", -1, 1)}
            Dim bottoni() As Control = {frm.cmdRicarica1, frm.grArti, frm.cmdRicarica2, frm.cmdRicarica4, frm.cmdRicarica5, frm.cmdRicarica6, frm.cmdRicarica7}
            For i As Integer = 0 To 6
                CallByName(frm, Griglie(i) & "CaricaGriglia", CallType.Method, Filtro2(i), False)
                Dim lb As Object = CallByName(frm, "lb" & Griglie(i) & "Posiz", CallType.Get), strPos As String = CStr(lb.Text)
                nuove(i)()
                Assert.True(bottoni(i).Focus(), Griglie(i))
                If TypeOf bottoni(i) Is Button Then CType(bottoni(i), Button).PerformClick() Else frm.tlbRicaricaGriglia.PerformClick()
                Assert.Equal(3, CInt(CallByName(frm, "grv" & Griglie(i), CallType.Get).RowCount))
                Assert.Equal(strPos, CStr(lb.Text))
            Next
            Assert.Equal({"Posizionarsi prima sulla griglia da aggiornare"}, CLE__APP.Messaggi.ToArray)
        End Using
    End Sub

    ' On each of the seven grids two queries make a history: "Precedente"/"Successivo" step through it (n/m,
    ' buttons enabled only towards a neighbour), "Filtro corr." shows the current query, "§" as " e" + new line.
    <Fact>
    Public Sub StoriaFiltro()
        Using frm As FRMDKKONS_F = Nuova()
            For i As Integer = 0 To 6
                Dim g As String = Griglie(i)
                Dim lb As Object = CallByName(frm, "lb" & g & "Posiz", CallType.Get), grv As Object = CallByName(frm, "grv" & g, CallType.Get)
                Assert.False(CBool(CallByName(frm, "cmd" & g & "FiltroCorr", CallType.Get).Enabled))
                CallByName(frm, g & "CaricaGriglia", CallType.Method, Filtro1(i), False)
                CallByName(frm, g & "CaricaGriglia", CallType.Method, Filtro2(i), False)
                Dim n As String = CStr(lb.Text).Split("/"c)(1)   ' the tab's first visit may have loaded its default before
                Assert.Equal(n & "/" & n, CStr(lb.Text))
                Assert.False(CBool(CallByName(frm, "cmd" & g & "Succ", CallType.Get).Enabled))
                CallByName(frm, "cmd" & g & "Prec_Click", CallType.Method, Nothing, EventArgs.Empty)
                Assert.Equal(CInt(n) - 1 & "/" & n & " 1", CStr(lb.Text) & " " & CStr(grv.RowCount))
                Assert.True(CBool(CallByName(frm, "cmd" & g & "Succ", CallType.Get).Enabled))
                CallByName(frm, "cmd" & g & "Succ_Click", CallType.Method, Nothing, EventArgs.Empty)
                Assert.Equal(n & "/" & n & " 2", CStr(lb.Text) & " " & CStr(grv.RowCount))
                CallByName(frm, "cmd" & g & "FiltroCorr_Click", CallType.Method, Nothing, EventArgs.Empty)
                Assert.Equal(If(g = "Arti", "Magazzino: Ignora magazzino" & vbNewLine & "Test esist.: Tutto" & vbNewLine, "") &
                             Filtro2(i).Replace("§", " e" & vbNewLine), UltimoMessaggio())
            Next
        End Using
    End Sub

    ' "Esci" closes the console, which saves the forced non-modal choice (-1); "Guida" sends F1.
    <Fact>
    Public Sub GuidaEsci()
        Dim frm As FRMDKKONS_F = Nuova(False)
        frm.tlbGuida.PerformClick()
        frm.tlbEsci.PerformClick()
        Application.DoEvents()
        Assert.True(frm.IsDisposed)
        Assert.Equal("-1", frm.oMenu.GetSettingBus("BSDKKONS", "RECENT", ".", "ChildNoModal", "0", " ", "0"))
        Assert.Empty(CLE__APP.Messaggi)
    End Sub

    ' "Seleziona" of the accounts: the zoom's choice fills the grid; a cancelled zoom leaves it.
    <Fact>
    Public Sub SelezioneConti()
        Using frm As FRMDKKONS_F = Nuova()
            NTSZOOM.strTestAnswer = "anagra.an_conto IN (1001, 1002)"
            frm.cmdContoSelez_Click(Nothing, EventArgs.Empty)
            Assert.Equal("Rossi,Bianchi", Righe(frm.grvConto, "an_descr1"))
            NTSZOOM.strTestAnswer = ""
            frm.cmdContoSelez_Click(Nothing, EventArgs.Empty)
            Assert.Equal({"2", "1/1"}, {frm.grvConto.RowCount.ToString, frm.lbContoPosiz.Text})
        End Using
    End Sub

    ' The account master opened on the focused account (APRI;type;account), a new account, its destinations zoom.
    <Fact>
    Public Sub Anagrafica()
        Using frm As FRMDKKONS_F = Nuova()
            frm.ContoCaricaGriglia("an_conto > 0", False)
            frm.grvConto.FocusedRowHandle = Riga(frm.grvConto, "an_conto = 1002")
            frm.tlbContoApriAnagra.PerformClick()
            Chiesto(frm, "BS--CLIE/CLS--CLIE", "APRI;F;000001002")
            Assert.Equal({"Anagrafica clienti/fornitori", "False", "False"}, {Ultima(frm).strTitle, Ultima(frm).bFlag1.ToString, Ultima(frm).bFlag2.ToString})
            frm.tlbContoNuovaAnagra.PerformClick()
            Chiesto(frm, "BS--CLIE/CLS--CLIE", "")
            Ins("destdiv", "de_conto, de_coddest, de_descr", 1002, 1, "Magazzino Nord")
            Ins("destdiv", "de_conto, de_coddest, de_descr", 1001, 1, "Altro")
            Assert.Equal("ZOOMDESTDIV:Magazzino Nord", Zoom(Sub() frm.tlbContoVisDestdiv.PerformClick(), "de_descr"))
            Assert.Equal(2, Richieste(frm).Count)
        End Using
    End Sub

    ' Summary and statistics of the focused account in the current accounting year.
    <Fact>
    Public Sub SintesiStatistiche()
        Using frm As FRMDKKONS_F = Nuova()
            Ins("tabanaz", "tb_escomp", A)
            frm.ContoCaricaGriglia("an_conto = 1001", False)
            frm.tlbContoDcst.PerformClick()
            Dim r As NTSRichiestaProgramma = Ultima(frm)
            Assert.Equal({"SytaVan", "FRMCGDCST", "BNCGDCST", "BNCGPART"}, {r.strProg, r.strClass, r.strDll, r.oPar.strNomProg})
            Dim p As CLE__DCST = CType(r.oPar.ctlPar1, CLE__DCST)
            Assert.Equal({1001, A}, {p.lConto, p.nEscomp})
            Assert.True(p.bControllaFido And p.bControllaInsoluti And Not p.bStatPagamenti)
        End Using
    End Sub

    ' The global situation of the focused account fills warehouse (last 90 days), deadlines
    ' (unsettled), price lists and discounts (in force) and orders (open, not Q) and ends on the orders tab.
    <Fact>
    Public Sub SituazioneGlobale()
        Using frm As FRMDKKONS_F = Nuova()
            Documento("B", 3, 1001, "A1", -100) : Scadenza(1001, 3, 1, "S") : Listino(1001, "A2", 1, 5) : Sconto(1001, "A2", -9, -1)
            Ordine("Q", 3, 1001, "A1") : Ordine("R", 4, 1001, "A1", 0, "S")
            frm.ContoCaricaGriglia("an_conto = 1001", False)
            frm.tlbContoGlobale.PerformClick()
            Assert.Equal("1001", Righe(frm.grvMag, "tm_conto"))
            Assert.Equal("1", Righe(frm.grvScad, "sc_numpar"))
            Assert.Equal("A1", Righe(frm.grvList, "lc_codart"))
            Assert.Equal("A1", Righe(frm.grvSco, "so_codart"))
            Assert.Equal("1", Righe(frm.grvOrd, "mo_numord"))
            Assert.Same(frm.NtsTabPage2, frm.tsKonsTop.SelectedTabPage)
        End Using
    End Sub

    ' The account's orders of the last 90 days (not Q $ V Y), evaded or not.
    <Fact>
    Public Sub OrdiniRecenti()
        Using frm As FRMDKKONS_F = Nuova()
            Ordine("R", 3, 1001, "A1", 0, "S", -10) : Ordine("R", 4, 1001, "A1", 0, "C", -100) : Ordine("V", 5, 1001, "A1")
            frm.ContoCaricaGriglia("an_conto = 1001", False)
            frm.tlbContoOrdRecent.PerformClick()
            Assert.Equal("1,3", Righe(frm.grvOrd, "mo_numord"))
        End Using
    End Sub

    ' Account menu without a focused account: each item says so (destinations: silently) and nothing is loaded or opened.
    <Fact>
    Public Sub MenuConto_SenzaRiga()
        Using frm As FRMDKKONS_F = Nuova()
            For Each t As DevExpress.XtraBars.BarItem In {frm.tlbContoApriAnagra, frm.tlbContoDcst, frm.tlbContoGlobale, frm.tlbContoOrdDaEva,
                    frm.tlbContoOrdRecent, frm.tlbContoScadenze, frm.tlbContoVendAcqRecent, frm.tlbContoListini, frm.tlbContoSconti}
                CLE__APP.Messaggi.Clear()
                t.PerformClick()
                Assert.Equal({R_CONTO}, CLE__APP.Messaggi.ToArray)
            Next
            CLE__APP.Messaggi.Clear()
            frm.tlbContoVisDestdiv.PerformClick()
            Assert.Empty(CLE__APP.Messaggi)
            Assert.Empty(Richieste(frm))
            Assert.True(frm.dsOrd Is Nothing And frm.dsMag Is Nothing And frm.dsScad Is Nothing)
        End Using
    End Sub

    ' "Localizza" of accounts (every loaded account) and of orders (each account/destination once), modal; rows are
    ' (selected, order, type, account, destination).
    <Fact>
    Public Sub Localizza()
        Using frm As FRMDKKONS_F = Nuova()
            Ordine("R", 3, 1001, "A1") : Ordine("R", 4, 1001, "A1", nDest:=7)
            frm.ContoCaricaGriglia("an_conto > 0", False)
            frm.tlbContoLocalizza.PerformClick()
            frm.OrdCaricaGriglia("td_tipork = 'R'", False)
            frm.tlbOrdLocalizza.PerformClick()
            For Each r As NTSRichiestaProgramma In Richieste(frm)
                Assert.Equal({"FRM__LOCA", "BN__LOCA", "True", "True"}, {r.strClass, r.strDll, r.bFlag1.ToString, r.bFlag2.ToString})
                Assert.Equal("ANAGRAFICHE", r.dtPar1.TableName)
            Next
            Assert.Equal({"S1A10010,S2A10020", "S1A10010,S2A10017"}, Richieste(frm).Select(Function(r) String.Join(",", r.dtPar1.Rows.Cast(Of DataRow).Select(
                Function(d) String.Concat(d.ItemArray)))))
        End Using
    End Sub

    ' "Seleziona" of the articles with the panel's options: warehouses ignored (one row an article), all warehouses,
    ' only some (list checked), stock test; the history keeps the options in front of the zoom's filter.
    <Fact>
    Public Sub SelezioneArticoli()
        Using frm As FRMDKKONS_F = Nuova()
            Const Z As String = "artico.ar_codart IN ('A1', 'A2')"
            NTSZOOM.strTestAnswer = Z
            frm.cmdArtiSelez_Click(Nothing, EventArgs.Empty)
            Assert.Equal("A1,A2", Righe(frm.grvArti, "ar_codart"))
            frm.opMagazIgnora.Checked = False : frm.opMagazTutti.Checked = True
            frm.cmdArtiSelez_Click(Nothing, EventArgs.Empty)
            Assert.Equal("A1,A1,A2,A2|1,2,1,2", Righe(frm.grvArti, "ar_codart") & "|" & Righe(frm.grvArti, "xx_magaz"))
            frm.opMagazTutti.Checked = False : frm.opMagazSolo.Checked = True
            frm.cmdArtiSelez_Click(Nothing, EventArgs.Empty)
            Assert.Equal("Attenzione: con selezionato 'Solo alcuni magazzini' è necessario indicare i codici dei magazzini, separati da ','", UltimoMessaggio())
            frm.edMagazSolo.Text = "1, "
            frm.cbTestEsist.SelectedValue = "2"
            frm.cmdArtiSelez_Click(Nothing, EventArgs.Empty)
            Assert.Equal("A1", Righe(frm.grvArti, "ar_codart"))
            frm.cmdArtiFiltroCorr_Click(Nothing, EventArgs.Empty)
            Assert.Equal("Solo i magazzini: 1" & vbNewLine & "Test esist.: esistenza minore di scorta minima" & vbNewLine & Z, UltimoMessaggio())
            Assert.Equal("4/4", frm.lbArtiPosiz.Text)   ' the tab's first visit loaded its default before
        End Using
    End Sub

    ' "Ricarica griglia" of the articles runs the current query again with the options now set, as a new query;
    ' before any search it refuses.
    <Fact>
    Public Sub AggiornaArticoli()
        Using frm As FRMDKKONS_F = Nuova()
            frm.cmdArticoAggiorna_Click(Nothing, EventArgs.Empty)
            Assert.Equal("Ancora non è stata fatta nessuna ricerca di articoli. Operazione annullata", UltimoMessaggio())
            frm.ArtiCaricaGriglia("ar_codart > ''", False)
            frm.cbTestEsist.SelectedValue = "1"
            Ins("tabcaum", "tb_codcaum, tb_segno", 2, -1)
            Ins("movmag", "mm_tipork, mm_anno, mm_serie, mm_numdoc, mm_riga, mm_codart, mm_quant, mm_causale", "M", A, "A", 2, 2, "A2", 10, 2)
            frm.cmdArticoAggiorna_Click(Nothing, EventArgs.Empty)
            Assert.Equal("A2", Righe(frm.grvArti, "ar_codart"))
            frm.cmdArtiFiltroCorr_Click(Nothing, EventArgs.Empty)
            Assert.Equal("Magazzino: Ignora magazzino" & vbNewLine & "Test esist.: esistenza minori di 0" & vbNewLine & "ar_codart > ''", UltimoMessaggio())
            Assert.Equal("3/3", frm.lbArtiPosiz.Text)
        End Using
    End Sub

    ' The article master opened on the focused article (APRI;code) by kind of article; a new article.
    <Fact>
    Public Sub AnagraficaArticoli()
        Using frm As FRMDKKONS_F = Nuova()
            frm.tlbArtiApriArtico.PerformClick()
            Assert.Equal("Posizionarsi prima su una riga della griglia articoli", UltimoMessaggio())
            Db("UPDATE artico SET ar_gesvar = 'S', ar_codtagl = CASE ar_codart WHEN 'A2' THEN 3 ELSE 0 END WHERE codditt = @p0", DITTA)
            Ins("artico", "ar_codart", "A3")
            frm.ArtiCaricaGriglia("", False)
            For Each c As String() In {New String() {"A1", "BSMGARTV/CLSMGARTV"}, New String() {"A2", "BSTCARTV/CLSTCARTV"}, New String() {"A3", "BSMGARTI/CLSMGARTI"}}
                frm.grvArti.FocusedRowHandle = Riga(frm.grvArti, "ar_codart = '" & c(0) & "'")
                frm.tlbArtiApriArtico.PerformClick()
                Chiesto(frm, c(1), "APRI;" & c(0))
                Assert.Equal("Anagrafica articoli", Ultima(frm).strTitle)
            Next
            frm.tlbArtiNuovoArtico.PerformClick()
            Chiesto(frm, "BSMGARTI/CLSMGARTI", "")
        End Using
    End Sub

    ' The focused article's open orders (O H) and commitments (R # Y X), recent loads and sales
    ' (GGMagazRecenti days), price lists and discounts in force.
    <Fact>
    Public Sub ListeArticolo()
        Using frm As FRMDKKONS_F = Nuova()
            Ordine("H", 3, 0, "A1") : Ordine("Y", 4, 0, "A1") : Ordine("O", 5, 1002, "A1", 0, "S")
            Documento("T", 3, 0, "A1") : Documento("B", 4, 1001, "A1", -100) : Documento("U", 5, 0, "A1", -5)
            Listino(1002, "A1", 1, 9) : Sconto(1002, "A1", -20, -10) : Sconto(1002, "A1", 0, 0)
            frm.oMenu.SaveSettingBus("BSDKKONS", "OPZIONI", ".", "GGMagazRecenti", "30", " ", "NS.", "...", "...")
            frm.ArtiCaricaGriglia("ar_codart = 'A1'", False)
            frm.tlbArtiVisOrdDaEva.PerformClick()
            Assert.Equal("H|3", Righe(frm.grvOrd, "mo_tipork") & "|" & Righe(frm.grvOrd, "mo_numord"))
            frm.tlbArtiVisImpDaEva.PerformClick()
            Assert.Equal("R,Y|1,4", Righe(frm.grvOrd, "mo_tipork") & "|" & Righe(frm.grvOrd, "mo_numord"))
            frm.tlbArtAcqRecent.PerformClick()
            Assert.Equal("T", Righe(frm.grvMag, "tm_tipork"))
            frm.tlbArtVendRecent.PerformClick()
            Assert.Equal("U,B", Righe(frm.grvMag, "tm_tipork"))
            frm.tlbArtListini.PerformClick()
            Assert.Equal("1001", Righe(frm.grvList, "lc_conto"))
            frm.tlbArtSconti.PerformClick()
            Assert.Equal("1001,1002", Righe(frm.grvSco, "so_conto"))
            Assert.Same(frm.NtsTabPage7, frm.tsKonsTop.SelectedTabPage)
        End Using
    End Sub

    ' No toggle in this console (rows ticked in the data): dragging articles checks quantity, supplier,
    ' warehouse, then starts the drag of the rows for the order program.
    <Fact>
    Public Sub TrascinaArticoli()
        Using frm As FRMDKKONS_F = Nuova()
            frm.ArtiCaricaGriglia("ar_codart = 'A1'", False)
            Dim dr As DataRow = frm.dsArti.Tables("ARTICO").Rows(0)
            dr("xx_asel") = "S"
            For Each c As String() In {New String() {"xx_aqtaord", "2", "quantità da ordinare uguale a 0"}, New String() {"xx_aforn", "1002", "senza cliente/fornitore"},
                                       New String() {"xx_magaz", "1", "magazzino uguale a 0"}}
                frm.grArti_MouseMove(frm.grArti, Sx)
                Assert.Contains(c(2), UltimoMessaggio())
                dr(c(0)) = c(1)
            Next
            CLE__APP.Messaggi.Clear()
            frm.grArti_MouseMove(frm.grArti, Sx)
            Assert.Empty(CLE__APP.Messaggi)
            Assert.Equal("BNDKKONS:Articoli|A1;0;1002;" & Oggi.ToShortDateString & ";1;" & 2D.ToString(frm.oApp.FormatQta), frm.grOrd.NTSDatiTrascinati)
        End Using
    End Sub

    ' "Seleziona" of the orders: FRMDKSEOR's default (open rows) fills the grid; cancelled: grid unchanged.
    <Fact>
    Public Sub SelezioneOrdini()
        Using frm As FRMDKKONS_F = Nuova()
            Ordine("R", 3, 1001, "A1", 0, "S")
            Seleziona(Sub() frm.cmdOrdSelez_Click(Nothing, EventArgs.Empty))
            Assert.Equal("2,1", Righe(frm.grvOrd, "mo_numord"))
            Seleziona(Sub() frm.cmdOrdSelez_Click(Nothing, EventArgs.Empty), bAnnulla:=True)
            Assert.Equal({"2", "2/2"}, {frm.grvOrd.RowCount.ToString, frm.lbOrdPosiz.Text})
        End Using
    End Sub

    ' The focused order opened (APRI;type, Y as H;year;series;number;), a new order, its document flow
    ' (not for H), the warehouse rows that fulfilled it.
    <Fact>
    Public Sub AzioniOrdine()
        Using frm As FRMDKKONS_F = Nuova()
            Ordine("Y", 123, 0, "A1")
            Ins("movmag", "mm_tipork, mm_anno, mm_serie, mm_numdoc, mm_riga, mm_ortipo, mm_oranno, mm_orserie, mm_ornum, mm_orriga", "B", A, "A", 1, 2, "R", A, "A", 1, 1)
            frm.OrdCaricaGriglia("mo_flevas='C'", False)
            frm.grvOrd.FocusedRowHandle = Riga(frm.grvOrd, "mo_numord = 123")
            frm.tlbOrdApriDoc.PerformClick()
            Chiesto(frm, "BSORGSOR/CLSORGSOR", "APRI;H;" & A & ";A;000000123;")
            frm.tlbOrdNuovoDoc.PerformClick()
            Chiesto(frm, "BSORGSOR/CLSORGSOR", "")
            frm.tlbOrdProdVisFlusso.PerformClick()
            Assert.Equal("Funzione non disponibile per questo tipo di documento", UltimoMessaggio())
            frm.grvOrd.FocusedRowHandle = Riga(frm.grvOrd, "mo_numord = 1")
            frm.tlbOrdProdVisFlusso.PerformClick()
            Chiesto(frm, "BS__FLDO/CLS__FLDO", "APRI;R;" & A & ";A;000000001;000001001;" & Oggi.ToString("dd/MM/yyyy") & ";000000000;0000;0000; ;000000000;0000;1")
            frm.tlbOrdProdDettEvasione.PerformClick()
            Assert.Equal("2", Righe(frm.grvMag, "mm_riga"))
            Assert.Equal(3, Richieste(frm).Count)
        End Using
    End Sub

    ' The drag toggle unlocks only the tick column of the orders grid; dragging ticked rows checks their type and
    ' account, then drags them, and refuses a fulfilled row; off again, the ticks are cleared and the grid locked.
    <Fact>
    Public Sub TrascinaOrdini()
        Using frm As FRMDKKONS_F = Nuova()
            Ordine("R", 3, 1002, "A1") : Ordine("Q", 4, 1001, "A1")
            frm.OrdCaricaGriglia("td_tipork|='R'|='Q'", False)
            frm.tlbOrdAbilitadragDrop.PerformClick()
            Assert.True(frm.xx_osel.Visible And frm.grvOrd.Enabled)
            Assert.False(frm.grvOrd.EditCell(0, "mo_quant", 1))
            Assert.True(frm.grvOrd.EditCell(0, "xx_osel", "S"))
            frm.grOrd_MouseMove(frm.grOrd, Sx)
            Assert.StartsWith("ATTENZIONE: Con questa funzione è possibile evasere solo", UltimoMessaggio())
            frm.grvOrd.EditCell(0, "xx_osel", "N") : frm.grvOrd.EditCell(1, "xx_osel", "S") : frm.grvOrd.EditCell(2, "xx_osel", "S")
            frm.grOrd_MouseMove(frm.grOrd, Sx)
            Assert.Contains("cliente/fornitore diverso", UltimoMessaggio())
            CLE__APP.Messaggi.Clear()
            frm.grvOrd.EditCell(2, "xx_osel", "N")
            frm.grOrd_MouseMove(frm.grOrd, Sx)
            Assert.Empty(CLE__APP.Messaggi)
            Assert.Equal("BNDKKONS:Ordini|R;1001;" & A & ";A;1;1;" & 10D.ToString(frm.oApp.FormatQta), frm.grOrd.NTSDatiTrascinati)
            Db("UPDATE movord SET mo_flevas = 'S' WHERE codditt = @p0 AND mo_numord = 1", DITTA)
            frm.OrdCaricaGriglia("td_tipork|='R'|='Q'", False)
            frm.grvOrd.EditCell(1, "xx_osel", "S")
            frm.grOrd_MouseMove(frm.grOrd, Sx)
            Assert.Contains("già evase", UltimoMessaggio())
            frm.tlbOrdAbilitadragDrop.PerformClick()
            Assert.False(frm.xx_osel.Visible Or frm.grvOrd.Enabled)
            Assert.Empty(frm.dsOrd.Tables("MOVORD").Select("xx_osel = 'S'"))
        End Using
    End Sub

    ' "Seleziona" of the warehouse: FRMDKSEDO's default (this year's documents) fills the grid.
    <Fact>
    Public Sub SelezioneDocumenti()
        Using frm As FRMDKKONS_F = Nuova()
            Documento("B", 3, 1001, "A1", -400)
            Seleziona(Sub() frm.cmdMagSelez_Click(Nothing, EventArgs.Empty))
            Assert.Equal("1,2", Righe(frm.grvMag, "tm_numdoc"))
        End Using
    End Sub

    ' The focused document opened (APRI;type, T as U;year;series;number;), a new document, a deferred
    ' invoice, its document flow; no row: message.
    <Fact>
    Public Sub AzioniDocumento()
        Using frm As FRMDKKONS_F = Nuova()
            frm.tlbMagApriDoc.PerformClick()
            Assert.Equal("Posizionarsi prima su una riga della griglia magazzino", UltimoMessaggio())
            Documento("T", 7, 1002, "A1")
            frm.MagCaricaGriglia("tm_numdoc = 7", False)
            frm.tlbMagApriDoc.PerformClick()
            Chiesto(frm, "BSVEBOLL/CLSVEBOLL", "APRI;U;" & A & ";A;000000007;")
            frm.tlbMagNuovoDoc.PerformClick()
            Chiesto(frm, "BSVEBOLL/CLSVEBOLL", "")
            frm.tlbMagNuovaFattDiff.PerformClick()
            Chiesto(frm, "BSVEFDIN/CLSVEFDIN", "")
            frm.tlbMagVisFlusso.PerformClick()
            Chiesto(frm, "BS__FLDO/CLS__FLDO", "APRI;T;" & A & ";A;000000007;000001002;" & Oggi.ToString("dd/MM/yyyy") & ";000000000;0000;0000; ;000000000;0000;1")
        End Using
    End Sub

    ' With "Abilita modifica righe documento" price and discounts of a row can be edited and are saved; a price in a
    ' VAT-inclusive document is refused and restored; production unloads refuse; off, the grid is locked.
    <Fact>
    Public Sub ModificaRighe()
        Using frm As FRMDKKONS_F = Nuova()
            Documento("B", 3, 1001, "A1") : Documento("U", 4, 0, "A1")
            Db("UPDATE testmag SET tm_scorpo = 'S' WHERE codditt = @p0 AND tm_numdoc = 3", DITTA)
            frm.MagCaricaGriglia("tm_tipork|='B'|='U'", False)
            frm.tlbMagAbilitaModificheDoc.PerformClick()
            Assert.False(frm.grvMag.EditCell(0, "mm_quant", 9))
            Assert.True(frm.grvMag.EditCell(0, "mm_prezzo", 12))
            frm.grvMag.FocusedRowHandle = Riga(frm.grvMag, "tm_numdoc = 3")
            frm.grvMag.EditCell(frm.grvMag.FocusedRowHandle, "mm_prezzo", 12)
            Assert.Equal("Nei documenti IVA compresa e/o in valuta diversa da 0 il prezzo non può essere modificato", UltimoMessaggio())
            frm.grvMag.FocusedRowHandle = Riga(frm.grvMag, "tm_numdoc = 4")
            frm.grvMag.EditCell(frm.grvMag.FocusedRowHandle, "mm_scont1", 5)
            Assert.StartsWith("Non è possibile modificare dati in documenti di tipo 'Scarico a produzione'", UltimoMessaggio())
            frm.MagCaricaGriglia("tm_tipork|='B'|='U'", True)
            Assert.Equal({12D, 10D, 10D}, Enumerable.Range(0, 3).Select(Function(i) CDec(frm.grvMag.GetDataRow(i)("mm_prezzo"))))
            frm.tlbMagAbilitaModificheDoc.PerformClick()
            Assert.False(frm.grvMag.Enabled)
        End Using
    End Sub

    ' "Seleziona" of the deadlines (FRMDKSESC's default: unsettled); the RB box reloads the current query
    ' adding the bank receipts issued and not yet due, with the warning the dialog's filter text gives.
    <Fact>
    Public Sub Scadenze()
        Using frm As FRMDKKONS_F = Nuova()
            Scadenza(1001, 3, 1, "S") : Scadenza(1001, 4, 20, "S", 2)
            Seleziona(Sub() frm.cmdScadSelez_Click(Nothing, EventArgs.Empty))
            Assert.Equal("1,2", Righe(frm.grvScad, "sc_numpar"))
            Assert.Empty(CLE__APP.Messaggi)
            frm.ckRbEmesseNoScad.Checked = True
            Assert.Equal("1,2,4", Righe(frm.grvScad, "sc_numpar"))
            Assert.StartsWith("ATTENZIONE: visualizzando ANCHE le RB emesse non scadute", UltimoMessaggio())
            frm.ckRbEmesseNoScad.Checked = False
            Assert.Equal(2, frm.grvScad.RowCount)
        End Using
    End Sub

    ' The journal entry of the focused deadline and of its payment (refused when there is none), a new entry,
    ' the deadline's document flow.
    <Fact>
    Public Sub PrimaNotaFlusso()
        Using frm As FRMDKKONS_F = Nuova()
            Db("UPDATE scaden SET sc_numreg = 42, sc_datreg = @p1 WHERE codditt = @p0 AND sc_numpar = 1", DITTA, New Date(2024, 3, 5))
            frm.ScadCaricaGriglia("sc_flsaldato='N'", False, False)
            frm.tlbScadApriCG.PerformClick()
            Chiesto(frm, "BSCGPRIN/CLSCGPRIN", "APRI;" & New Date(2024, 3, 5).ToShortDateString & ";000042")
            frm.tlbScadApriCGpag.PerformClick()
            Assert.Equal("La scadenza non è sadata", UltimoMessaggio())
            frm.tlbScadVisFlusso.PerformClick()
            Chiesto(frm, "BS__FLDO/CLS__FLDO", "APRI; ;0000; ;999999999;000001001;          ;000000000;0000;" & A & ";A;000000001;0002;6")
            frm.grvScad.FocusedRowHandle = Riga(frm.grvScad, "sc_numpar = 2")
            frm.tlbScadApriCG.PerformClick()
            Assert.Equal("La scadenza non è stata generata da prima nota", UltimoMessaggio())
            frm.tlbScadApriNuovaCG.PerformClick()
            Chiesto(frm, "BSCGPRIN/CLSCGPRIN", "")
            Assert.Equal(3, Richieste(frm).Count)
        End Using
    End Sub

    ' "Seleziona" of price lists and of discounts (FRMDKSELI's defaults: in force today).
    <Fact>
    Public Sub ListiniSconti()
        Using frm As FRMDKKONS_F = Nuova()
            Listino(1001, "A2", -9, -1) : Sconto(1002, "A1", 1, 9)
            Seleziona(Sub() frm.cmdListSelez_Click(Nothing, EventArgs.Empty))
            Assert.Equal("A1,A2", Righe(frm.grvList, "lc_codart"))
            Assert.Equal("1001,1002", Righe(frm.grvList, "lc_conto"))
            Seleziona(Sub() frm.cmdScoSelez_Click(Nothing, EventArgs.Empty))
            Assert.Equal("1001,1002", Righe(frm.grvSco, "so_conto"))
            Assert.Same(frm.NtsTabPage7, frm.tsKonsTop.SelectedTabPage)
        End Using
    End Sub

End Class
