' Order and warehouse operations of FRMDKKONS: the console's handlers, its dialogs
' answered as a user would, the database and the grids read back.
Public Class OperazioniTests

    Public Sub New()
        Svuota("anagra", "tabcaum", "testord", "movord", "testmag", "movmag")
        Db("INSERT INTO anagra (codditt, an_conto, an_descr1) VALUES (@p0, 1001, 'Rossi'), (@p0, 1002, 'Bianchi')", DITTA)
        Db("INSERT INTO tabcaum VALUES (@p0, 1, 'Carico', 1)", DITTA)
    End Sub

    ' An order row (head too) of 2024; lNumOr <> 0 makes it a material row of the production order H 2024/lNumOr/1.
    Private Sub Ordine(ByVal strTipo As String, ByVal lNum As Integer, ByVal nRiga As Integer, ByVal lConto As Integer,
                       ByVal strArt As String, ByVal dQta As Decimal, Optional ByVal lNumOr As Integer = 0)
        Db("INSERT INTO testord (codditt, td_tipork, td_anno, td_numord, td_conto, td_datord) VALUES (@p0, @p1, 2024, @p2, @p3," &
           " CURRENT_DATE) ON CONFLICT DO NOTHING", DITTA, strTipo, lNum, lConto)
        Db("INSERT INTO movord (codditt, mo_tipork, mo_anno, mo_numord, mo_riga, mo_codart, mo_quant, mo_magaz, mo_datcons, mo_tiporkor," &
           " mo_annoor, mo_numordor, mo_rigaor) VALUES (@p0, @p1, 2024, @p2, @p3, @p4, @p5, 1, CURRENT_DATE, @p6, @p7, @p8, @p9)", DITTA,
           strTipo, lNum, nRiga, strArt, dQta, If(lNumOr = 0, "", "H"), If(lNumOr = 0, 0, 2024), lNumOr, If(lNumOr = 0, 0, 1))
    End Sub

    ' A warehouse document of 2024 with one row (article ART1, warehouse 1, loading causal); head columns given as "col = value, ...".
    Private Sub Documento(ByVal strTipo As String, ByVal lNum As Integer, ByVal lConto As Integer, Optional ByVal strTesta As String = "",
                          Optional ByVal dQta As Decimal = 5, Optional ByVal strArt As String = "ART1")
        Db("INSERT INTO testmag (codditt, tm_tipork, tm_anno, tm_numdoc, tm_conto, tm_datdoc) VALUES (@p0, @p1, 2024, @p2, @p3, '2024-05-02')",
           DITTA, strTipo, lNum, lConto)
        If strTesta <> "" Then Db("UPDATE testmag SET " & strTesta & " WHERE codditt = @p0 AND tm_tipork = @p1 AND tm_numdoc = @p2", DITTA, strTipo, lNum)
        Db("INSERT INTO movmag (codditt, mm_tipork, mm_anno, mm_numdoc, mm_riga, mm_codart, mm_quant, mm_prezzo, mm_valore, mm_magaz," &
           " mm_causale) VALUES (@p0, @p1, 2024, @p2, 1, @p3, @p4, 10, @p4 * 10, 1, 1)", DITTA, strTipo, lNum, strArt, dQta)
    End Sub

    ' The console with its order / warehouse grid loaded on strWhere.
    Private Function ConOrdini(ByVal strWhere As String) As FRMDKKONS
        Dim frm As FRMDKKONS = Console()
        Assert.True(frm.OrdCaricaGriglia(strWhere, False))
        Return frm
    End Function

    Private Function ConMagazzino(ByVal strWhere As String) As FRMDKKONS
        Dim frm As FRMDKKONS = Console()
        Assert.True(frm.MagCaricaGriglia(strWhere, False))
        Return frm
    End Function

    ' Ticks in the grid, as the user does, the rows where strCond holds.
    Private Sub Spunta(ByVal grv As NTSGridView, ByVal strCol As String, ByVal strCond As String)
        Dim aRighe() As DataRow = grv.GetDataRow(0).Table.Select(strCond)
        Assert.NotEmpty(aRighe)
        For i As Integer = 0 To grv.RowCount - 1
            If aRighe.Contains(grv.GetDataRow(i)) Then Assert.True(grv.EditCell(i, strCol, "S"))
        Next
    End Sub

    ' Answers the invoicing dialog (year 2024, date 31/05/2024) and runs "FATTURA documenti".
    Private Sub Fattura(ByVal frm As FRMDKKONS, ByVal bStampa As Boolean)
        AlDialogo(Sub(d)
                      Dim f As FRMDKNEFA = CType(d, FRMDKNEFA)
                      f.edAnno.Text = "2024"
                      f.edData.Text = New Date(2024, 5, 31).ToShortDateString
                      f.ckStampa.Checked = bStampa
                      f.cmdOk_Click(Nothing, EventArgs.Empty)
                  End Sub)
        frm.tlbMagFattura_ItemClick(Nothing, Nothing)
    End Sub

    ' The ticked rows of an order go through ZOOMMOVORD to the document program as EVAD;type;year;series.
    <Fact>
    Public Sub EvadiOrdini()
        Ordine("R", 1, 1, 1001, "ART1", 10) : Ordine("R", 1, 2, 1001, "ART2", 3) : Ordine("R", 2, 1, 1001, "ART1", 4)
        Using frm As FRMDKKONS = ConOrdini("td_tipork='R'")
            Spunta(frm.grvOrd, "xx_osel", "mo_numord = 1")
            NTSZOOM.strTestAnswer = "B;2024;A"
            frm.tlbOrdEvadi_ItemClick(Nothing, Nothing)
            Dim r As NTSRichiestaProgramma = Richieste(frm).Single
            Assert.Equal({"FRMVEBOLL", "BNVEBOLL", "EVAD;B;2024;A", DITTA}, {r.strClass, r.strDll, r.oPar.strParam, r.oPar.Ditta})
            Assert.Equal({1, 1}, CType(r.oPar.ctlPar1, DataTable).Rows.Cast(Of DataRow).Select(Function(x) CInt(x("mo_numord"))))
            Assert.Empty(frm.dsOrd.Tables("MOVORD").Select("xx_osel = 'S'"))   ' reloaded
            Assert.Empty(CLE__APP.Messaggi)
        End Using
    End Sub

    ' Checks of the job above: nothing ticked, a kind of order that can't be fulfilled (entity), zoom cancelled: nothing opened.
    <Fact>
    Public Sub EvadiOrdini_Rifiuti()
        Ordine("R", 1, 1, 1001, "ART1", 10) : Ordine("Q", 3, 1, 1001, "ART1", 2)
        Using frm As FRMDKKONS = ConOrdini("td_tipork|='R'|='Q'")
            frm.tlbOrdEvadi_ItemClick(Nothing, Nothing)
            Assert.Equal("Selezionare almeno una riga da evadere.", UltimoMessaggio())
            Spunta(frm.grvOrd, "xx_osel", "mo_tipork = 'Q'")
            frm.tlbOrdEvadi_ItemClick(Nothing, Nothing)
            Assert.StartsWith("Con questa funzione è possibile evadere solo", UltimoMessaggio())
            Assert.True(frm.OrdCaricaGriglia("td_tipork='R'", False))
            Spunta(frm.grvOrd, "xx_osel", "mo_numord = 1")
            NTSZOOM.strTestAnswer = ""
            frm.tlbOrdEvadi_ItemClick(Nothing, Nothing)
            Assert.Empty(Richieste(frm))
            Assert.Single(frm.dsOrd.Tables("MOVORD").Select("xx_osel = 'S'"))   ' not reloaded
        End Using
    End Sub

    ' A production order whose materials are available is marked feasible (its type cell red), one short of stock is not;
    ' without open production orders the console says so.
    <Fact>
    Public Sub OrdiniFattibili()
        Documento("T", 1, 0, dQta:=10)   ' 10 ART1 in stock
        Ordine("H", 1, 1, 0, "PROD", 2) : Ordine("Y", 1, 1, 0, "ART1", 4, 1)
        Ordine("H", 2, 1, 0, "PROD", 2) : Ordine("Y", 2, 1, 0, "ART2", 4, 2)
        Ordine("R", 5, 1, 1001, "ART1", 1)
        Using frm As FRMDKKONS = ConOrdini("td_tipork='H'")
            frm.tlbOrdProdFattibili_ItemClick(Nothing, Nothing)
            Dim dt As DataTable = frm.dsOrd.Tables("MOVORD")
            Assert.Equal(1, CInt(dt.Select("mo_numord = 1")(0)("xx_opfattibile")))
            Assert.Equal(0, CInt(dt.Select("mo_numord = 2")(0)("xx_opfattibile")))
            ' the type cell of the feasible order turns red, the other keeps no colour
            Assert.Equal({Drawing.Color.FromArgb(255, 80, 90).ToArgb(), -1}, {1, 2}.Select(Function(n) CInt(dt.Select("mo_numord = " & n)(0)("backcolor_td_tipork"))))
            Assert.Empty(CLE__APP.Messaggi)
            Assert.True(frm.OrdCaricaGriglia("td_tipork='R'", False))
            frm.tlbOrdProdFattibili_ItemClick(Nothing, Nothing)
            Assert.StartsWith("Nella griglia degli ordini/impegni non sono presenti righe di tipo 'ordini di produzione'", UltimoMessaggio())
        End Using
    End Sub

    ' The ticked delivery notes become one invoice per account, written with their rows; the notes are marked
    ' invoiced and the grid reloaded.
    <Fact>
    Public Sub FatturaDocumenti()
        Documento("B", 1, 1001) : Documento("B", 2, 1001) : Documento("B", 3, 1002)
        Using frm As FRMDKKONS = ConMagazzino("tm_tipork='B'")
            Spunta(frm.grvMag, "xx_sel", "")
            Fattura(frm, False)
            Assert.Equal({"Elaborazione completata"}, CLE__APP.Messaggi)
            Assert.Equal(2L, Valore("SELECT COUNT(*) FROM testmag WHERE codditt = @p0 AND tm_tipork = 'D' AND tm_datdoc = '2024-05-31'", DITTA))
            Assert.Equal(2L, Valore("SELECT COUNT(*) FROM movmag WHERE codditt = @p0 AND mm_tipork = 'D' AND mm_numdoc = 1", DITTA))
            Assert.Equal(0L, Valore("SELECT COUNT(*) FROM testmag WHERE codditt = @p0 AND tm_tipork = 'B' AND tm_flfatt <> 'S'", DITTA))
            Assert.Equal(3, frm.dsMag.Tables("MOVMAG").Select("tm_flfatt = 'S' AND xx_sel = 'N'").Length)
            Assert.Empty(frm.oMenu.Stampe)
        End Using
    End Sub

    ' Checks of the job above: nothing ticked, a kind of document that is not invoiced here, the dialog (production loads: type K
    ' offered) refusing a date out of the invoice year and then cancelled, a document invoiced meanwhile (entity):
    ' nothing written.
    <Fact>
    Public Sub FatturaDocumenti_Rifiuti()
        Documento("M", 1, 1001) : Documento("A", 2, 1001)
        Using frm As FRMDKKONS = ConMagazzino("tm_tipork|='A'|='M'")
            frm.tlbMagFattura_ItemClick(Nothing, Nothing)
            Assert.Equal("Selezionare almeno una riga.", UltimoMessaggio())
            Spunta(frm.grvMag, "xx_sel", "tm_tipork = 'A'")
            frm.tlbMagFattura_ItemClick(Nothing, Nothing)
            Assert.StartsWith("La selezione corrente non è valida.", UltimoMessaggio())
            Assert.True(frm.MagCaricaGriglia("tm_tipork='M'", False))
            Spunta(frm.grvMag, "xx_sel", "")
            Dim strTipo As String = ""
            AlDialogo(Sub(d)
                          Dim f As FRMDKNEFA = CType(d, FRMDKNEFA)
                          strTipo = CStr(f.cbTipork.SelectedValue)
                          f.edData.Text = New Date(2000, 1, 1).ToShortDateString
                          f.cmdOk_Click(Nothing, EventArgs.Empty)
                          f.cmdAnnulla_Click(Nothing, EventArgs.Empty)
                      End Sub)
            frm.tlbMagFattura_ItemClick(Nothing, Nothing)
            Assert.Equal("K|Indicare una data fattura dell'anno indicato.", strTipo & "|" & UltimoMessaggio())
            Assert.Equal("N", Valore("SELECT tm_flfatt FROM testmag WHERE codditt = @p0 AND tm_tipork = 'M'", DITTA))
            Db("UPDATE testmag SET tm_flfatt = 'S' WHERE codditt = @p0", DITTA)
            frm.tlbMagFattura_ItemClick(Nothing, Nothing)
            Assert.Equal("I documenti selezionati sono già stati fatturati.", UltimoMessaggio())
            Assert.Equal(0L, Valore("SELECT COUNT(*) FROM testmag WHERE codditt = @p0 AND tm_tipork = 'D'", DITTA))
        End Using
    End Sub

    ' Invoicing with "print" on sends one report per group (VAT excluded / included) with the invoices'
    ' selection to the report engine.
    <Fact>
    Public Sub StampaFatture()
        Documento("B", 1, 1001) : Documento("B", 2, 1002, "tm_scorpo = 'S'")
        Using frm As FRMDKKONS = ConMagazzino("tm_tipork='B'")
            Spunta(frm.grvMag, "xx_sel", "")
            Fattura(frm, True)
            Dim s As List(Of NTSStampaReport) = frm.oMenu.Stampe
            Assert.Equal({"BSVEFATD.RPT|Reports1", "BSVEFADC.RPT|Reports2"}, s.Select(Function(j) j.strReport & "|" & j.strSezione))
            Assert.All(s, Sub(j) Assert.True(j.bEseguita AndAlso j.strTipo = "D" AndAlso j.strProg = "BSVEFADI"))
            Assert.Contains("{testmag.tm_scorpo} = 'N'", s(0).strSelectionFormula)
            Assert.Contains("({testmag.tm_tipork} = 'D' AND {testmag.tm_anno} = 2024 AND {testmag.tm_serie} = '' AND {testmag.tm_numdoc} = 1)", s(0).strSelectionFormula)
            Assert.Contains("{testmag.tm_numdoc} = 2)", s(1).strSelectionFormula)
            Assert.Equal({"Elaborazione completata"}, CLE__APP.Messaggi)
        End Using
    End Sub

    ' The ticked picking notes go, with the document chosen in the dialog, to the document program as EVNO;...
    <Fact>
    Public Sub EvadiNotePrelievo()
        Documento("W", 1, 1001) : Documento("W", 2, 1001)
        Using frm As FRMDKKONS = ConMagazzino("tm_tipork='W'")
            Spunta(frm.grvMag, "xx_sel", "")
            AlDialogo(Sub(d)
                          Dim f As FRMDKNEDO = CType(d, FRMDKNEDO)
                          f.cbTipork.SelectedValue = "Z"
                          f.edAnno.Text = "2024"
                          f.edSerie.Text = "A"
                          f.cmdOk_Click(Nothing, EventArgs.Empty)
                      End Sub)
            frm.tlbMagEvadi_ItemClick(Nothing, Nothing)
            Dim r As NTSRichiestaProgramma = Richieste(frm).Single
            Assert.Equal({"FRMVEBOLL", "EVNO;Z;2024;A"}, {r.strClass, r.oPar.strParam})
            Assert.Equal(2, CType(r.oPar.ctlPar1, DataTable).Rows.Count)
            Assert.Equal(2, CType(r.oPar.ctlPar2, DataRow()).Length)
            Assert.Empty(frm.dsMag.Tables("MOVMAG").Select("xx_sel = 'S'"))   ' reloaded
            Assert.Empty(CLE__APP.Messaggi)
        End Using
    End Sub

    ' Checks of the job above: a note already fulfilled, notes of two accounts (entity), the dialog (type B offered) refusing year 0
    ' and then cancelled: nothing opened.
    <Fact>
    Public Sub EvadiNotePrelievo_Rifiuti()
        Documento("W", 1, 1001, "tm_flevas = 'S'") : Documento("W", 2, 1001) : Documento("W", 3, 1002)
        Using frm As FRMDKKONS = ConMagazzino("tm_tipork='W'")
            Spunta(frm.grvMag, "xx_sel", "tm_numdoc = 1")
            frm.tlbMagEvadi_ItemClick(Nothing, Nothing)
            Assert.StartsWith("La selezione corrente non è valida.", UltimoMessaggio())
            Spunta(frm.grvMag, "xx_sel", "tm_numdoc > 1")
            frm.tlbMagEvadi_ItemClick(Nothing, Nothing)
            Assert.Equal("Le note di prelievo selezionate devono essere dello stesso cliente/fornitore.", UltimoMessaggio())
            Assert.True(frm.grvMag.EditCell(Riga(frm.grvMag, "tm_numdoc = 3"), "xx_sel", "N"))
            Dim strTipo As String = ""
            AlDialogo(Sub(d)
                          Dim f As FRMDKNEDO = CType(d, FRMDKNEDO)
                          strTipo = CStr(f.cbTipork.SelectedValue)
                          f.edAnno.Text = "0"
                          f.cmdOk_Click(Nothing, EventArgs.Empty)
                          f.cmdAnnulla_Click(Nothing, EventArgs.Empty)
                      End Sub)
            frm.tlbMagEvadi_ItemClick(Nothing, Nothing)
            Assert.Equal("B|Indicare un anno valido.", strTipo & "|" & UltimoMessaggio())
            Assert.Empty(Richieste(frm))
        End Using
    End Sub

    ' With "Abilita modifiche" on, a price typed in a row is saved to the document row and its value recomputed.
    <Fact>
    Public Sub ModificaRiga()
        Documento("B", 1, 1001)
        Using frm As FRMDKKONS = ConMagazzino("tm_tipork='B'")
            frm.tlbMagAbilitaModificheDoc.PerformClick()
            Assert.True(frm.grvMag.EditCell(0, "mm_prezzo", 20D))
            Assert.Equal(20D, CDec(Valore("SELECT mm_prezzo FROM movmag WHERE codditt = @p0", DITTA)))
            Assert.Equal(100D, CDec(Valore("SELECT mm_valore FROM movmag WHERE codditt = @p0", DITTA)))
            Dim dr As DataRow = frm.grvMag.GetDataRow(0)
            Assert.True(dr.RowState = DataRowState.Unchanged AndAlso CDec(dr("mm_valore")) = 100D)
            Assert.Empty(CLE__APP.Messaggi)
        End Using
    End Sub

    ' Checks of the job above: editing off; price of a VAT-inclusive document and a row of an invoiced document (entity):
    ' change rejected; a deferred invoice's row: refused, not saved.
    <Fact>
    Public Sub ModificaRiga_Rifiuti()
        Documento("B", 1, 1001) : Documento("B", 2, 1001, "tm_scorpo = 'S'") : Documento("B", 3, 1001, "tm_flfatt = 'S'") : Documento("D", 4, 1001)
        Using frm As FRMDKKONS = ConMagazzino("tm_tipork|='B'|='D'")
            Dim g As NTSGridView = frm.grvMag
            Assert.False(g.EditCell(Riga(g, "tm_numdoc = 1"), "mm_prezzo", 20D))
            frm.tlbMagAbilitaModificheDoc.PerformClick()
            Assert.True(g.EditCell(Riga(g, "tm_numdoc = 2"), "mm_prezzo", 20D))
            Assert.Equal("Nei documenti IVA compresa e/o in valuta diversa da 0 il prezzo non può essere modificato", UltimoMessaggio())
            Assert.True(g.EditCell(Riga(g, "tm_numdoc = 3"), "mm_scont1", 5D))
            Assert.Equal("Il documento è già stato fatturato: la riga non può essere modificata.", UltimoMessaggio())
            Assert.Equal({10D, 0D}, {CDec(g.GetDataRow(Riga(g, "tm_numdoc = 2"))("mm_prezzo")), CDec(g.GetDataRow(Riga(g, "tm_numdoc = 3"))("mm_scont1"))})
            Assert.True(g.EditCell(Riga(g, "tm_numdoc = 4"), "mm_prezzo", 20D))
            Assert.StartsWith("Non è possibile modificare dati in documenti di tipo 'Scarico a produzione'", UltimoMessaggio())
            Assert.Equal(20D, CDec(g.GetDataRow(Riga(g, "tm_numdoc = 4"))("mm_prezzo")))
            Assert.Equal(40D, CDec(Valore("SELECT SUM(mm_prezzo + mm_scont1) FROM movmag WHERE codditt = @p0", DITTA)))
        End Using
    End Sub

End Class
