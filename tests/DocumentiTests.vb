Imports System.Windows.Forms

' Jobs of the console FRMDKKONS on offers, orders, warehouse documents, proposals, deadlines, processing, price lists
' and discounts, through the console made by the start, with rows the tests insert.
Public Class DocumentiTests

    Private Shared ReadOnly Oggi As Date = Date.Today
    Private Shared ReadOnly A As Integer = Date.Today.Year
    Private Shared ReadOnly DataFlusso As String = Date.Today.ToString("dd/MM/yyyy")

    ' A fresh console on a company holding only the rows the test inserts.
    Private Shared Function Nuova() As FRMDKKONS
        Svuota("testord", "movord", "testmag", "movmag", "ordlist", "scaden", "lavoraz", "lavcent", "listini", "sconti")
        Return Console()
    End Function

    ' An order head (an offer when strTipo = "!") of year A, series "A", account/lead nConto, rows 1..nRighe.
    Private Shared Sub Ordine(ByVal strTipo As String, ByVal nNum As Integer, Optional ByVal nRighe As Integer = 1, Optional ByVal nConto As Integer = 55)
        Db("INSERT INTO testord (codditt, td_tipork, td_anno, td_serie, td_numord, td_conto, td_datord, td_codlead, td_rilasciato)" &
           " VALUES (@p0, @p1, @p2, 'A', @p3, @p4, @p5, @p4, 'S')", DITTA, strTipo, A, nNum, nConto, Oggi)
        For r As Integer = 1 To nRighe
            Db("INSERT INTO movord (codditt, mo_tipork, mo_anno, mo_serie, mo_numord, mo_riga, mo_codart, mo_datcons, mo_quant)" &
               " VALUES (@p0, @p1, @p2, 'A', @p3, @p4, 'ART', @p5, 10)", DITTA, strTipo, A, nNum, r, Oggi)
        Next
    End Sub

    ' Commitments Y nNum (nRighe rows) of the production order H 5 row 1.
    Private Shared Sub Impegni(ByVal nNum As Integer, ByVal nRighe As Integer)
        Ordine("Y", nNum, nRighe)
        Db("UPDATE movord SET mo_tiporkor = 'H', mo_annoor = @p1, mo_serieor = 'A', mo_numordor = 5, mo_rigaor = 1" &
           " WHERE codditt = @p0 AND mo_tipork = 'Y'", DITTA, A)
    End Sub

    ' A warehouse document of year A, series "A", account 55, dated today, rows 1..nRighe.
    Private Shared Sub Documento(ByVal strTipo As String, ByVal nNum As Integer, Optional ByVal nRighe As Integer = 1)
        Db("INSERT INTO testmag (codditt, tm_tipork, tm_anno, tm_serie, tm_numdoc, tm_conto, tm_datdoc) VALUES (@p0, @p1, @p2, 'A', @p3, 55, @p4)",
           DITTA, strTipo, A, nNum, Oggi)
        For r As Integer = 1 To nRighe
            Db("INSERT INTO movmag (codditt, mm_tipork, mm_anno, mm_serie, mm_numdoc, mm_riga, mm_codart, mm_quant) VALUES (@p0, @p1, @p2, 'A', @p3, @p4, 'ART', 1)",
               DITTA, strTipo, A, nNum, r)
        Next
    End Sub

    Private Shared Sub Proposta(ByVal strTipo As String, ByVal nProgr As Integer, Optional ByVal strStato As String = "S", Optional ByVal nOlProgr As Integer = 0)
        Db("INSERT INTO ordlist (codditt, ol_tipork, ol_progr, ol_conto, ol_codart, ol_datcons, ol_stato, ol_olprogr) VALUES (@p0, @p1, @p2, 55, 'ART', @p3, @p4, @p5)",
           DITTA, strTipo, nProgr, Oggi, strStato, nOlProgr)
    End Sub

    ' An instalment of account 55, match A/"P"/9 (sc_numrata nRata).
    Private Shared Sub Scadenza(ByVal nRata As Integer, ByVal dScad As Date, Optional ByVal strSaldato As String = "N", Optional ByVal nTipPaga As Integer = 1,
                                Optional ByVal nNumReg As Integer = 0, Optional ByVal nRgSaldato As Integer = 0)
        Db("INSERT INTO scaden (codditt, sc_conto, sc_annpar, sc_alfpar, sc_numpar, sc_numrata, sc_datsca, sc_importo, sc_tippaga, sc_flsaldato, sc_datreg," &
           " sc_numreg, sc_dtsaldato, sc_rgsaldato) VALUES (@p0, 55, @p1, 'P', 9, @p2, @p3, 100, @p4, @p5, @p6, @p7, @p6, @p8)",
           DITTA, A, nRata, dScad, nTipPaga, strSaldato, Oggi, nNumReg, nRgSaldato)
    End Sub

    ' Phases 1..nFasi of the production order H 5 row 1.
    Private Shared Sub Lavorazione(ByVal nFasi As Integer)
        For f As Integer = 1 To nFasi
            Db("INSERT INTO lavoraz (codditt, at_anno, at_serie, at_numord, at_riga, at_fase, at_datcons, at_dtminima) VALUES (@p0, @p1, 'A', 5, 1, @p2, @p3, @p3)",
               DITTA, A, f, Oggi)
        Next
    End Sub

    Private Shared Sub Clic(ByVal gestore As Action(Of Object, DevExpress.XtraBars.ItemClickEventArgs))
        gestore(Nothing, Nothing)
    End Sub

    ' The last program asked for: program/class, strParam, modal flag.
    Private Shared Function Programma(ByVal frm As FRMDKKONS) As String
        Dim r As NTSRichiestaProgramma = Ultima(frm)
        Return r.strProg & "/" & r.strClass & "|" & r.strParam & "|" & r.bFlag1
    End Function

    ' The mode fields FRMDKSEOR shows: fulfilled and order date (orders), state (proposals); delivery date in both.
    Private Shared Function CampiSeor(ByVal d As Object) As String
        Return String.Join(" ", {"cbEvaso", "edDataDa", "cbStato", "edDatConsDa"}.Where(Function(c) CBool(CallByName(d, c, CallType.Get).Visible)))
    End Function

    ' ---- Offers ----

    ' "Seleziona" opens FRMDKSEOF; its default filter loads the open offer rows (the tab's first visit loads its default too).
    <Fact>
    Public Sub SelezioneOfferte()
        Using frm As FRMDKKONS = Nuova()
            Ordine("!", 7, 2)
            Ordine("R", 8)
            Db("UPDATE movord SET mo_datconf = @p1 WHERE codditt = @p0", DITTA, Oggi)
            Seleziona(Sub() frm.cmdOffSelez_Click(Nothing, EventArgs.Empty))
            Assert.Equal("1,2", Righe(frm.grvOff, "omo_riga"))
            Assert.Equal(Oggi, Cella(frm.grvOff, "omo_datconf", 0))
            Assert.Equal("7", CLN__STD.NTSCStr(frm.grvOff.NTSGetCurrentDataRow()("otd_numord")))
            Assert.Equal("mo_flevas = 'C'§td_chiuso = 'N'§td_datord >= '" & A & "-01-01'§mo_datcons >= '" & A & "-01-01'", frm.arOff(frm.nOffQueryCorrente))
            Assert.Equal("2/2", frm.lbOffPosiz.Text)
        End Using
    End Sub

    ' "Apri offerta" opens the offer manager on the focused offer; "Nuova offerta" with no parameter.
    <Fact>
    Public Sub ApriNuovaOfferta()
        Using frm As FRMDKKONS = Nuova()
            Ordine("!", 7)
            frm.OffCaricaGriglia("1 = 1", False)
            Clic(AddressOf frm.tlbOffApriDoc_ItemClick)
            Dim m As String = CStr(Not frm.tlbNoModal.Checked)
            Assert.Equal("BSCRGSOF/CLSCRGSOF|APRI;" & A & ";A;000000007;000000000;|" & m, Programma(frm))
            Clic(AddressOf frm.tlbOffNuovoDoc_ItemClick)
            Assert.Equal("BSCRGSOF/CLSCRGSOF||" & m, Programma(frm))
        End Using
    End Sub

    ' A CRM operator generates the customer commitment from an open, released offer.
    <Fact>
    Public Sub ImpegnoDaOfferta()
        Db("DELETE FROM operat WHERE ut_nome = 'admin'")
        Db("INSERT INTO operat (ut_nome, ut_crm) VALUES ('admin', 'S')")
        Try
            Using frm As FRMDKKONS = Nuova()
                Ordine("!", 7)
                frm.OffCaricaGriglia("1 = 1", False)
                Clic(AddressOf frm.tlbOffGeneraIC_ItemClick)
                Assert.Equal("SytaVan/FRMCRGNIC|NUOV;" & A & ";A;000000007;000000000;|True", Programma(frm))
                Assert.Equal("BNCRGNIC", Ultima(frm).strDll)
            End Using
        Finally
            Db("DELETE FROM operat WHERE ut_nome = 'admin'")
        End Try
    End Sub

    ' Refusals of the job above, in the code's order: operator not CRM, no offer row, fulfilled, cancelled, refused, not released.
    <Fact>
    Public Sub ImpegnoDaOfferta_Rifiuti()
        Db("DELETE FROM operat WHERE ut_nome = 'admin'")
        Try
            Using frm As FRMDKKONS = Nuova()
                Clic(AddressOf frm.tlbOffGeneraIC_ItemClick)
                Assert.Contains("Operatore non definito come utente CRM", CLE__APP.Messaggi.Last)
                Db("INSERT INTO operat (ut_nome, ut_crm) VALUES ('admin', 'S')")
                Clic(AddressOf frm.tlbOffGeneraIC_ItemClick)
                Assert.Equal("Posizionarsi prima su una riga della griglia offerte", CLE__APP.Messaggi.Last)
                Ordine("!", 7)
                For Each p As String() In {New String() {"td_flevas = 'S'", "L'offerta è già stata evasa"},
                                           New String() {"td_flevas = 'N', td_annull = 'S'", "L'offerta è stata annullata"},
                                           New String() {"td_annull = 'N', td_abband = 'S'", "L'offerta è stata rifiutata"},
                                           New String() {"td_abband = 'N', td_rilasciato = 'N'", "L'offerta non è stata rilasciata"}}
                    Db("UPDATE testord SET " & p(0) & " WHERE codditt = @p0", DITTA)
                    frm.OffCaricaGriglia("1 = 1", False)
                    Clic(AddressOf frm.tlbOffGeneraIC_ItemClick)
                    Assert.Equal(p(1), CLE__APP.Messaggi.Last)
                Next
                Assert.Empty(Richieste(frm))
            End Using
        Finally
            Db("DELETE FROM operat WHERE ut_nome = 'admin'")
        End Try
    End Sub

    ' The document flow of the focused offer.
    <Fact>
    Public Sub FlussoOfferta()
        Using frm As FRMDKKONS = Nuova()
            Ordine("!", 7)
            frm.OffCaricaGriglia("1 = 1", False)
            Clic(AddressOf frm.tlbOffProdVisFlusso_ItemClick)
            Assert.Equal("BS__FLDO/CLS__FLDO|APRI;!;" & A & ";A;000000007;000000055;" & DataFlusso & ";000000000;0000;0000; ;000000000;0000;7|" &
                         CStr(Not frm.tlbNoModal.Checked), Programma(frm))
        End Using
    End Sub

    ' ---- Orders ----

    ' "Seleziona" opens FRMDKSEOR in order mode; its default (open rows) loads the orders, not the offers.
    <Fact>
    Public Sub SelezioneOrdini()
        Using frm As FRMDKKONS = Nuova()
            Ordine("R", 8, 2)
            Ordine("!", 7)
            Ordine("O", 9)
            Db("UPDATE movord SET mo_flevas = 'S' WHERE codditt = @p0 AND mo_tipork = 'O'", DITTA)
            Dim strCampi As String = ""
            Seleziona(Sub() frm.cmdOrdSelez_Click(Nothing, EventArgs.Empty), Sub(d) strCampi = CampiSeor(d))
            Assert.Equal("cbEvaso edDataDa edDatConsDa", strCampi)
            Assert.Equal("mo_flevas = 'C'", frm.arOrd(frm.nOrdQueryCorrente))
            Assert.Equal("R,R", Righe(frm.grvOrd, "td_tipork"))
            Assert.Equal("1,2", Righe(frm.grvOrd, "mo_riga"))
        End Using
    End Sub

    ' "Apri ordine" hands the grid's documents (Y as H) and the focused one; "Nuovo ordine" nothing.
    <Fact>
    Public Sub ApriNuovoOrdine()
        Using frm As FRMDKKONS = Nuova()
            Ordine("R", 8, 2)
            Impegni(9, 1)
            frm.OrdCaricaGriglia("1 = 1", False)
            frm.grvOrd.FocusedRowHandle = 2
            Clic(AddressOf frm.tlbOrdApriDoc_ItemClick)
            Dim r As NTSRichiestaProgramma = Ultima(frm)
            Assert.Equal("BSORGSOR/CLSORGSOR||" & CStr(Not frm.tlbNoModal.Checked), Programma(frm))
            Dim dt As DataTable = CType(r.oPar.ctlPar1, DataTable)
            Assert.Equal("R;" & A & ";A;8|H;" & A & ";A;9", String.Join("|", dt.Rows.Cast(Of DataRow).Select(Function(x) String.Join(";", x.ItemArray))))
            Assert.Equal("H;" & A & ";A;9", r.oPar.strPar5)
            Clic(AddressOf frm.tlbOrdNuovoDoc_ItemClick)
            Assert.Null(Ultima(frm).oPar)
            Assert.Equal("BSORGSOR/CLSORGSOR||" & CStr(Not frm.tlbNoModal.Checked), Programma(frm))
        End Using
    End Sub

    ' Ticks every row of the focused order only.
    <Fact>
    Public Sub TuttoLOrdine()
        Using frm As FRMDKKONS = Nuova()
            Ordine("R", 8, 2)
            Ordine("R", 9)
            frm.OrdCaricaGriglia("1 = 1", False)
            Clic(AddressOf frm.tlbOrdStessoOrdine_ItemClick)
            Assert.Equal("S,S,N", Righe(frm.grvOrd, "xx_osel"))
        End Using
    End Sub

    ' The commitments of the focused production-order row replace the grid.
    <Fact>
    Public Sub ImpegniCollegati()
        Using frm As FRMDKKONS = Nuova()
            Ordine("H", 5)
            Impegni(6, 2)
            frm.OrdCaricaGriglia("td_tipork = 'H'", False)
            Clic(AddressOf frm.tlbOrdProdVisImpegni_ItemClick)
            Assert.Equal("Y,Y", Righe(frm.grvOrd, "td_tipork"))
            Assert.Equal("mo_tiporkor='H'§mo_annoor=" & A & "§mo_serieor='A'§mo_numordor='5'§mo_rigaor='1'", frm.arOrd(frm.nOrdQueryCorrente))
        End Using
    End Sub

    ' The processing phases of the focused production-order row.
    <Fact>
    Public Sub LavorazioniCollegate()
        Using frm As FRMDKKONS = Nuova()
            Ordine("H", 5)
            Lavorazione(2)
            frm.OrdCaricaGriglia("1 = 1", False)
            Clic(AddressOf frm.tlbOrdProdVisLavor_ItemClick)
            Assert.Equal("1,2", Righe(frm.grvLav, "at_fase"))
        End Using
    End Sub

    ' The document flow of the focused order row.
    <Fact>
    Public Sub FlussoOrdine()
        Using frm As FRMDKKONS = Nuova()
            Ordine("R", 8)
            frm.OrdCaricaGriglia("1 = 1", False)
            Clic(AddressOf frm.tlbOrdProdVisFlusso_ItemClick)
            Assert.Equal("BS__FLDO/CLS__FLDO|APRI;R;" & A & ";A;000000008;000000055;" & DataFlusso & ";000000000;0000;0000; ;000000000;0000;1|" &
                         CStr(Not frm.tlbNoModal.Checked), Programma(frm))
        End Using
    End Sub

    ' Commitments, processing and flow refused on rows of the wrong type: commitments and processing only for H, the flow not for H.
    <Fact>
    Public Sub TipoNonAmmesso()
        Using frm As FRMDKKONS = Nuova()
            Ordine("R", 8)
            Ordine("H", 5)
            frm.OrdCaricaGriglia("1 = 1", False)
            frm.grvOrd.FocusedRowHandle = 1 ' R
            Clic(AddressOf frm.tlbOrdProdVisImpegni_ItemClick)
            Clic(AddressOf frm.tlbOrdProdVisLavor_ItemClick)
            frm.grvOrd.FocusedRowHandle = 0 ' H
            Clic(AddressOf frm.tlbOrdProdVisFlusso_ItemClick)
            Dim t As String = "Posizionarsi prima su una riga della griglia ordini/impegni di tipo 'Ordine di produzione'"
            Assert.Equal({t, t, "Funzione non disponibile per questo tipo di documento"}, CLE__APP.Messaggi.Skip(CLE__APP.Messaggi.Count - 3))
            Assert.Equal("H,R", Righe(frm.grvOrd, "td_tipork"))
            Assert.Null(frm.dsLav)
            Assert.Empty(Richieste(frm))
        End Using
    End Sub

    ' The warehouse rows that fulfilled the focused order row.
    <Fact>
    Public Sub DettaglioEvasione()
        Using frm As FRMDKKONS = Nuova()
            Ordine("R", 8)
            Documento("B", 3, 2)
            Documento("B", 4)
            Db("UPDATE movmag SET mm_ortipo = 'R', mm_oranno = @p1, mm_orserie = 'A', mm_ornum = 8, mm_orriga = 1 WHERE codditt = @p0 AND mm_numdoc = 3",
               DITTA, A)
            frm.OrdCaricaGriglia("1 = 1", False)
            Clic(AddressOf frm.tlbOrdProdDettEvasione_ItemClick)
            Assert.Equal("3,3", Righe(frm.grvMag, "tm_numdoc"))
            Assert.Equal("1/1", frm.lbMagPosiz.Text)
        End Using
    End Sub

    ' ---- Warehouse ----

    ' "Seleziona" opens FRMDKSEDO; its default loads this year's documents except picking notes.
    <Fact>
    Public Sub SelezioneDocumenti()
        Using frm As FRMDKKONS = Nuova()
            Documento("B", 3, 2)
            Documento("W", 4)
            Seleziona(Sub() frm.cmdMagSelez_Click(Nothing, EventArgs.Empty))
            Assert.Equal("tm_datdoc >= '" & A & "-01-01'", frm.arMag(frm.nMagQueryCorrente))
            Assert.Equal("B,B", Righe(frm.grvMag, "tm_tipork"))
            Assert.Equal("1/1", frm.lbMagPosiz.Text)
        End Using
    End Sub

    ' "Apri documento" hands the grid's documents (U as T) and the focused one; "Nuovo documento" nothing.
    <Fact>
    Public Sub ApriNuovoDocumento()
        Using frm As FRMDKKONS = Nuova()
            Documento("B", 4)
            Documento("T", 3)
            Documento("U", 3)
            frm.MagCaricaGriglia("1 = 1", False)
            frm.grvMag.FocusedRowHandle = 2
            Clic(AddressOf frm.tlbMagApriDoc_ItemClick)
            Dim r As NTSRichiestaProgramma = Ultima(frm)
            Assert.Equal("BSVEBOLL/CLSVEBOLL||" & CStr(Not frm.tlbNoModal.Checked), Programma(frm))
            Dim dt As DataTable = CType(r.oPar.ctlPar1, DataTable)
            Assert.Equal("B;" & A & ";A;4|T;" & A & ";A;3", String.Join("|", dt.Rows.Cast(Of DataRow).Select(Function(x) String.Join(";", x.ItemArray))))
            Assert.Equal("T;" & A & ";A;3", r.oPar.strPar5)
            Assert.Equal("B,T,T", Righe(frm.grvMag, "tm_tipork"))
            Clic(AddressOf frm.tlbMagNuovoDoc_ItemClick)
            Assert.Null(Ultima(frm).oPar)
            Assert.Equal("BSVEBOLL/CLSVEBOLL||" & CStr(Not frm.tlbNoModal.Checked), Programma(frm))
        End Using
    End Sub

    ' "Nuova fattura differita" opens the interactive deferred invoicing.
    <Fact>
    Public Sub NuovaFatturaDifferita()
        Using frm As FRMDKKONS = Nuova()
            Clic(AddressOf frm.tlbMagNuovaFattDiff_ItemClick)
            Assert.Equal("BSVEFDIN/CLSVEFDIN||" & CStr(Not frm.tlbNoModal.Checked), Programma(frm))
            Assert.Equal("Fatturazione differita interattiva", Ultima(frm).strTitle)
        End Using
    End Sub

    ' Ticks every row of the focused document only.
    <Fact>
    Public Sub TuttoIlDocumento()
        Using frm As FRMDKKONS = Nuova()
            Documento("B", 3, 2)
            Documento("B", 4)
            frm.MagCaricaGriglia("1 = 1", False)
            Clic(AddressOf frm.tlbMagStessoDoc_ItemClick)
            Assert.Equal("S,S,N", Righe(frm.grvMag, "xx_sel"))
        End Using
    End Sub

    ' The document flow of the focused warehouse row.
    <Fact>
    Public Sub FlussoDocumento()
        Using frm As FRMDKKONS = Nuova()
            Documento("B", 3)
            frm.MagCaricaGriglia("1 = 1", False)
            Clic(AddressOf frm.tlbMagVisFlusso_ItemClick)
            Assert.Equal("BS__FLDO/CLS__FLDO|APRI;B;" & A & ";A;000000003;000000055;" & DataFlusso & ";000000000;0000;0000; ;000000000;0000;1|" &
                         CStr(Not frm.tlbNoModal.Checked), Programma(frm))
        End Using
    End Sub

    ' ---- Proposals ----

    ' "Seleziona" opens FRMDKSEOR in proposal mode; its default loads the proposals not yet ordered.
    <Fact>
    Public Sub SelezioneProposte()
        Using frm As FRMDKKONS = Nuova()
            Proposta("O", 5)
            Proposta("H", 6, " ")
            Proposta("O", 7, "T")
            Dim strTitolo As String = ""
            Seleziona(Sub() frm.cmdPropSelez_Click(Nothing, EventArgs.Empty), Sub(d) strTitolo = d.Text & "|" & CampiSeor(d))
            Assert.Equal("SELEZIONE PROPOSTE D'ORDINE|cbStato edDatConsDa", strTitolo)
            Assert.Equal("ol_stato <> 'T'", frm.arProp(frm.nPropQueryCorrente))
            Assert.Equal("6,5", Righe(frm.grvProp, "ol_progr"))
        End Using
    End Sub

    ' "Apri proposta" by type and progressive (Y by its production proposal as H); "Nuova" with nothing.
    <Fact>
    Public Sub ApriNuovaProposta()
        Using frm As FRMDKKONS = Nuova()
            Proposta("O", 5)
            Proposta("Y", 7, "S", 3)
            frm.PropCaricaGriglia("1 = 1", False)
            Dim m As String = CStr(Not frm.tlbNoModal.Checked)
            Clic(AddressOf frm.tlbPropApriProp_ItemClick)
            Assert.Equal("BSORGSOL/CLSORGSOL|APRI;O;000000005;|" & m, Programma(frm))
            frm.grvProp.FocusedRowHandle = 1
            Clic(AddressOf frm.tlbPropApriProp_ItemClick)
            Assert.Equal("BSORGSOL/CLSORGSOL|APRI;H;000000003;|" & m, Programma(frm))
            Clic(AddressOf frm.tlbPropNuovoProp_ItemClick)
            Assert.Equal("BSORGSOL/CLSORGSOL||" & m, Programma(frm))
        End Using
    End Sub

    ' The ticked proposals of one type go to the order generation (shown: licence bit clear), then the grid reloads.
    <Fact>
    Public Sub GeneraOrdini()
        Using frm As FRMDKKONS = Nuova()
            Proposta("O", 5)
            Proposta("O", 6)
            Proposta("H", 8)
            Assert.True(frm.tlbPropEvadiProp.Visible)
            frm.PropCaricaGriglia("1 = 1", False)
            Spunta(frm, 1)
            Assert.True(frm.grvProp.EditCell(2, "xx_psel", "S"))
            Clic(AddressOf frm.tlbPropEvadiProp_ItemClick)
            Assert.Equal("BSORGNOR/CLSORGNOR|ELAB;O;5,6;|True", Programma(frm))
            Assert.Equal("N,N,N", Righe(frm.grvProp, "xx_psel"))
        End Using
    End Sub

    ' Refusals of the job above: nothing ticked; types mixed.
    <Fact>
    Public Sub GeneraOrdini_Rifiuti()
        Using frm As FRMDKKONS = Nuova()
            Proposta("O", 5)
            Proposta("H", 8)
            frm.PropCaricaGriglia("1 = 1", False)
            Clic(AddressOf frm.tlbPropEvadiProp_ItemClick)
            Assert.Equal("Selezionare almeno una riga.", CLE__APP.Messaggi.Last)
            Spunta(frm, 0)
            frm.grvProp.EditCell(1, "xx_psel", "S")
            Clic(AddressOf frm.tlbPropEvadiProp_ItemClick)
            Assert.Equal("Non è possibile selezionare tipologie di documenti diverse.", CLE__APP.Messaggi.Last)
            Assert.Empty(Richieste(frm))
        End Using
    End Sub

    ' From the product cell of one proposal, one click on the tick cell of another focuses that column and ticks it.
    <Fact>
    Public Sub SpuntaAlClic()
        Using frm As FRMDKKONS = Nuova()
            Proposta("O", 1)
            Proposta("O", 2)
            frm.PropCaricaGriglia("1 = 1", False)
            Clicca(frm, frm.grvProp, 0, "ol_codart")
            Assert.False(frm.grvProp.Enabled)
            Clicca(frm, frm.grvProp, 1, "xx_psel")
            Assert.Equal("xx_psel", frm.grvProp.FocusedColumn.Name)
            Assert.Equal("N,S", Righe(frm.grvProp, "xx_psel"))
        End Using
    End Sub

    ' Ticks a proposal as the user does: the grid is editable only once the focus moves onto the tick column.
    Private Shared Sub Spunta(ByVal frm As FRMDKKONS, ByVal nRiga As Integer)
        frm.grvProp.FocusedColumn = frm.ol_tipork
        Assert.True(frm.grvProp.EditCell(nRiga, "xx_psel", "S"))
    End Sub

    ' ---- Deadlines ----

    ' "Seleziona" opens FRMDKSESC; its default loads the unsettled instalments.
    <Fact>
    Public Sub SelezioneScadenze()
        Using frm As FRMDKKONS = Nuova()
            Scadenza(1, Oggi)
            Scadenza(2, Oggi, "S")
            Seleziona(Sub() frm.cmdScadSelez_Click(Nothing, EventArgs.Empty))
            Assert.Equal("sc_flsaldato = 'N'§sc_codincdiff = 0", frm.arScad(frm.nScadQueryCorrente))
            Assert.Equal("1", Righe(frm.grvScad, "sc_numrata"))
        End Using
    End Sub

    ' The RB box reloads the current filter adding the issued RB not yet due; with no filter it does nothing.
    <Fact>
    Public Sub RbEmesseNonScadute()
        Using frm As FRMDKKONS = Nuova()
            Scadenza(1, Oggi)
            Scadenza(2, Oggi.AddDays(10), "S", 2)
            frm.ckRbEmesseNoScad.Checked = True
            Assert.Null(frm.dsScad)
            frm.ckRbEmesseNoScad.Checked = False
            frm.ScadCaricaGriglia("sc_flsaldato = 'N'", False, False)
            Assert.Equal("1", Righe(frm.grvScad, "sc_numrata"))
            frm.ckRbEmesseNoScad.Checked = True
            Assert.Equal("1,2", Righe(frm.grvScad, "sc_numrata"))
            frm.ckRbEmesseNoScad.Checked = False
            Assert.Equal("1", Righe(frm.grvScad, "sc_numrata"))
        End Using
    End Sub

    ' The journal entry of the instalment and of its payment, a new entry; refused without either.
    <Fact>
    Public Sub PrimaNota()
        Using frm As FRMDKKONS = Nuova()
            Scadenza(1, Oggi, nNumReg:=42)
            Scadenza(2, Oggi.AddDays(1), "S", nRgSaldato:=7)
            frm.ScadCaricaGriglia("1 = 1", False, False)
            Dim m As String = CStr(Not frm.tlbNoModal.Checked)
            Dim d As String = Oggi.ToShortDateString
            Clic(AddressOf frm.tlbScadApriCG_ItemClick)
            Assert.Equal("BSCGPRIN/CLSCGPRIN|APRI;" & d & ";000042|" & m, Programma(frm))
            Clic(AddressOf frm.tlbScadApriCGpag_ItemClick)
            Assert.Equal("La scadenza non è sadata", CLE__APP.Messaggi.Last)
            frm.grvScad.FocusedRowHandle = 1
            Clic(AddressOf frm.tlbScadApriCGpag_ItemClick)
            Assert.Equal("BSCGPRIN/CLSCGPRIN|APRI;" & d & ";000007|" & m, Programma(frm))
            Clic(AddressOf frm.tlbScadApriCG_ItemClick)
            Assert.Equal("La scadenza non è stata generata da prima nota", CLE__APP.Messaggi.Last)
            Clic(AddressOf frm.tlbScadApriNuovaCG_ItemClick)
            Assert.Equal("BSCGPRIN/CLSCGPRIN||" & m, Programma(frm))
            Assert.Equal(3, Richieste(frm).Count)
        End Using
    End Sub

    ' The document flow of the focused instalment.
    <Fact>
    Public Sub FlussoScadenza()
        Using frm As FRMDKKONS = Nuova()
            Scadenza(3, Oggi)
            frm.ScadCaricaGriglia("1 = 1", False, False)
            Clic(AddressOf frm.tlbScadVisFlusso_ItemClick)
            Assert.Equal("BS__FLDO/CLS__FLDO|APRI; ;0000; ;999999999;000000055;          ;000000000;0000;" & A & ";P;000000009;0003;6|" &
                         CStr(Not frm.tlbNoModal.Checked), Programma(frm))
        End Using
    End Sub

    ' ---- Processing ----

    ' "Seleziona" opens FRMDKSELA; its default loads the open phases from this year on.
    <Fact>
    Public Sub SelezioneLavorazioni()
        Using frm As FRMDKKONS = Nuova()
            Lavorazione(2)
            Db("UPDATE lavoraz SET at_flevas = 'S' WHERE codditt = @p0 AND at_fase = 2", DITTA)
            Seleziona(Sub() frm.cmdLavSelez_Click(Nothing, EventArgs.Empty))
            Assert.Equal("1", Righe(frm.grvLav, "at_fase"))
            Assert.Equal("at_flevas = 'C'§at_dtminima >= '" & A & "-01-01'§at_datcons >= '" & A & "-01-01'", frm.arLav(frm.nLavQueryCorrente))
        End Using
    End Sub

    ' "Apri documento" opens the production order of the focused phase.
    <Fact>
    Public Sub ApriOrdineProduzione()
        Using frm As FRMDKKONS = Nuova()
            Lavorazione(1)
            frm.LavCaricaGriglia("1 = 1", False)
            Clic(AddressOf frm.tlbLavApriDoc_ItemClick)
            Assert.Equal("BSORGSOR/CLSORGSOR|APRI;H;" & A & ";A;000000005;|" & CStr(Not frm.tlbNoModal.Checked), Programma(frm))
        End Using
    End Sub

    ' The commitments of the focused phase's production-order row replace the order grid.
    <Fact>
    Public Sub ImpegniDaLavorazione()
        Using frm As FRMDKKONS = Nuova()
            Lavorazione(1)
            Ordine("H", 5)
            Impegni(6, 2)
            frm.LavCaricaGriglia("1 = 1", False)
            Clic(AddressOf frm.tlbLavImpegni_ItemClick)
            Assert.Equal("Y,Y", Righe(frm.grvOrd, "td_tipork"))
        End Using
    End Sub

    ' ---- Price lists and discounts ----

    ' "Seleziona" of the price lists opens FRMDKSELI; its default loads the lists valid today.
    <Fact>
    Public Sub SelezioneListini()
        Using frm As FRMDKKONS = Nuova()
            Db("INSERT INTO listini (codditt, lc_codart, lc_listino, lc_datagg, lc_datscad) VALUES (@p0, 'ART', 1, @p1, @p2), (@p0, 'ART', 2, @p1, @p1)",
               DITTA, Oggi.AddDays(-5), Oggi.AddDays(5))
            Seleziona(Sub() frm.cmdListSelez_Click(Nothing, EventArgs.Empty))
            Assert.Equal("1", Righe(frm.grvList, "lc_listino"))
            Assert.Equal("1/1", frm.lbListPosiz.Text)
        End Using
    End Sub

    ' With F5 on "Da destinazione" (account 1001 in both account fields): the destination picked in the zoom window
    ' goes into that field, "A destinazione" keeps its default, and the grid gets the lists from that destination on.
    <Fact>
    Public Sub ZoomDestinazione()
        Using frm As FRMDKKONS = Nuova()
            Svuota("destdiv")
            Db("INSERT INTO destdiv VALUES (@p0, 1001, 1, 'Nord'), (@p0, 1001, 2, 'Sud'); INSERT INTO listini (codditt, lc_codart, lc_listino," &
               " lc_conto, lc_coddest, lc_datagg, lc_datscad) VALUES (@p0, 'ART', 1, 1001, 0, @p1, @p2), (@p0, 'ART', 2, 1001, 1, @p1, @p2)," &
               " (@p0, 'ART', 3, 1001, 2, @p1, @p2)", DITTA, Oggi.AddDays(-5), Oggi.AddDays(5))
            Dim strCampi As String = ""
            Seleziona(Sub() frm.cmdListSelez_Click(Nothing, EventArgs.Empty),
                      Sub(d)
                          d.edContoDa.Text = "1001" : d.edContoA.Text = "1001"
                          d.edCoddestIni.Focus()
                          AlDialogo(Sub(z)
                                        Dim g As DataGridView = CType(z, Form).Controls.OfType(Of DataGridView).First
                                        g.CurrentCell = g.Rows(0).Cells(0)
                                        z.DialogResult = DialogResult.OK
                                    End Sub)
                          CLE__APP.bInterattivo = True
                          Try
                              d.FRMDKSELI_KeyDown(d, New KeyEventArgs(Keys.F5))
                          Finally
                              CLE__APP.bInterattivo = False
                          End Try
                          strCampi = d.edCoddestIni.Text & "|" & d.edCoddestFin.Text
                      End Sub)
            Assert.Equal("1|999999999", strCampi)
            Assert.EndsWith("§lc_coddest >= 1", frm.arList(frm.nListQueryCorrente).ToString)
            Assert.Equal("2,3", Righe(frm.grvList, "lc_listino"))
        End Using
    End Sub

    ' "Seleziona" of the discounts opens FRMDKSELI as the discount selection; its default loads those valid today.
    <Fact>
    Public Sub SelezioneSconti()
        Using frm As FRMDKKONS = Nuova()
            Db("INSERT INTO sconti (codditt, so_codart, so_scont1, so_datagg, so_datscad, so_coddest) VALUES (@p0, 'ART', 5, @p1, @p2, 3), (@p0, 'ART', 9, @p1, @p1, 0)",
               DITTA, Oggi.AddDays(-5), Oggi.AddDays(5))
            Dim strTitolo As String = ""
            Seleziona(Sub() frm.cmdScoSelez_Click(Nothing, EventArgs.Empty), Sub(d) strTitolo = d.Text)
            Assert.Equal("SELEZIONE SCONTI", strTitolo)
            Assert.Equal(1, frm.dsSco.Tables(0).Rows.Count)
            Assert.Equal(5D, CDec(frm.dsSco.Tables(0).Rows(0)("so_scont1")))
            Assert.Equal(3, Cella(frm.grvSco, "so_coddest", 0))
        End Using
    End Sub

    ' ---- Branches ----

    ' No row focused (grids never loaded): each row action shows its grid's message and opens nothing; the ticks are silent.
    <Fact>
    Public Sub NessunaRiga_Messaggi()
        Using frm As FRMDKKONS = Nuova()
            Dim aAzioni As New List(Of Action(Of Object, DevExpress.XtraBars.ItemClickEventArgs)) From {
                AddressOf frm.tlbOffApriDoc_ItemClick, AddressOf frm.tlbOffProdVisFlusso_ItemClick,
                AddressOf frm.tlbOrdApriDoc_ItemClick, AddressOf frm.tlbOrdProdVisImpegni_ItemClick, AddressOf frm.tlbOrdProdVisLavor_ItemClick,
                AddressOf frm.tlbOrdProdVisFlusso_ItemClick, AddressOf frm.tlbOrdProdDettEvasione_ItemClick,
                AddressOf frm.tlbMagApriDoc_ItemClick, AddressOf frm.tlbMagVisFlusso_ItemClick, AddressOf frm.tlbPropApriProp_ItemClick,
                AddressOf frm.tlbScadApriCG_ItemClick, AddressOf frm.tlbScadApriCGpag_ItemClick, AddressOf frm.tlbScadVisFlusso_ItemClick,
                AddressOf frm.tlbLavApriDoc_ItemClick, AddressOf frm.tlbLavImpegni_ItemClick,
                AddressOf frm.tlbOrdStessoOrdine_ItemClick, AddressOf frm.tlbMagStessoDoc_ItemClick}
            CLE__APP.Messaggi.Clear()
            aAzioni.ForEach(AddressOf Clic)
            Dim g As Func(Of String, String) = Function(s) "Posizionarsi prima su una riga della griglia " & s
            Assert.Equal({g("offerte"), g("offerte"), g("ordini/impegni"), g("ordini/impegni"), g("ordini/impegni"), g("ordini/impegni"),
                          g("ordini/impegni"), g("magazzino"), g("magazzino"), g("proposte d'ordine"), g("scadenze"), g("scadenze"),
                          g("scadenze"), g("lavorazioni"), g("lavorazioni")}, CLE__APP.Messaggi)
            Assert.Empty(Richieste(frm))
        End Using
    End Sub

    ' Every selection dialog cancelled: no grid is loaded, no history, no message.
    <Fact>
    Public Sub SelezioneAnnullata_NienteCambia()
        Using frm As FRMDKKONS = Nuova()
            Ordine("R", 8)
            For Each cmd As Action In New Action() {Sub() frm.cmdOffSelez_Click(Nothing, EventArgs.Empty), Sub() frm.cmdOrdSelez_Click(Nothing, EventArgs.Empty),
                                                    Sub() frm.cmdMagSelez_Click(Nothing, EventArgs.Empty), Sub() frm.cmdPropSelez_Click(Nothing, EventArgs.Empty),
                                                    Sub() frm.cmdScadSelez_Click(Nothing, EventArgs.Empty), Sub() frm.cmdLavSelez_Click(Nothing, EventArgs.Empty),
                                                    Sub() frm.cmdListSelez_Click(Nothing, EventArgs.Empty), Sub() frm.cmdScoSelez_Click(Nothing, EventArgs.Empty)}
                Seleziona(cmd, bAnnulla:=True)
            Next
            Assert.All(New DataSet() {frm.dsOff, frm.dsOrd, frm.dsMag, frm.dsProp, frm.dsScad, frm.dsLav, frm.dsList, frm.dsSco}, Sub(ds) Assert.Null(ds))
            Assert.Equal("0/0", frm.lbOrdPosiz.Text)
            Assert.Empty(CLE__APP.Messaggi)
        End Using
    End Sub

End Class
