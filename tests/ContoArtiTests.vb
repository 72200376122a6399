' The accounts and articles jobs of the console FRMDKKONS, through the console made by
' the start: its handlers invoked, the grids' rows and the programs asked of the menu read back.
Public Class ContoArtiTests

    Private Const R_CONTO As String = "Posizionarsi prima su una riga della griglia clienti/fornitori"
    Private Const R_ARTI As String = "Posizionarsi prima su una riga della griglia articoli"
    Private Const TUTTI_CONTI As String = "anagra.an_conto IN (1001, 1002, 2001)"
    Private Const TUTTI_ARTI As String = "artico.ar_codart IN ('A1', 'A2', 'A3')"

    ' Accounts 1001 and 1002 (customers; 1001 with a wrong VAT number), 2001 (supplier); articles A1 (plain), A2 and
    ' A3 (variants, A3 with sizes); warehouses 1, 2; lead 5 of 1001 and 6 of 1002; orders, offers, documents,
    ' proposals, deadlines, price lists and discounts of both accounts and articles, recent and old, open and closed.
    Private Function Apri() As FRMDKKONS
        Svuota("anagra", "artico", "artfasi", "tabmaga", "tabcaum", "testord", "movord", "testmag", "movmag", "ordlist",
               "scaden", "listini", "sconti", "leads", "tabanaz", "organig", "destdiv")
        Db("INSERT INTO anagra (codditt, an_conto, an_tipo, an_descr1, an_pariva) VALUES (@p0, 1001, 'C', 'Rossi', '123')," &
           " (@p0, 1002, 'C', 'Verdi', ''), (@p0, 2001, 'F', 'Bianchi', '');" &
           " INSERT INTO artico (codditt, ar_codart, ar_descr, ar_gesvar, ar_codtagl) VALUES (@p0, 'A1', 'Vite', 'N', 0)," &
           " (@p0, 'A2', 'Maglia', 'S', 0), (@p0, 'A3', 'Scarpa', 'S', 5);" &
           " INSERT INTO tabmaga VALUES (@p0, 1, 'Sede'), (@p0, 2, 'Filiale'); INSERT INTO tabcaum VALUES (@p0, 1, 'Carico', 1);" &
           " INSERT INTO leads (codditt, le_codlead, le_descr1, le_conto) VALUES (@p0, 5, 'Rossi', 1001), (@p0, 6, 'Verdi', 1002);" &
           " INSERT INTO ordlist (codditt, ol_tipork, ol_progr, ol_conto, ol_codart, ol_stato) VALUES (@p0, 'O', 1, 2001, 'A1', ' ')," &
           " (@p0, 'O', 2, 2001, 'A1', 'T'), (@p0, 'O', 3, 1001, 'A2', 'S');" &
           " INSERT INTO scaden (codditt, sc_conto, sc_numpar, sc_datsca, sc_flsaldato) VALUES (@p0, 1001, 1, CURRENT_DATE, 'N')," &
           " (@p0, 1001, 2, CURRENT_DATE, 'S'), (@p0, 1002, 3, CURRENT_DATE, 'N');" &
           " INSERT INTO listini (codditt, lc_listino, lc_conto, lc_codart, lc_datagg, lc_datscad) VALUES" &
           " (@p0, 1, 1001, 'A1', CURRENT_DATE - 10, CURRENT_DATE + 10), (@p0, 2, 1001, 'A1', CURRENT_DATE - 90, CURRENT_DATE - 1)," &
           " (@p0, 3, 1002, 'A1', CURRENT_DATE - 10, CURRENT_DATE + 10);" &
           " INSERT INTO sconti (codditt, so_codtpro, so_conto, so_codart, so_datagg, so_datscad) VALUES" &
           " (@p0, 1, 1001, 'A1', CURRENT_DATE - 10, CURRENT_DATE + 10), (@p0, 2, 1001, 'A1', CURRENT_DATE - 90, CURRENT_DATE - 1)," &
           " (@p0, 3, 1002, 'A1', CURRENT_DATE - 10, CURRENT_DATE + 10)", DITTA)
        ' orders and commitments (number, account, article, days from today, fulfilled) and offers ('!', by lead)
        Ord("R", 1, 1001, "A1", -10, "C") : Ord("R", 2, 1001, "A1", -200, "C") : Ord("R", 3, 1001, "A1", -5, "S")
        Ord("O", 4, 2001, "A1", -5, "C") : Ord("R", 5, 1002, "A2", -5, "C")
        Ord("!", 6, 0, "A1", -10, "C", 5) : Ord("!", 7, 0, "A1", -200, "C", 5) : Ord("!", 8, 0, "A1", -10, "C", 6)
        ' picking notes W (fulfilled or not), delivery notes B (sales), goods received L (purchase, loads warehouse 2)
        Mag("W", 1, 1001, "A1", -3, "C") : Mag("W", 2, 1001, "A1", -3, "S") : Mag("B", 3, 1001, "A1", -3, "C")
        Mag("B", 4, 1001, "A1", -200, "C") : Mag("L", 5, 2001, "A1", -3, "C") : Mag("B", 6, 1002, "A2", -3, "C")
        Return Console()
    End Function

    Private Sub Ord(ByVal t As String, ByVal n As Integer, ByVal c As Integer, ByVal a As String, ByVal g As Integer, ByVal ev As String,
                    Optional ByVal lead As Integer = 0)
        Db("INSERT INTO testord (codditt, td_tipork, td_anno, td_serie, td_numord, td_conto, td_datord, td_codlead) VALUES" &
           " (@p0, @p1, 2024, 'A', @p2, @p3, CURRENT_DATE + @p4, @p5); INSERT INTO movord (codditt, mo_tipork, mo_anno, mo_serie," &
           " mo_numord, mo_riga, mo_codart, mo_quant, mo_flevas, mo_datcons) VALUES (@p0, @p1, 2024, 'A', @p2, 1, @p6, 5, @p7, CURRENT_DATE)",
           DITTA, t, n, c, g, lead, a, ev)
    End Sub

    Private Sub Mag(ByVal t As String, ByVal n As Integer, ByVal c As Integer, ByVal a As String, ByVal g As Integer, ByVal npr As String)
        Db("INSERT INTO testmag (codditt, tm_tipork, tm_anno, tm_serie, tm_numdoc, tm_conto, tm_datdoc) VALUES" &
           " (@p0, @p1, 2024, 'A', @p2, @p3, CURRENT_DATE + @p4); INSERT INTO movmag (codditt, mm_tipork, mm_anno, mm_serie, mm_numdoc," &
           " mm_riga, mm_codart, mm_quant, mm_magaz, mm_causale, mm_nprflevas) VALUES (@p0, @p1, 2024, 'A', @p2, 1, @p5, 5, 2, @p6, @p7)",
           DITTA, t, n, c, g, a, If(t = "L", 1, 0), npr)
    End Sub

    ' The console with the accounts loaded through its selection (the zoom's answer), 1001 focused.
    Private Function ConConti() As FRMDKKONS
        Dim frm As FRMDKKONS = Apri()
        NTSZOOM.strTestAnswer = TUTTI_CONTI
        frm.cmdContoSelez_Click(frm.cmdContoSelez, EventArgs.Empty)
        Return frm
    End Function

    ' The console with the articles A1-A3 loaded through its selection, no stock test, A1 focused.
    Private Function ConArticoli() As FRMDKKONS
        Dim frm As FRMDKKONS = Apri()
        frm.cbTestEsist.SelectedValue = " "
        NTSZOOM.strTestAnswer = TUTTI_ARTI
        frm.cmdArtiSelez_Click(frm.cmdArtiSelez, EventArgs.Empty)
        frm.grvArti.FocusedRowHandle = 0
        Return frm
    End Function

    ' The zoom's choice fills the account grid (wrong VAT number flagged and coloured) and starts its history.
    <Fact>
    Public Sub SelezioneConti()
        Using frm As FRMDKKONS = ConConti()
            Assert.Equal("1001,1002,2001", Righe(frm.grvConto, "an_conto"))
            Assert.Equal("S,N,N", Righe(frm.grvConto, "xx_errorecfpi"))
            Assert.NotEqual(-1, CInt(frm.grvConto.GetDataRow(0)("backcolor_an_pariva")))
            Assert.Equal(TUTTI_CONTI, frm.arConto(0))
            Assert.Equal("1/1", frm.lbContoPosiz.Text)
        End Using
    End Sub

    ' The same with a shorter list: the third row focused, a new choice of one account replaces the rows and is recorded;
    ' "Precedente" gives the three back.
    <Fact>
    Public Sub ListaPiuCorta()
        Using frm As FRMDKKONS = ConConti()
            frm.grvConto.FocusedRowHandle = 2
            NTSZOOM.strTestAnswer = "anagra.an_conto IN (1001)"
            frm.cmdContoSelez_Click(frm.cmdContoSelez, EventArgs.Empty)
            Assert.Equal("1001|2/2|", Righe(frm.grvConto, "an_conto") & "|" & frm.lbContoPosiz.Text & "|" & UltimoMessaggio())
            frm.cmdContoPrec_Click(frm.cmdContoPrec, EventArgs.Empty)
            Assert.Equal("1001,1002,2001|1/2", Righe(frm.grvConto, "an_conto") & "|" & frm.lbContoPosiz.Text)
        End Using
    End Sub

    ' The customer/supplier master opens on the loaded accounts of the focused row's type.
    <Fact>
    Public Sub ApriAnagrafica()
        Using frm As FRMDKKONS = ConConti()
            frm.tlbContoApriAnagra_ItemClick(Nothing, Nothing)
            Dim r As NTSRichiestaProgramma = Ultima(frm)
            Assert.Equal("BS--CLIE/CLS--CLIE", r.strProg & "/" & r.strClass)
            Assert.Equal("anagra.an_conto IN ('1001','1002')", r.oPar.strPar1)
            Assert.Equal("anagra.an_descr1|1001|C", r.oPar.strPar2 & "|" & r.oPar.strPar3 & "|" & r.oPar.strPar4)
            Assert.True(r.bFlag1 And r.bFlag2)
        End Using
    End Sub

    ' The customer/supplier master opens empty.
    <Fact>
    Public Sub NuovaAnagrafica()
        Using frm As FRMDKKONS = Console()
            frm.tlbContoNuovaAnagra_ItemClick(Nothing, Nothing)
            Dim r As NTSRichiestaProgramma = Ultima(frm)
            Assert.Equal("BS--CLIE/CLS--CLIE", r.strProg & "/" & r.strClass)
            Assert.Null(r.oPar)
        End Using
    End Sub

    ' The summary program gets the company's accounting year (TABANAZ) and the account.
    <Fact>
    Public Sub SintesiStatistiche()
        Using frm As FRMDKKONS = ConConti()
            Db("INSERT INTO tabanaz (codditt, tb_escomp) VALUES (@p0, 2024)", DITTA)
            frm.tlbContoDcst_ItemClick(Nothing, Nothing)
            Dim r As NTSRichiestaProgramma = Ultima(frm)
            Assert.Equal("FRMCGDCST/BNCGDCST/BNCGPART", r.strClass & "/" & r.strDll & "/" & r.oPar.strNomProg)
            Dim d As CLE__DCST = CType(r.oPar.ctlPar1, CLE__DCST)
            Assert.Equal(2024, d.nEscomp)
            Assert.Equal(1001, d.lConto)
            Assert.True(d.bControllaInsoluti And Not d.bStatPagamenti)
        End Using
    End Sub

    ' The global situation fills the account's offers, sales, proposals, deadlines, price lists, discounts and
    ' open orders (not the recent orders), orders last.
    <Fact>
    Public Sub SituazioneGlobale()
        Using frm As FRMDKKONS = ConConti()
            frm.tlbContoGlobale_ItemClick(Nothing, Nothing)
            Assert.Equal("6", Righe(frm.grvOff, "otd_numord"))
            Assert.Equal("3", Righe(frm.grvMag, "tm_numdoc"))
            Assert.Equal("3", Righe(frm.grvProp, "ol_progr"))
            Assert.Equal("1", Righe(frm.grvScad, "sc_numpar"))
            Assert.Equal("1", Righe(frm.grvList, "lc_listino"))
            Assert.Equal("1", Righe(frm.grvSco, "so_codtpro"))
            Assert.Equal("1,2", Righe(frm.grvOrd, "mo_numord"))
            Assert.Empty(CLE__APP.Messaggi)
        End Using
    End Sub

    ' The organisation zoom lists the people of the focused account.
    <Fact>
    Public Sub Organizzazione()
        Using frm As FRMDKKONS = ConConti()
            Db("INSERT INTO organig (codditt, og_conto, og_progr, og_descr) VALUES (@p0, 1001, 1, 'Anna'), (@p0, 1001, 2, 'Bruno')," &
               " (@p0, 1002, 1, 'Carla')", DITTA)
            Assert.Equal("ZOOMORGANIG:Anna,Bruno", Zoom(Sub() frm.tlbContoVisOrganig_ItemClick(Nothing, Nothing), "og_descr"))
        End Using
    End Sub

    ' The destinations zoom lists the alternative destinations of the focused account.
    <Fact>
    Public Sub Destinazioni()
        Using frm As FRMDKKONS = ConConti()
            Db("INSERT INTO destdiv (codditt, de_conto, de_coddest, de_descr) VALUES (@p0, 1001, 1, 'Magazzino Nord')," &
               " (@p0, 1002, 1, 'Altro')", DITTA)
            Assert.Equal("ZOOMDESTDIV:Magazzino Nord", Zoom(Sub() frm.tlbContoVisDestdiv_ItemClick(Nothing, Nothing), "de_descr"))
        End Using
    End Sub

    ' The account's open orders/commitments, old ones too, not the fulfilled ones nor other accounts'.
    <Fact>
    Public Sub OrdiniDaEvadere()
        Using frm As FRMDKKONS = ConConti()
            frm.tlbContoOrdDaEva_ItemClick(Nothing, Nothing)
            Assert.Equal("1,2", Righe(frm.grvOrd, "mo_numord"))
            Assert.EndsWith("§td_conto=1001§mo_flevas='C'", frm.arOrd(frm.nOrdQueryCorrente))
        End Using
    End Sub

    ' The account's picking notes still to fulfil.
    <Fact>
    Public Sub NoteDaEvadere()
        Using frm As FRMDKKONS = ConConti()
            frm.tlbContoNoteDaEva_ItemClick(Nothing, Nothing)
            Assert.Equal("W1", Righe(frm.grvMag, "tm_tipork") & Righe(frm.grvMag, "tm_numdoc"))
        End Using
    End Sub

    ' The account's recent orders, fulfilled or not, not the old ones.
    <Fact>
    Public Sub OrdiniRecenti()
        Using frm As FRMDKKONS = ConConti()
            frm.tlbContoOrdRecent_ItemClick(Nothing, Nothing)
            Assert.Equal("1,3", Righe(frm.grvOrd, "mo_numord"))
        End Using
    End Sub

    ' The account's recent warehouse documents, no picking notes, not the old ones.
    <Fact>
    Public Sub VenditeAcquistiRecenti()
        Using frm As FRMDKKONS = ConConti()
            frm.tlbContoVendAcqRecent_ItemClick(Nothing, Nothing)
            Assert.Equal("3", Righe(frm.grvMag, "tm_numdoc"))
        End Using
    End Sub

    ' The recent offers of the account's lead.
    <Fact>
    Public Sub OfferteRecenti()
        Using frm As FRMDKKONS = ConConti()
            frm.tlbContoOffRecent_ItemClick(Nothing, Nothing)
            Assert.Equal("6", Righe(frm.grvOff, "otd_numord"))
            Assert.Equal("5", Righe(frm.grvOff, "otd_codlead"))
        End Using
    End Sub

    ' The account's order proposals that are not in state T.
    <Fact>
    Public Sub Proposte()
        Using frm As FRMDKKONS = ConConti()
            frm.grvConto.FocusedRowHandle = 2
            frm.tlbContoProposte_ItemClick(Nothing, Nothing)
            Assert.Equal("1", Righe(frm.grvProp, "ol_progr"))
        End Using
    End Sub

    ' The account's open deadlines.
    <Fact>
    Public Sub Scadenze()
        Using frm As FRMDKKONS = ConConti()
            frm.tlbContoScadenze_ItemClick(Nothing, Nothing)
            Assert.Equal("1", Righe(frm.grvScad, "sc_numpar"))
        End Using
    End Sub

    ' The account's price lists in force today.
    <Fact>
    Public Sub Listini()
        Using frm As FRMDKKONS = ConConti()
            frm.grvConto.FocusedRowHandle = 1
            frm.tlbContoListini_ItemClick(Nothing, Nothing)
            Assert.Equal("3", Righe(frm.grvList, "lc_listino"))
        End Using
    End Sub

    ' The account's discounts in force today.
    <Fact>
    Public Sub Sconti()
        Using frm As FRMDKKONS = ConConti()
            frm.tlbContoSconti_ItemClick(Nothing, Nothing)
            Assert.Equal("1", Righe(frm.grvSco, "so_codtpro"))
        End Using
    End Sub

    ' Without the contracts licence bit the item is hidden; behind that check it opens the contracts program.
    <Fact>
    Public Sub Contratti()
        Using frm As FRMDKKONS = ConConti()
            Assert.False(frm.tlbContoVisContratti.Visible)
            frm.tlbContoVisContratti_ItemClick(Nothing, Nothing)
            Dim r As NTSRichiestaProgramma = Ultima(frm)
            Assert.Equal("FRMREGTES/BNREGTES", r.strClass & "/" & r.strDll)
            Assert.Equal(1001D, r.oPar.dPar1)
            Assert.True(r.oPar.bPar1 And r.bFlag1 And r.bFlag2)
        End Using
    End Sub

    ' The VoIP program is asked to call the account.
    <Fact>
    Public Sub Chiama()
        Using frm As FRMDKKONS = ConConti()
            frm.tlbSkype_ItemClick(Nothing, Nothing)
            Dim r As NTSRichiestaProgramma = Ultima(frm)
            Assert.Equal("FRM__SKYP/BN__SKYP", r.strClass & "/" & r.strDll)
            Assert.Equal("C|1001", r.oPar.strPar1 & "|" & r.oPar.dPar1)
            Assert.True(Not r.bFlag1 And r.bFlag2)
        End Using
    End Sub

    ' The map program gets every loaded account, numbered in the grid's order.
    <Fact>
    Public Sub LocalizzaConti()
        Using frm As FRMDKKONS = ConConti()
            frm.tlbContoLocalizza_ItemClick(Nothing, Nothing)
            Dim r As NTSRichiestaProgramma = Ultima(frm)
            Assert.Equal("FRM__LOCA/BN__LOCA", r.strClass & "/" & r.strDll)
            Assert.Equal("S1A1001,S2A1002,S3A2001", String.Join(",", r.dtPar1.Rows.Cast(Of DataRow).Select(
                Function(d) CStr(d("xx_sel")) & CStr(d("xx_order")) & CStr(d("xx_tipo")) & CStr(d("xx_conto")))))
        End Using
    End Sub

    ' The article zoom's choice, only warehouse 2 (trailing comma dropped), no stock test: one row per article and
    ' warehouse with its stock; the options are kept in the history entry (after the tab's first-visit load).
    <Fact>
    Public Sub SelezioneArticoli()
        Using frm As FRMDKKONS = Apri()
            frm.opMagazSolo.Checked = True
            frm.edMagazSolo.Text = "2,"
            frm.cbTestEsist.SelectedValue = " "
            NTSZOOM.strTestAnswer = "artico.ar_codart IN ('A1', 'A2')"
            frm.cmdArtiSelez_Click(frm.cmdArtiSelez, EventArgs.Empty)
            Assert.Equal("A1,A2", Righe(frm.grvArti, "ar_codart"))
            Assert.Equal("2,2", Righe(frm.grvArti, "xx_magaz"))
            Assert.Equal(5D, CDec(frm.grvArti.GetDataRow(0)("xx_esist")))
            Assert.Equal("1§2§ §artico.ar_codart IN ('A1', 'A2')", frm.arArti(1))
            Assert.Equal("2/2", frm.lbArtiPosiz.Text)
        End Using
    End Sub

    ' The last search again with the options now on screen (each warehouse) as a new history entry.
    <Fact>
    Public Sub RicaricaArticoli()
        Using frm As FRMDKKONS = ConArticoli()
            frm.opMagazTutti.Checked = True
            frm.cmdArticoAggiorna_Click(frm.cmdArticoAggiorna, EventArgs.Empty)
            Assert.Equal("0§§ §" & TUTTI_ARTI, frm.arArti(frm.nArtiQueryCorrente))
            Assert.Equal("A1,A1,A2,A2,A3,A3", Righe(frm.grvArti, "ar_codart"))
            Assert.Equal("3/3", frm.lbArtiPosiz.Text)
        End Using
    End Sub

    ' The master of the focused article by its kind: plain -> BSMGARTI on all loaded codes; variants -> BSMGARTV;
    ' variants with sizes -> BSTCARTV, both with APRI;<code>.
    <Fact>
    Public Sub ApriArticolo()
        Using frm As FRMDKKONS = ConArticoli()
            frm.tlbArtiApriArtico_ItemClick(Nothing, Nothing)
            Dim r As NTSRichiestaProgramma = Ultima(frm)
            Assert.Equal("BSMGARTI/CLSMGARTI", r.strProg & "/" & r.strClass)
            Assert.Equal("artico.ar_codart IN ('A1','A2','A3')|artico.ar_codart|A1", r.oPar.strPar1 & "|" & r.oPar.strPar2 & "|" & r.oPar.strPar3)
            For Each s As String() In {New String() {"1", "BSMGARTV/CLSMGARTV", "APRI;A2"}, New String() {"2", "BSTCARTV/CLSTCARTV", "APRI;A3"}}
                frm.grvArti.FocusedRowHandle = CInt(s(0))
                frm.tlbArtiApriArtico_ItemClick(Nothing, Nothing)
                r = Ultima(frm)
                Assert.Equal(s(1) & "|" & s(2), r.strProg & "/" & r.strClass & "|" & r.strParam)
                Assert.Null(r.oPar)
            Next
        End Using
    End Sub

    ' The same on the articles sorted by description: the focused row of the view is the article opened, and the sorted
    ' column is the master's order; the data source keeps its order (the same for the accounts).
    <Fact>
    Public Sub ArticoliOrdinati()
        Using frm As FRMDKKONS = ConArticoli()
            Ordina(frm.grvArti, "ar_descr")
            Assert.Equal("A2,A3,A1|A1", Righe(frm.grvArti, "ar_codart") & "|" & frm.grvArti.NTSGetCurrentDataRow()("ar_codart").ToString)
            frm.grvArti.FocusedRowHandle = 0
            frm.tlbArtiApriArtico_ItemClick(Nothing, Nothing)
            Assert.Equal("BSMGARTV|APRI;A2", Ultima(frm).strProg & "|" & Ultima(frm).strParam)
            frm.grvArti.FocusedRowHandle = 2
            frm.tlbArtiApriArtico_ItemClick(Nothing, Nothing)
            Assert.Equal("ar_descr|A1", Ultima(frm).oPar.strPar2 & "|" & Ultima(frm).oPar.strPar3)
            Assert.Null(frm.dcArti.Sort)
            NTSZOOM.strTestAnswer = TUTTI_CONTI
            frm.cmdContoSelez_Click(frm.cmdContoSelez, EventArgs.Empty)
            Ordina(frm.grvConto, "an_descr1")
            frm.tlbContoApriAnagra_ItemClick(Nothing, Nothing)
            Assert.Equal("an_descr1", Ultima(frm).oPar.strPar2)
        End Using
    End Sub

    ' The article master opens empty.
    <Fact>
    Public Sub NuovoArticolo()
        Using frm As FRMDKKONS = Console()
            frm.tlbArtiNuovoArtico_ItemClick(Nothing, Nothing)
            Dim r As NTSRichiestaProgramma = Ultima(frm)
            Assert.Equal("BSMGARTI/CLSMGARTI", r.strProg & "/" & r.strClass)
            Assert.Null(r.oPar)
        End Using
    End Sub

    ' The article's open supplier/production orders, then its open commitments.
    <Fact>
    Public Sub OrdiniImpegniArticolo()
        Using frm As FRMDKKONS = ConArticoli()
            frm.tlbArtiVisOrdDaEva_ItemClick(Nothing, Nothing)
            Assert.Equal("O4", Righe(frm.grvOrd, "mo_tipork") & Righe(frm.grvOrd, "mo_numord"))
            frm.tlbArtiVisImpDaEva_ItemClick(Nothing, Nothing)
            Assert.Equal("1,2", Righe(frm.grvOrd, "mo_numord"))
        End Using
    End Sub

    ' The article's picking notes still to fulfil.
    <Fact>
    Public Sub NoteArticolo()
        Using frm As FRMDKKONS = ConArticoli()
            frm.tlbArtiNoteDaEva_ItemClick(Nothing, Nothing)
            Assert.Equal("W1", Righe(frm.grvMag, "tm_tipork") & Righe(frm.grvMag, "tm_numdoc"))
        End Using
    End Sub

    ' The article's recent purchases/loads, then its recent sales/unloads.
    <Fact>
    Public Sub AcquistiVenditeArticolo()
        Using frm As FRMDKKONS = ConArticoli()
            frm.tlbArtAcqRecent_ItemClick(Nothing, Nothing)
            Assert.Equal("L5", Righe(frm.grvMag, "tm_tipork") & Righe(frm.grvMag, "tm_numdoc"))
            frm.tlbArtVendRecent_ItemClick(Nothing, Nothing)
            Assert.Equal("B3", Righe(frm.grvMag, "tm_tipork") & Righe(frm.grvMag, "tm_numdoc"))
        End Using
    End Sub

    ' The article's order proposals that are not in state T.
    <Fact>
    Public Sub ProposteArticolo()
        Using frm As FRMDKKONS = ConArticoli()
            frm.tlbArtProposte_ItemClick(Nothing, Nothing)
            Assert.Equal("1", Righe(frm.grvProp, "ol_progr"))
        End Using
    End Sub

    ' The article's price lists in force today, of every account.
    <Fact>
    Public Sub ListiniArticolo()
        Using frm As FRMDKKONS = ConArticoli()
            frm.tlbArtListini_ItemClick(Nothing, Nothing)
            Assert.Equal("1,3", Righe(frm.grvList, "lc_listino"))
        End Using
    End Sub

    ' The article's discounts in force today, of every account.
    <Fact>
    Public Sub ScontiArticolo()
        Using frm As FRMDKKONS = ConArticoli()
            frm.tlbArtSconti_ItemClick(Nothing, Nothing)
            Assert.Equal("1,3", Righe(frm.grvSco, "so_codtpro"))
        End Using
    End Sub

    ' No account / article focused: the jobs that need one give [R-Conto] / [R-Arti] and stop; the organisation,
    ' destinations, contracts and call jobs stop silently. Nothing is loaded and no program is asked for.
    <Fact>
    Public Sub NessunaRigaFocalizzata()
        Using frm As FRMDKKONS = Console()
            For Each s As String In {"ApriAnagra", "Dcst", "Globale", "OrdDaEva", "NoteDaEva", "OrdRecent", "VendAcqRecent",
                                     "OffRecent", "Proposte", "Scadenze", "Listini", "Sconti"}
                CLE__APP.Messaggi.Clear()
                CallByName(frm, "tlbConto" & s & "_ItemClick", CallType.Method, Nothing, Nothing)
                Assert.Equal({R_CONTO}, CLE__APP.Messaggi.ToArray)
            Next
            For Each s As String In {"tlbArtiApriArtico", "tlbArtiVisOrdDaEva", "tlbArtiVisImpDaEva", "tlbArtiNoteDaEva", "tlbArtAcqRecent",
                                     "tlbArtVendRecent", "tlbArtProposte", "tlbArtListini", "tlbArtSconti"}
                CLE__APP.Messaggi.Clear()
                CallByName(frm, s & "_ItemClick", CallType.Method, Nothing, Nothing)
                Assert.Equal({R_ARTI}, CLE__APP.Messaggi.ToArray)
            Next
            CLE__APP.Messaggi.Clear()
            For Each s As String In {"tlbContoVisOrganig", "tlbContoVisDestdiv", "tlbContoVisContratti", "tlbSkype"}
                CallByName(frm, s & "_ItemClick", CallType.Method, Nothing, Nothing)
            Next
            Assert.Empty(CLE__APP.Messaggi)
            Assert.Empty(Richieste(frm))
            Assert.True(frm.dsOrd Is Nothing And frm.dsMag Is Nothing And frm.dsList Is Nothing)
        End Using
    End Sub

    ' A cancelled zoom (empty answer) loads nothing and leaves the history empty.
    <Fact>
    Public Sub ZoomAnnullato()
        Using frm As FRMDKKONS = Apri()
            NTSZOOM.strTestAnswer = ""
            frm.cmdContoSelez_Click(frm.cmdContoSelez, EventArgs.Empty)
            frm.cmdArtiSelez_Click(frm.cmdArtiSelez, EventArgs.Empty)
            Assert.True(frm.dsConto Is Nothing And frm.dsArti Is Nothing)
            Assert.Equal("0/0|0/0", frm.lbContoPosiz.Text & "|" & frm.lbArtiPosiz.Text)
            Assert.Empty(CLE__APP.Messaggi)
        End Using
    End Sub

    ' The warehouse list of "Solo": empty, or not made of codes and commas, is refused and nothing is loaded (the
    ' tab's first-visit load is refused too); the re-run with no search yet is refused.
    <Fact>
    Public Sub ArticoliRifiuti()
        Using frm As FRMDKKONS = Apri()
            frm.cmdArticoAggiorna_Click(frm.cmdArticoAggiorna, EventArgs.Empty)
            frm.opMagazSolo.Checked = True
            NTSZOOM.strTestAnswer = TUTTI_ARTI
            For Each s As String In {"", "1,a"}
                frm.edMagazSolo.Text = s
                frm.cmdArtiSelez_Click(frm.cmdArtiSelez, EventArgs.Empty)
            Next
            Assert.Equal({"Ancora non è stata fatta nessuna ricerca di articoli. Operazione annullata",
                          "Attenzione: con selezionato 'Solo alcuni magazzini' è necessario indicare i codici dei magazzini, separati da ','",
                          "Attenzione: nel campo 'Solo alcuni magazzini' è necessario indicare solo codici magazzini separati da ','"},
                         CLE__APP.Messaggi.Distinct.ToArray)
            Assert.True(frm.dsArti Is Nothing)
            Assert.Empty(frm.arArti)
        End Using
    End Sub

End Class
