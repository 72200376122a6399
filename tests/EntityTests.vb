' Tests of the entity CLEDKKONS against the database (src/schema.sql loaded by .ci/db), with rows of their own
' company ENTTEST, written again before each test: the rules and branches the console's tests do not reach.
Public Class EntityTests
    ''' <summary>
    ''' Company code under which every row of this class is written, read and cleared, so these
    ''' tests never touch another company's data.
    ''' </summary>
    Private Const D As String = "ENTTEST"
    ''' <summary>
    ''' A single entity per test instance: xUnit builds a new EntityTests for each test, so settings
    ''' changed by a test (strCampiSelectMag, bNoArtDescrittivi) do not carry over to the next one.
    ''' </summary>
    Private ReadOnly oKons As New CLEDKKONS

    ''' <summary>
    ''' The fixed data set the figures asserted below are derived from: article ART1 has minimum
    ''' stock 10, causal 1 loads (+1) and causal 2 unloads (-1), and production order H 2024/3 has a
    ''' material row plus a descriptive-article row. Rows dated CURRENT_DATE keep the "open by
    ''' today" filters true whenever the tests run.
    ''' </summary>
    Private Shared ReadOnly strDati As String = "
INSERT INTO operat VALUES ('enttest_crm', 'S', ''), ('enttest_no', 'N', '');
INSERT INTO anagra (codditt, an_conto, an_tipo, an_descr1, an_agente, an_zona, an_pariva, an_codfis) VALUES
  ('ENTTEST', 1001, 'C', 'Rossi O''Hara', 1, 2, '01234567890', 'RSSMRA80A01H501U'), ('ENTTEST', 2001, 'F', 'Fornitore', 0, 0, '123', '');
INSERT INTO tabagen VALUES ('ENTTEST', 1, 'Agente Uno');
INSERT INTO tabzone VALUES ('ENTTEST', 2, 'Nord');
INSERT INTO tabmaga VALUES ('ENTTEST', 1, 'Sede'), ('ENTTEST', 2, 'Deposito');
INSERT INTO tabcaum VALUES ('ENTTEST', 1, 'Carico', 1), ('ENTTEST', 2, 'Scarico', -1);
INSERT INTO tabcent VALUES ('ENTTEST', 5, 'Reparto');
INSERT INTO tablavo VALUES ('ENTTEST', 1, 'Taglio');
INSERT INTO artico (codditt, ar_codart, ar_descr, ar_forn, ar_scomin, ar_descrit) VALUES
  ('ENTTEST', 'ART1', 'Articolo uno', 2001, 10, 'N'), ('ENTTEST', 'COMP', 'Componente', 2001, 0, 'N'), ('ENTTEST', 'DESCR', 'Descrittivo', 0, 0, 'S');
INSERT INTO testmag (codditt, tm_tipork, tm_anno, tm_numdoc, tm_conto, tm_datdoc, tm_scorpo) VALUES
  ('ENTTEST', 'M', 2024, 1, 2001, '2024-03-01', 'S'), ('ENTTEST', 'B', 2024, 5, 1001, '2024-03-10', 'N'), ('ENTTEST', 'W', 2024, 7, 1001, CURRENT_DATE, 'N');
INSERT INTO movmag (codditt, mm_tipork, mm_anno, mm_numdoc, mm_riga, mm_codart, mm_quant, mm_prezzo, mm_scont1, mm_magaz, mm_causale) VALUES
  ('ENTTEST', 'M', 2024, 1, 1, 'ART1', 20, 8, 0, 1, 1), ('ENTTEST', 'M', 2024, 1, 2, 'COMP', 10, 1, 0, 1, 1),
  ('ENTTEST', 'B', 2024, 5, 1, 'ART1', 5, 10, 10, 1, 2), ('ENTTEST', 'W', 2024, 7, 1, 'ART1', 2, 10, 0, 1, 2);
INSERT INTO testord (codditt, td_tipork, td_anno, td_numord, td_conto, td_datord, td_codlead) VALUES
  ('ENTTEST', 'R', 2024, 1, 1001, CURRENT_DATE, 0), ('ENTTEST', 'O', 2024, 2, 2001, CURRENT_DATE, 0),
  ('ENTTEST', 'H', 2024, 3, 0, CURRENT_DATE, 0), ('ENTTEST', 'Y', 2024, 3, 0, CURRENT_DATE, 0), ('ENTTEST', '!', 2024, 9, 0, CURRENT_DATE, 7);
