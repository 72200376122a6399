Imports System.Windows.Forms
Imports System.Drawing

' Jobs of the console FRMDKKONS, through the form as the start makes it.
Public Class ConsoleTests

    ' The console opens from the start with its entity, on an empty company and on one with rows: every tab of
    ' both strips is visited (default loads) without a message; with rows the default lists are filled.
    <Fact>
    Public Sub Apertura()
        For Each bRighe As Boolean In {False, True}
            Pulisci()
            If bRighe Then
                Conto(1001) : Ordine("R", 1, 1, 1001) : Articolo("ART1", 2001)
                Scadenza(1001, 1, 3)
            End If
            Using frm As FRMDKKONS = Console()
                Assert.True(frm.Visible)
                Assert.Equal(DITTA, frm.DittaCorrente)
                Assert.Equal("0/0", frm.lbContoPosiz.Text)
                Assert.Contains("tm_flevas,", frm.oCleKons.strCampiSelectMag)
                For Each ts As NTSTabControl In {frm.tsKonsTop, frm.tsKonsBottom}
                    For i As Integer = ts.TabCount - 1 To 0 Step -1
                        ts.SelectedTabPageIndex = i
                    Next
                Next
                Assert.Empty(CLE__APP.Messaggi)
                Assert.Equal(If(bRighe, 1, 0), frm.grvOrd.RowCount)
                Assert.Equal(If(bRighe, 1, 0), frm.grvArti.RowCount)
                Assert.Equal(If(bRighe, 1, 0), frm.grvScad.RowCount)
            End Using
        Next
    End Sub

    ' SITUAZ:<account> on the command line opens the console on the account's global situation.
    <Fact>
    Public Sub SituazioneGlobale()
        Pulisci()
        Conto(1001) : Conto(1002)
        Ordine("R", 1, 1, 1001) : Ordine("R", 2, 1, 1002)
        Scadenza(1001, 1, 3)
        Using frm As FRMDKKONS = Console("SITUAZ:1001")
            Assert.Equal(1, frm.grvConto.RowCount)
            Assert.Equal("an_conto = 1001", frm.arConto(0))
            Assert.Equal(1, frm.grvOrd.RowCount)
            Assert.Equal(1001, CInt(frm.grvOrd.GetDataRow(0)("td_conto")))
            Assert.Equal(1, frm.grvScad.RowCount)
            Assert.Same(frm.tsKonsTop.SelectedTabPage, frm.pnOrdini.Parent.Parent)
            Assert.Empty(CLE__APP.Messaggi)
        End Using
    End Sub

    ' Branches of the job above: another parameter is ignored; an account that is not there leaves no row for the situation.
    <Fact>
    Public Sub ParametriNonValidi()
        Pulisci()
        Conto(1001)
        Using frm As FRMDKKONS = Console("ALTRO:1001")
            Assert.Equal(0, frm.grvConto.RowCount)
            Assert.Empty(CLE__APP.Messaggi)
        End Using
        Using frm As FRMDKKONS = Console("SITUAZ:9999")
            Assert.Equal(0, frm.grvConto.RowCount)
            Assert.Equal({R_CONTO}, CLE__APP.Messaggi)
        End Using
    End Sub

    ' The panels go to the tabs the settings name; an unknown value leaves the panel where it is; a tab left
    ' without its panel is told when shown.
    <Fact>
    Public Sub PannelliDaImpostazioni()
        Pulisci()
        Using frm As FRMDKKONS = Console(strImpostazioni:={POS & "pnConto=7", POS & "pnScadenze=1", POS & "pnArticoli=Z", POS & "pnMagaz=C"})
            Assert.Same(frm.pnDati7, frm.pnConto.Parent)
            Assert.Equal("&7 - " & frm.pnConto.Text, frm.pnDati7.Parent.Text)
            Assert.Same(frm.pnDati1, frm.pnScadenze.Parent)
            Assert.Equal("&1 - " & frm.pnScadenze.Text, frm.pnDati1.Parent.Text)
            Assert.Same(frm.pnDati5, frm.pnArticoli.Parent)
            Assert.Same(frm.pnDatiC, frm.pnMagaz.Parent)
            Assert.Empty(CLE__APP.Messaggi)
            frm.tsKonsBottom.SelectedTabPageIndex = 1
            frm.tsKonsBottom.SelectedTabPageIndex = 0
            frm.splitterMain_SplitterMoved(frm.splitterMain, New SplitterEventArgs(0, 0, 0, 0))
            Assert.Equal({"Il pannello non è stato configurato per contenere informzioni"}, CLE__APP.Messaggi)
        End Using
    End Sub

    ' The first visit of a tab loads its default list (open orders delivered by today + nDays); later visits don't.
    <Fact>
    Public Sub CambioScheda()
        Pulisci()
        Conto(1001)
        Ordine("R", 1, 1, 1001)
        Ordine("Q", 2, 1, 1001)
        Ordine("R", 3, 1, 1001)
        Db("UPDATE movord SET mo_datcons = CURRENT_DATE + 30 WHERE codditt = @p0 AND mo_numord = 3", DITTA)
        Using frm As FRMDKKONS = Console()
            Assert.Equal(0, frm.grvOrd.RowCount)
            frm.tsKonsTop.SelectedTabPage = CType(frm.pnOrdini.Parent.Parent, NTSTabPage)
            Assert.Equal(1, frm.grvOrd.RowCount)
            Assert.Equal(1, CInt(frm.grvOrd.GetDataRow(0)("mo_numord")))
            Assert.Equal("1/1", frm.lbOrdPosiz.Text)
            Ordine("R", 4, 1, 1001)
            frm.tsKonsTop.SelectedTabPageIndex = 0
            frm.tsKonsTop.SelectedTabPage = CType(frm.pnOrdini.Parent.Parent, NTSTabPage)
            Assert.Equal(1, frm.grvOrd.RowCount)
            Assert.Equal("1/1", frm.lbOrdPosiz.Text)
            Assert.Empty(CLE__APP.Messaggi)
        End Using
    End Sub

    ' Resizing the console gives each of the 4 dashboard and 4 chart panels a quarter of its parent.
    <Fact>
    Public Sub Ridimensiona()
        Pulisci()
        Using frm As FRMDKKONS = Console()
            frm.Size = New Size(frm.Width + 200, frm.Height + 120)
            Application.DoEvents()
            For Each pn As Control In {frm.pnCruscottiDxDw, frm.pnGraficiBottomDx}
                Dim w As Integer = pn.Parent.Width \ 2, h As Integer = pn.Parent.Height \ 2
                Assert.True(w > 0 AndAlso h > 0)
                Assert.Equal(New Size(w, h), pn.Size)
                Assert.Equal(New Point(w, h), pn.Location)
            Next
            Assert.Equal(New Point(0, 0), frm.pnCruscottiSxUp.Location)
        End Using
    End Sub

    ' "Refresh griglia" reloads the current query of the grid that has the focus, history unchanged.
    <Fact>
    Public Sub RicaricaGriglia()
        Pulisci()
        Conto(1001)
        Using frm As FRMDKKONS = Console()
            SelezionaConti(frm, "an_tipo = 'C'")
            Assert.Equal(1, frm.grvConto.RowCount)
            Conto(1002)
            frm.grConto.Focus()
            frm.tlbRicaricaGriglia.PerformClick()
            Assert.Equal(2, frm.grvConto.RowCount)
            Assert.Equal("1/1", frm.lbContoPosiz.Text)
            Assert.Empty(CLE__APP.Messaggi)
        End Using
    End Sub

    ' Branches of the job above: an empty history reloads nothing; without a grid's strip focused the console asks for one.
    <Fact>
    Public Sub NessunaGrigliaOStoria()
        Pulisci()
        Conto(1001)
        Using frm As FRMDKKONS = Console()
            frm.grConto.Focus()
            frm.tlbRicaricaGriglia.PerformClick()
            Assert.Equal(0, frm.grvConto.RowCount)
            Assert.Empty(CLE__APP.Messaggi)
            SelezionaConti(frm, "an_tipo = 'C'")
            frm.splitterMain.Focus()
            Assert.False(frm.tsKonsTop.ContainsFocus OrElse frm.tsKonsBottom.ContainsFocus)
            frm.tlbRicaricaGriglia.PerformClick()
            Assert.Equal({"Posizionarsi prima sulla griglia da aggiornare"}, CLE__APP.Messaggi)
        End Using
    End Sub

    ' Prec/Succ step through the grid's earlier queries without changing the history.
    <Fact>
    Public Sub PrecSucc()
        Pulisci()
        Conto(1001) : Conto(1002)
        Using frm As FRMDKKONS = Console()
            SelezionaConti(frm, "an_conto = 1001")
            SelezionaConti(frm, "an_conto = 1002")
            Assert.Equal("2/2", frm.lbContoPosiz.Text)
            Assert.True(frm.cmdContoPrec.Enabled)
            Assert.False(frm.cmdContoSucc.Enabled)
            frm.cmdContoPrec.PerformClick()
            Assert.Equal(1001, CInt(frm.grvConto.GetDataRow(0)("an_conto")))
            Assert.Equal("1/2", frm.lbContoPosiz.Text)
            Assert.False(frm.cmdContoPrec.Enabled)
            Assert.True(frm.cmdContoSucc.Enabled)
            frm.cmdContoSucc.PerformClick()
            Assert.Equal(1002, CInt(frm.grvConto.GetDataRow(0)("an_conto")))
            Assert.Equal("2/2", frm.lbContoPosiz.Text)
            Assert.Equal(2, frm.arConto.Count)
        End Using
    End Sub

    ' Branches of the job above: an empty history (buttons off), a query without rows is not kept, the ends of the history hold,
    ' a new query after stepping back drops the later ones, at most 20 queries are kept.
    <Fact>
    Public Sub LimitiStoria()
        Pulisci()
        For n As Integer = 1 To 22
            Conto(n)
        Next
        Using frm As FRMDKKONS = Console()
            Assert.False(frm.cmdContoPrec.Enabled OrElse frm.cmdContoSucc.Enabled OrElse frm.cmdContoFiltroCorr.Enabled)
            SelezionaConti(frm, "an_conto = 9999")
            Assert.Equal("0/0", frm.lbContoPosiz.Text)
            SelezionaConti(frm, "an_conto = 1")
            SelezionaConti(frm, "an_conto = 2")
            frm.cmdContoPrec_Click(Nothing, EventArgs.Empty)
            frm.cmdContoPrec_Click(Nothing, EventArgs.Empty)
            Assert.Equal("1/2", frm.lbContoPosiz.Text)
            Assert.Equal(1, CInt(frm.grvConto.GetDataRow(0)("an_conto")))
            SelezionaConti(frm, "an_conto = 3")
            Assert.Equal("2/2", frm.lbContoPosiz.Text)
            Assert.Equal({"an_conto = 1", "an_conto = 3"}, frm.arConto.Cast(Of String).ToArray)
            frm.cmdContoSucc_Click(Nothing, EventArgs.Empty)
            Assert.Equal("2/2", frm.lbContoPosiz.Text)
            For n As Integer = 4 To 22
                SelezionaConti(frm, "an_conto = " & n)
            Next
            Assert.Equal("20/20", frm.lbContoPosiz.Text)
            Assert.Equal("an_conto = 3", frm.arConto(0))
            Assert.Equal("an_conto = 22", frm.arConto(19))
            Assert.Empty(CLE__APP.Messaggi)
        End Using
    End Sub

    ' "Filtro corr." shows the current query, one condition a line; for articles the options are decoded.
    <Fact>
    Public Sub FiltroCorrente()
        Pulisci()
        Conto(1001)
        Articolo("ART1", 2001)
        Using frm As FRMDKKONS = Console()
            SelezionaConti(frm, "an_tipo = 'C'§an_conto = 1001")
            Assert.True(frm.cmdContoFiltroCorr.Enabled)
            frm.cmdContoFiltroCorr.PerformClick()
            frm.tsKonsTop.SelectedTabPage = CType(frm.pnArticoli.Parent.Parent, NTSTabPage)
            frm.cmdArtiFiltroCorr.PerformClick()
            Assert.Equal({"an_tipo = 'C' e" & vbCrLf & "an_conto = 1001",
                          "Magazzino: Ignora magazzino" & vbCrLf & "Test esist.: esistenza minore di scorta minima" & vbCrLf}, CLE__APP.Messaggi)
        End Using
    End Sub

    ' F5 opens the selection of the grid that has the focus (here the accounts' zoom); elsewhere it is swallowed.
    <Fact>
    Public Sub F5()
        Pulisci()
        Conto(1001)
        Using frm As FRMDKKONS = Console()
            NTSZOOM.strTestAnswer = "anagra.an_conto IN (1001)"
            frm.cmdContoSelez.Focus()
            Dim e As New KeyEventArgs(Keys.F5)
            frm.FRMDKKONS_KeyDown(frm, e)
            Assert.True(e.Handled)
            Assert.Equal(0, frm.grvConto.RowCount)
            frm.grConto.Focus()
            e = New KeyEventArgs(Keys.F5)
            frm.FRMDKKONS_KeyDown(frm, e)
            Assert.True(e.Handled)
            Assert.Equal(1, frm.grvConto.RowCount)
            Assert.Equal("anagra.an_conto IN (1001)", frm.arConto(0))
        End Using
    End Sub

    ' "Apri progr. in modalità 'non modale'" opens the other programs non-modal; saved at close, read at start.
    <Fact>
    Public Sub NonModale()
        Pulisci()
        Dim strFile As String
        Using frm As FRMDKKONS = Console()
            Assert.False(frm.tlbNoModal.Checked)
            frm.tlbContoNuovaAnagra.PerformClick()
            frm.tlbNoModal.PerformClick()
            frm.tlbContoNuovaAnagra.PerformClick()
            Assert.Equal({True, False}, Richieste(frm).Select(Function(r) r.bFlag1 And r.bFlag2).ToArray)
            frm.Close()
            strFile = CLE__MENU.strFileImpostazioni
        End Using
        Assert.Contains("BSDKKONS|RECENT|.|ChildNoModal=-1", IO.File.ReadAllLines(strFile))
        Using frm As FRMDKKONS = Console(strImpostazioni:=IO.File.ReadAllLines(strFile))
            Assert.True(frm.tlbNoModal.Checked)
        End Using
    End Sub

    ' "Guida" sends F1 (no help system here: nothing fails); "Esci" closes the console and saves its setting.
    <Fact>
    Public Sub GuidaEsci()
        Pulisci()
        Dim frm As FRMDKKONS = Console()
        frm.tlbGuida.PerformClick()
        Application.DoEvents()
        frm.tlbEsci.PerformClick()
        Application.DoEvents()
        Assert.True(frm.IsDisposed)
        Assert.Contains("BSDKKONS|RECENT|.|ChildNoModal=0", IO.File.ReadAllLines(CLE__MENU.strFileImpostazioni))
        Assert.Empty(CLE__APP.Messaggi)
    End Sub

    ' With "Crea ordine con drag/drop" on, the ticked articles (quantity, supplier, warehouse) are dragged.
    <Fact>
    Public Sub OrdineDaArticoli()
        Pulisci()
        Articolo("ART1", 2001) : Articolo("ART2", 2001) : Articolo("ART3", 2001)
        Using frm As FRMDKKONS = ArticoliTrascinabili()
            Assert.True(frm.xx_asel.Visible AndAlso frm.xx_aqtaord.Visible AndAlso frm.grvArti.Enabled)
            Assert.False(frm.grvArti.EditCell(0, "ar_descr", "x"))
            Assert.Equal(2001, CInt(frm.grvArti.GetDataRow(0)("xx_aforn")))
            For Each i As Integer In {0, 2}
                Assert.True(frm.grvArti.EditCell(i, "xx_asel", "S"))
                Assert.True(frm.grvArti.EditCell(i, "xx_aqtaord", 4))
                Assert.True(frm.grvArti.EditCell(i, "xx_magaz", 1))
            Next
            Trascina(frm.grArti, frm)
            Dim d As String = Today.ToShortDateString, q As String = (4D).ToString(frm.oApp.FormatQta)
            Assert.Equal("BNDKKONS:Articoli|ART1;0;2001;" & d & ";1;" & q & "|ART3;0;2001;" & d & ";1;" & q, frm.grOrd.NTSDatiTrascinati)
            Assert.Empty(CLE__APP.Messaggi)
        End Using
    End Sub

    ' Branches of the job above: toggle off or no ticked row drag nothing; quantity 0, warehouse 0, another supplier stop it.
    <Fact>
    Public Sub OrdineDaArticoli_Controlli()
        Pulisci()
        Articolo("ART1", 2001) : Articolo("ART2", 2002)
        Using frm As FRMDKKONS = ArticoliTrascinabili()
            Trascina(frm.grArti, frm)
            frm.grvArti.EditCell(0, "xx_asel", "S")
            Trascina(frm.grArti, frm)
            frm.grvArti.EditCell(0, "xx_aqtaord", 4)
            Trascina(frm.grArti, frm)
            frm.grvArti.EditCell(0, "xx_magaz", 1)
            frm.grvArti.EditCell(1, "xx_asel", "S") : frm.grvArti.EditCell(1, "xx_aqtaord", 4) : frm.grvArti.EditCell(1, "xx_magaz", 1)
            Trascina(frm.grArti, frm)
            frm.tlbArtAbilitadragDrop.PerformClick()
            Assert.False(frm.grvArti.Enabled)
            Assert.Equal("N", frm.grvArti.GetDataRow(0)("xx_asel"))
            Trascina(frm.grArti, frm)
            Assert.Null(frm.grOrd.NTSDatiTrascinati)
            Assert.Equal({"ATTENZIONE: sono state selezionate delle righe con quantità da ordinare uguale a 0. Operazione interrotta.",
                          "ATTENZIONE: sono state selezionate delle righe con magazzino uguale a 0. Operazione interrotta.",
                          "ATTENZIONE: sono state selezionate delle righe con cliente/fornitore diverso. Operazione interrotta."}, CLE__APP.Messaggi)
        End Using
    End Sub

    ' With "Abilita evasione con drag/drop" on, the ticked order rows are dragged with their residual quantity.
    <Fact>
    Public Sub EvasioneDaOrdini()
        Pulisci()
        Conto(1001)
        Ordine("R", 1, 1, 1001) : Ordine("R", 1, 2, 1001) : Ordine("R", 2, 1, 1001)
        Using frm As FRMDKKONS = OrdiniTrascinabili()
            Assert.False(frm.grvOrd.EditCell(0, "mo_quant", 1))
            Assert.True(frm.grvOrd.EditCell(0, "xx_osel", "S"))
            Assert.True(frm.grvOrd.EditCell(2, "xx_osel", "S"))
            Trascina(frm.grOrd, frm)
            Dim q As String = (10D).ToString(frm.oApp.FormatQta)
            Assert.Equal("BNDKKONS:Ordini|R;1001;2024;A;1;1;" & q & "|R;1001;2024;A;2;1;" & q, frm.grOrd.NTSDatiTrascinati)
            Assert.Empty(CLE__APP.Messaggi)
        End Using
    End Sub

    ' Branches of the job above: toggle off drags nothing; a first row of a type that can't be fulfilled, rows of other accounts
    ' or agents, a fulfilled row stop the drag.
    <Fact>
    Public Sub EvasioneDaOrdini_Controlli()
        Pulisci()
        Conto(1001) : Conto(1002)
        Ordine("#", 1, 1, 1001) : Ordine("R", 2, 1, 1001) : Ordine("R", 3, 1, 1002) : Ordine("R", 4, 1, 1001, 7)
        Using frm As FRMDKKONS = OrdiniTrascinabili()
            Dim Riga = Function(n As Integer) frm.dsOrd.Tables("MOVORD").Select("mo_numord = " & n)(0)
            Riga(1)("xx_osel") = "S"
            Trascina(frm.grOrd, frm)
            Riga(1)("xx_osel") = "N" : Riga(2)("xx_osel") = "S" : Riga(3)("xx_osel") = "S"
            Trascina(frm.grOrd, frm)
            Riga(3)("xx_osel") = "N" : Riga(4)("xx_osel") = "S"
            Trascina(frm.grOrd, frm)
            Db("UPDATE movord SET mo_flevas = 'S' WHERE codditt = @p0 AND mo_numord = 2", DITTA)
            frm.OrdCaricaGriglia("mo_numord = 2", False)
            Riga(2)("xx_osel") = "S"
            Trascina(frm.grOrd, frm)
            frm.tlbOrdAbilitadragDrop.PerformClick()
            Trascina(frm.grOrd, frm)
            Assert.Null(frm.grOrd.NTSDatiTrascinati)
            Assert.Equal({"ATTENZIONE: Con questa funzione è possibile evasere solo Impegni clienti, Ordini fornitori, Ordini di produzione, Impegni di trasferimento. Operazione interrotta.",
                          "ATTENZIONE: sono state selezionate delle righe con cliente/fornitore diverso. Operazione interrotta.",
                          "ATTENZIONE: sono state selezionate delle righe con agente o agente 2 diverso. Operazione interrotta.",
                          "ATTENZIONE: sono state selezionate delle righe già evase. Operazione interrotta."}, CLE__APP.Messaggi)
        End Using
    End Sub

    Private Const R_CONTO As String = "Posizionarsi prima su una riga della griglia clienti/fornitori"
    Private Const POS As String = "BSDKKONS|OPZIONIUT|.|"

    Private Sub Pulisci()
        Svuota("anagra", "testord", "movord", "scaden", "artico", "artfasi", "testmag", "movmag", "ordlist", "listini", "sconti", "leads")
    End Sub

    Private Sub Conto(ByVal n As Integer)
        Db("INSERT INTO anagra (codditt, an_conto, an_descr1) VALUES (@p0, @p1, @p2)", DITTA, n, "Conto " & n)
    End Sub

    ' An open order row of 10 pieces of ART1 (series A of 2024) delivered today.
    Private Sub Ordine(ByVal strTipo As String, ByVal nNum As Integer, ByVal nRiga As Integer, ByVal nConto As Integer, Optional ByVal nAgente As Integer = 0)
        Db("INSERT INTO testord (codditt, td_tipork, td_anno, td_serie, td_numord, td_conto, td_datord, td_codagen) VALUES " &
           "(@p0, @p1, 2024, 'A', @p2, @p3, CURRENT_DATE, @p4) ON CONFLICT DO NOTHING", DITTA, strTipo, nNum, nConto, nAgente)
        Db("INSERT INTO movord (codditt, mo_tipork, mo_anno, mo_serie, mo_numord, mo_riga, mo_codart, mo_datcons, mo_quant) VALUES " &
           "(@p0, @p1, 2024, 'A', @p2, @p3, 'ART1', CURRENT_DATE, 10)", DITTA, strTipo, nNum, nRiga)
    End Sub

    ' An article under its minimum stock (5), so that the default article list shows it.
    Private Sub Articolo(ByVal strCod As String, ByVal nForn As Integer)
        Db("INSERT INTO artico (codditt, ar_codart, ar_descr, ar_forn, ar_scomin) VALUES (@p0, @p1, @p1, @p2, 5)", DITTA, strCod, nForn)
    End Sub

    ' An open instalment due in some days.
    Private Sub Scadenza(ByVal nConto As Integer, ByVal nPartita As Integer, ByVal nGiorni As Integer)
        Db("INSERT INTO scaden (codditt, sc_conto, sc_numpar, sc_datsca, sc_importo) VALUES (@p0, @p1, @p2, CURRENT_DATE + @p3, 100)",
           DITTA, nConto, nPartita, nGiorni)
    End Sub

    ' "Seleziona" of the accounts, the zoom answering with this condition.
    Private Sub SelezionaConti(ByVal frm As FRMDKKONS, ByVal strWhere As String)
        NTSZOOM.strTestAnswer = strWhere
        frm.cmdContoSelez.PerformClick()
    End Sub

    ' The console on its articles tab (default list) with "Crea ordine con drag/drop" on.
    Private Function ArticoliTrascinabili() As FRMDKKONS
        Dim frm As FRMDKKONS = Console()
        frm.tsKonsTop.SelectedTabPage = CType(frm.pnArticoli.Parent.Parent, NTSTabPage)
        Trascina(frm.grArti, frm)
        frm.tlbArtAbilitadragDrop.PerformClick()
        Return frm
    End Function

    ' The console on its orders tab (default list) with "Abilita evasione con drag/drop" on.
    Private Function OrdiniTrascinabili() As FRMDKKONS
        Dim frm As FRMDKKONS = Console()
        frm.tsKonsTop.SelectedTabPage = CType(frm.pnOrdini.Parent.Parent, NTSTabPage)
        frm.grvOrd.EditCell(0, "xx_osel", "S")
        Trascina(frm.grOrd, frm)
        frm.tlbOrdAbilitadragDrop.PerformClick()
        Assert.Equal("N", frm.grvOrd.GetDataRow(0)("xx_osel"))
        Return frm
    End Function

    ' A left-button mouse move over the grid (the start of a drag).
    Private Sub Trascina(ByVal gr As NTSGrid, ByVal frm As FRMDKKONS)
        Dim e As New MouseEventArgs(MouseButtons.Left, 0, 10, 10, 0)
        If gr Is frm.grArti Then frm.grArti_MouseMove(gr, e) Else frm.grOrd_MouseMove(gr, e)
    End Sub

End Class