INSERT INTO movord (codditt, mo_tipork, mo_anno, mo_numord, mo_riga, mo_codart, mo_quant, mo_magaz, mo_datcons, mo_tiporkor, mo_annoor, mo_numordor, mo_rigaor) VALUES
  ('ENTTEST', 'R', 2024, 1, 1, 'ART1', 8, 1, CURRENT_DATE, '', 0, 0, 0), ('ENTTEST', 'O', 2024, 2, 1, 'ART1', 4, 1, CURRENT_DATE, '', 0, 0, 0),
  ('ENTTEST', 'H', 2024, 3, 1, 'ART1', 5, 1, CURRENT_DATE, '', 0, 0, 0), ('ENTTEST', 'Y', 2024, 3, 1, 'COMP', 4, 1, CURRENT_DATE, 'H', 2024, 3, 1),
  ('ENTTEST', 'Y', 2024, 3, 2, 'DESCR', 1, 1, CURRENT_DATE, 'H', 2024, 3, 1), ('ENTTEST', '!', 2024, 9, 1, 'ART1', 3, 1, CURRENT_DATE, '', 0, 0, 0);
INSERT INTO leads (codditt, le_codlead, le_descr1, le_conto) VALUES ('ENTTEST', 7, 'Lead Rossi', 1001);
INSERT INTO ordlist (codditt, ol_tipork, ol_progr, ol_conto, ol_codart, ol_magaz, ol_stato) VALUES
  ('ENTTEST', 'O', 1, 2001, 'ART1', 1, 'S'), ('ENTTEST', 'Y', 2, 0, 'COMP', 1, 'S');
INSERT INTO scaden (codditt, sc_conto, sc_annpar, sc_numpar, sc_numrata, sc_datsca, sc_importo, sc_tippaga, sc_flsaldato) VALUES
  ('ENTTEST', 1001, 2024, 1, 1, CURRENT_DATE + 10, 100, 1, 'N'), ('ENTTEST', 1001, 2024, 1, 2, CURRENT_DATE + 20, 100, 2, 'S'),
  ('ENTTEST', 1001, 2024, 1, 3, '2024-01-31', 100, 1, 'S');
INSERT INTO lavoraz (codditt, at_anno, at_numord, at_riga, at_fase, at_codlavo, at_datcons) VALUES ('ENTTEST', 2024, 3, 1, 1, 1, CURRENT_DATE);
INSERT INTO lavcent (codditt, as_anno, as_numord, as_riga, as_fase, as_codcent) VALUES ('ENTTEST', 2024, 3, 1, 1, 5);
INSERT INTO listini (codditt, lc_conto, lc_listino, lc_codart, lc_prezzo, lc_datagg, lc_datscad) VALUES
  ('ENTTEST', 1001, 1, 'ART1', 12, '2024-01-01', '2099-12-31'), ('ENTTEST', 0, 2, 'COMP', 3, '2024-01-01', '2024-06-30');
INSERT INTO sconti (codditt, so_conto, so_codart, so_scont1, so_datagg, so_datscad) VALUES ('ENTTEST', 1001, 'ART1', 5, '2024-01-01', '2099-12-31');"

    ''' <summary>
    ''' Runs before each test: it deletes and then reinserts the rows, so no test depends on what an
    ''' earlier test changed or on the order the tests run in.
    ''' </summary>
    Public Sub New()
        ' operat rows have no company column, so they are removed by the test users' name prefix
        ' instead.
        Db("DELETE FROM operat WHERE ut_nome LIKE 'enttest%'")
        SvuotaDitta(D, "anagra", "artico", "testmag", "movmag", "testord", "movord", "leads", "ordlist", "scaden", "lavoraz", "lavcent",
                    "listini", "sconti", "tabagen", "tabzone", "tabmaga", "tabcaum", "tabcent", "tablavo")
        Db(strDati)
        ' enttest_crm is the user whose operat flag is 'S'; IsCrmUser_NeiDueSensi relies on this.
        Assert.True(oKons.Init(NuovaApp("enttest_crm"), Nothing, Nothing, "TABZONE", False, "", ""))
    End Sub

    Private Function NuovaApp(ByVal strUtente As String) As CLE__APP
        Dim o As New CLE__APP
        o.Ditta = D
        o.User.Nome = strUtente
        Return o
    End Function

    ''' <summary>
    ''' Filters are several conditions joined by §; the call must succeed, and the result is the
    ''' named table of the returned DataSet.
    ''' </summary>
    Private Function Lista(ByVal strTipo As String, ByVal strWhere As String, ByVal strTabella As String) As DataTable
        Dim ds As DataSet = Nothing
        Assert.True(oKons.Apri(strTipo, D, strWhere, ds))
        Return ds.Tables(strTabella)
    End Function

    ' The lists' descriptions and the VAT number / tax code check (a valid pair, a wrong VAT number); quoted text.
    <Fact>
    Public Sub Conto_DescrizioniControlloCodiciETestoQuotato()
        Dim dt As DataTable = Lista("CONTO", "an_conto = 1001", "ANAGRA")
        Assert.Equal(1, dt.Rows.Count)
        Assert.Equal("Agente Uno", dt.Rows(0)("xx_agente"))
        Assert.Equal("Nord", dt.Rows(0)("xx_zona"))
        Assert.Equal("N", dt.Rows(0)("xx_errorecfpi"))
        ' CStrSQL doubles the apostrophe, so a description containing one still matches exactly
        ' one account.
        dt = Lista("CONTO", "an_descr1 = " & CStrSQL("Rossi O'Hara") & "§an_tipo = 'C'", "ANAGRA")
        Assert.Equal(1001, dt.Rows(0)("an_conto"))
        dt = Lista("CONTO", "an_conto = 2001", "ANAGRA")
        Assert.Equal("S", dt.Rows(0)("xx_errorecfpi"))
        Assert.Equal(Drawing.Color.FromArgb(255, 80, 90).ToArgb, dt.Rows(0)("backcolor_an_pariva"))
        ' -1 means no colour: only the VAT number is flagged, not the tax code.
        Assert.Equal(-1, dt.Rows(0)("backcolor_an_codfis"))
    End Sub

    <Fact>
    Public Sub FiltroVuotoEFiltroRifiutato()
        Assert.Equal(2, Lista("CONTO", "1 = 1", "ANAGRA").Rows.Count)
        ' An empty filter returns the same two accounts, 1001 and 2001, as an always-true one.
        Assert.Equal(2, Lista("CONTO", "", "ANAGRA").Rows.Count)
        Dim ds As DataSet = Nothing
        Assert.False(oKons.Apri("CONTO", D, "an_inesistente = 1", ds))
        ' On failure the DataSet is left Nothing, not empty.
        Assert.Null(ds)
        ' The return value is ignored; only the next line's row count matters.
        oKons.Apri("CONTO", D, "1 = 1); DELETE FROM anagra WHERE (1 = 1", ds)   ' the filters run read-only
        Assert.Equal(2, Lista("CONTO", "", "ANAGRA").Rows.Count)
    End Sub

    <Fact>
    Public Sub IsCrmUser_NeiDueSensi()
        Dim b As Boolean = False
        Assert.True(oKons.IsCrmUser(b))
        Assert.True(b)
        Dim oAltro As New CLEDKKONS
        Assert.True(oAltro.Init(NuovaApp("enttest_no"), Nothing, Nothing, "TABZONE", False, "", ""))
        Assert.True(oAltro.IsCrmUser(b))
        Assert.False(b)
    End Sub

    ' The stock figures of all warehouses; per warehouse with the test "below minimum stock"; "below availability".
    <Fact>
    Public Sub Articoli_ModiMagazziniETestEsistenza()
        Dim dt As DataTable = Lista("ARTICOLI", "-1§§ §ar_codart = 'ART1'", "ARTICO")
        Assert.Equal(1, dt.Rows.Count)
        Dim dr As DataRow = dt.Rows(0)
        ' Worked figures: stock 15 = 20 loaded by M less 5 unloaded by B; ordered 9 = O 4 + H 5;
        ' committed 8 = R 8; availability 16 = 15 + 9 − 8; net 7 = 15 − 8.
        Assert.Equal(New Decimal() {15, 9, 8, 0, 16, 7}, {"xx_esist", "xx_ordin", "xx_impeg", "xx_prenot", "xx_dispon", "xx_disponnet"}.Select(Function(c) CDec(dr(c))).ToArray)
        Assert.Equal("Fornitore", dr("xx_forn"))
        Assert.Equal("N", dr("xx_asel"))
        ' per warehouse, stock below the minimum: only the empty warehouse 2
        dt = Lista("ARTICOLI", "0§§2§ar_codart = 'ART1'", "ARTICO")
        Assert.Equal(1, dt.Rows.Count)
        Assert.Equal(2, dt.Rows(0)("xx_magaz"))
        Assert.Equal("Deposito", dt.Rows(0)("xx_desmaga"))
        ' ART1 qualifies because 15 < 16; COMP (stock 10, availability 6) and DESCR do not.
        Assert.Equal(1, Lista("ARTICOLI", "1§1§3§", "ARTICO").Rows.Count)   ' stock < availability: ART1 only
    End Sub

    ' Offers only (with their lead's name); an account without a lead has lead 0.
    <Fact>
    Public Sub Offerte_SoloOfferteConLead()
        ' Delivery dates up to five days ahead keep the CURRENT_DATE offer row inside the filter.
        Dim dt As DataTable = Lista("OFFERTE", "td_tipork='!'§mo_abband='N'§td_annull='N'§td_chiuso='N'§mo_flevas='C'§mo_datcons <= " & CDataSQL(Date.Today.AddDays(5).ToShortDateString), "MOVOFF")
        Assert.Equal(1, dt.Rows.Count)
        Assert.Equal("Lead Rossi", dt.Rows(0)("oxx_codlead"))
        Assert.Equal(9, dt.Rows(0)("otd_numord"))
        ' 2001 is the supplier account; the only lead, 7, points at account 1001.
        Assert.Equal(0, oKons.CercaLeadDaConto("F", 2001, 0, 0, 0, 0))
    End Sub

    ' An order row's residual quantity, stock, net availability and account name.
    <Fact>
    Public Sub Ordini_Giacenze()
        Dim dt As DataTable = Lista("ORDINI", "td_tipork<>'Q'§td_tipork<>'$'§td_tipork<>'V'§td_tipork<>'Y'§td_conto=1001§mo_flevas='C'", "MOVORD")
        Assert.Equal(1, dt.Rows.Count)
        ' Residual 8 is the whole R quantity, with nothing yet fulfilled; net availability 7 =
        ' stock 15 − committed 8.
        Assert.Equal(New Object() {"R", 8D, 15D, 7D, "Rossi O'Hara"}, {"td_tipork", "xx_ordqtares", "xx_ordesist", "xx_orddispnetta", "xx_conto"}.Select(Function(c) dt.Rows(0)(c)).ToArray)
    End Sub

    ' The warehouse columns: the known ones asked for plus the fixed ones; net price; causal's name.
    <Fact>
    Public Sub Magazzino_ColonneEDescrizioni()
        oKons.strCampiSelectMag = "tm_tipork,mm_codart,mm_quant,mm_valore,tm_inesistente,"
        ' The | form gives alternative values for one column. Only the M and B rows of ART1 pass:
        ' W is not among the types.
        Dim dt As DataTable = Lista("MAGAZZINO", "tm_tipork|='J'|='L'|='M'|='B'§mm_codart='ART1'§tm_datdoc>" & CDataSQL("01/01/2024"), "MOVMAG")
        Assert.Equal(2, dt.Rows.Count)
        Assert.True(dt.Columns.Contains("mm_valore") AndAlso dt.Columns.Contains("tm_flfatt") AndAlso Not dt.Columns.Contains("mm_causale"))
        ' Net price 9 = price 10 less the row's 10% discount.
        Assert.Equal(9D, CDec(dt.Select("tm_tipork = 'B'")(0)("xx_magprznet")))
        Assert.Equal("Carico", Lista("MAGAZZINO", "tm_tipork='M'§mm_riga=1", "MOVMAG").Rows(0)("xx_magcausale"))
    End Sub

    ' Stock of a proposal's article; processing centre, processing and article names; price list article name.
    <Fact>
    Public Sub Proposte_Lavorazioni_Listini_Descrizioni()
        Dim dt As DataTable = Lista("PROPOSTE", "ol_tipork<>'Y'§ol_stato='S'", "ORDLIST")
        Assert.Equal(1, dt.Rows.Count)
        ' Only the O proposal passes the filter, and its article ART1 has stock 15.
        Assert.Equal(15D, CDec(dt.Rows(0)("xx_propesist")))
        dt = Lista("LAVORAZIONI", "at_flevas='C'§at_terzista|='N'|='I'§mo_datcons <= " & CDataSQL(Date.Today.ToShortDateString), "LAVORAZ")
        Assert.Equal(1, dt.Rows.Count)
        ' The centre and the processing come from order 2024/3 row 1, phase 1; the article comes
        ' from that order's H row.
        Assert.Equal(New Object() {"Reparto", "Taglio", "ART1"}, {"xx_codcent", "xx_codlavo", "xx_lavcodart"}.Select(Function(c) dt.Rows(0)(c)).ToArray)
        Dim strOggi As String = CDataSQL(Date.Today.ToShortDateString)
        ' Only account 1001's list is current; the account-0 COMP list expired on 2024-06-30.
        dt = Lista("LISTINI", "lc_conto='1001'§lc_datagg<=" & strOggi & "§lc_datscad>=" & strOggi, "LISTINI")
        Assert.Equal(1, dt.Rows.Count)
        Assert.Equal("Articolo uno", dt.Rows(0)("xx_listcodart"))
    End Sub

    ' Rows of two types and accounts can't be fulfilled together.
    <Fact>
    Public Sub EvadiOrdini_RigheDiversi()
        Dim strCond As String = ""
        ' The R row (account 1001) and the O row (account 2001) differ in both type and account.
        Assert.False(oKons.OrdPreparaQueryRigheEvadi(Lista("ORDINI", "td_tipork|='R'|='O'", "MOVORD").Select(""), strCond))
    End Sub

    <Fact>
    Public Sub OrdineFattibile_RigheMateriali()
        Dim dtMat As New DataTable
        ' Fills the caller's dtMat with the materials of order H 2024, series "", number 3, row 1.
        Assert.True(oKons.OrdineFattibile("H", 2024, "", 3, 1, dtMat))
        Assert.Equal(1, dtMat.Rows.Count)   ' the descriptive article is left out
        ' COMP: residual 4 is the material quantity; net availability 6 = stock 10 − 4 committed.
        Assert.True(dtMat.Rows(0)("mo_flevas") = "C" AndAlso CDec(dtMat.Rows(0)("xx_resid")) = 4 AndAlso CDec(dtMat.Rows(0)("xx_dispnetta")) = 6)
        ' The descriptive article is excluded by default, so clearing this flag adds the DESCR
        ' row.
        oKons.bNoArtDescrittivi = False
        Assert.True(oKons.OrdineFattibile("H", 2024, "", 3, 1, dtMat))
        Assert.Equal(2, dtMat.Rows.Count)
    End Sub

    ' Documents of two types are refused; a document invoiced since it was read is not invoiced again.
    <Fact>
    Public Sub FatturaDocumenti_TipiDiversiEGiaFatturati()
        Dim dt As DataTable = Lista("MAGAZZINO", "tm_tipork|='M'|='B'", "MOVMAG")
        Dim dtDocu As DataTable = Nothing, dtFatture As DataTable = Nothing
        ' Select("") takes both the M and the B rows.
        Assert.False(oKons.MagDocuPerFatturazione(dt.Select(""), dtDocu))   ' two types
        Assert.True(oKons.MagDocuPerFatturazione(dt.Select("tm_tipork = 'B'"), dtDocu))
        Assert.True(oKons.MagFatturaDocumenti(dtDocu, "D", 2024, "", New Date(2024, 4, 30), dtFatture))
        Assert.False(oKons.MagFatturaDocumenti(dtDocu, "D", 2024, "", New Date(2024, 4, 30), dtFatture))   ' already invoiced
        Assert.Equal(1L, Valore("SELECT COUNT(*) FROM testmag WHERE codditt = @p0 AND tm_tipork = 'D'", D))
    End Sub

    ' Rows that are not open picking notes are not fulfilled.
    <Fact>
    Public Sub NotePrelievo_NonDaEvadere()
        Dim dtNote As DataTable = Nothing
        ' B is a delivery note, not a picking note (W), so nothing qualifies and dtNote stays
        ' Nothing.
        Assert.False(oKons.MagNotePrelPerEvasione(Lista("MAGAZZINO", "tm_tipork='B'", "MOVMAG").Select(""), dtNote))
        Assert.Null(dtNote)
    End Sub

    ' The value of an edited row is recomputed with its discounts.
    <Fact>
    Public Sub ModificaRigaVeboll_ValoreConSconti()
        oKons.strCampiSelectMag = ""
        ' This is the B row with quantity 5 and a 10% discount.
        Dim dr As DataRow = Lista("MAGAZZINO", "tm_tipork='B'§mm_riga=1", "MOVMAG").Rows(0)
        dr("mm_prezzo") = 20D
        Assert.True(oKons.ModificaRigaVeboll(dr))
        Assert.Equal(90D, CDec(dr("mm_valore")))
        Assert.Equal(90D, CDec(Valore("SELECT mm_valore FROM movmag WHERE codditt = @p0 AND mm_tipork = 'B' AND mm_riga = 1", D)))
    End Sub
End Class
