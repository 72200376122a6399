' Sets up the child form's toolbars, its seven data grids and the filter controls before any data
' is loaded. Each grid column gets a caption from oApp.Tr, which takes a numeric key and a default
' text, plus a display format, a length argument or a lookup table. Small in-memory DataTables
' with "cod" and "val" columns supply the codes and texts behind the combo box and the combo
' columns. All setup runs between two calls to InitControlsBeginEndInit, routes errors to
' GestError, and ends by calling NTSScriptExec with the name "InitControls" and the form.
Imports SytaVan.CLN__STD
Imports SytaVan.CLE__STD
Imports System.Data.SqlClient
Imports System.Windows.Forms
Imports SytaVan.CLS__FNT

Partial Public Class FRMDKKONS_F
    Inherits FRM__CHIL

    Public Overridable Overloads Sub InitControls()
        ' The False call opens the init bracket. The matching True call sits after the outer Try
        ' block, so it runs both on success and after an exception has been caught and reported.
        InitControlsBeginEndInit(Me, False)
        ' par starts as a new CLE__CLDP. Each of the two conditional blocks near the end replaces
        ' it with a fresh instance.
        Dim par As New CLE__CLDP

        Try
            ' This inner Try discards any exception raised while glyph paths are assigned, so an
            ' error here does not stop the grid setup that follows.
            Try
                ' Each path is plain concatenation of oApp.ChildImageDir, a backslash and the file
                ' name. ChildImageDir therefore has no trailing separator in the expected case: a
                ' value of "img\" would produce "img\\visualizza.gif".
                tlbRicaricaGriglia.GlyphPath = oApp.ChildImageDir & "\visualizza.gif"
                tlbStrumenti.GlyphPath = oApp.ChildImageDir & "\options.gif"
                tlbGuida.GlyphPath = oApp.ChildImageDir & "\help.gif"
                tlbEsci.GlyphPath = oApp.ChildImageDir & "\exit.gif"
            Catch ex As Exception
            End Try

            ' Toolbar tooltips are applied after the glyphs and outside the inner Try, so a
            ' failure here goes to the outer handler and skips everything below.
            tlbMain.NTSSetToolTip()

            ' *****************************************************************************************************************
            ' GRID CONTI
            ' *****************************************************************************************************************
            grvConto.NTSSetParam(oMenu, oApp.Tr(Me, 129186428921591796, "Griglia clienti/fornitori"))
            ' The account code uses the TAB_ANAGRAFICHE.CODREL lookup, while agent and zone use
            ' TAB_TABELLE lookups. Each of those codes is followed by an xx_ text column for its
            ' description.
            an_conto.NTSSetParamNUMTabe(oMenu, oApp.Tr(Me, 129186429170781250, "Codice"), TAB_ANAGRAFICHE.CODREL)
            an_descr1.NTSSetParamSTR(oMenu, oApp.Tr(Me, 129186429383818359, "Descrizione"), 0, True)
            an_descr2.NTSSetParamSTR(oMenu, oApp.Tr(Me, 129186429611416015, "Descrizione2"), 0, True)
            an_citta.NTSSetParamSTR(oMenu, oApp.Tr(Me, 129186429731660156, "Città"), 0, True)
            an_agente.NTSSetParamNUMTabe(oMenu, oApp.Tr(Me, 129186471594882812, "Agente"), TAB_TABELLE.CODICE_AGENTI)
            xx_agente.NTSSetParamSTR(oMenu, oApp.Tr(Me, 129186471798798828, "Descrizione agente"), 0, True)
            an_zona.NTSSetParamNUMTabe(oMenu, oApp.Tr(Me, 129186471682792968, "Zona"), TAB_TABELLE.CODICE_ZONE_COMPETENZA)
            xx_zona.NTSSetParamSTR(oMenu, oApp.Tr(Me, 129186471855917968, "Descrizione zona"), 0, True)
            ' an_note2 is the only column in this grid set up with an extra fifth argument, True.
            an_note2.NTSSetParamSTR(oMenu, oApp.Tr(Me, 129186472004873046, "Note"), 0, True, True)
            ' Province passes 3 as its length argument, where the neighbouring text columns pass
            ' 0.
            an_prov.NTSSetParamSTR(oMenu, oApp.Tr(Me, 129192476909335937, "Prov"), 3, True)
            an_telef.NTSSetParamSTR(oMenu, oApp.Tr(Me, 129192476909345703, "Telefono"), 0, True)
            an_faxtlx.NTSSetParamSTR(oMenu, oApp.Tr(Me, 129192476909355469, "Fax"), 0, True)
            an_email.NTSSetParamSTR(oMenu, oApp.Tr(Me, 129192476909365234, "e-mail"), 0, True)
            ' New rows are refused and the grid starts disabled. grvArti, grvMag, grvScad, grvList
            ' and grvSco get the same Enabled = False; grvOrd does not.
            grvConto.NTSAllowInsert = False
            grvConto.Enabled = False

            ' The grid's context menu is the tlbConto toolbar. grvArti, grvOrd, grvMag and grvScad
            ' each get their own toolbar below, and grvList and grvSco get none in this method.
            grvConto.NTSMenuContext = tlbConto


            ' Lookup for the stock-test combo: "cod" is the value read back and "val" is the text
            ' shown. A single space is the code for "Tutto", and "1" to "3" select the comparisons
            ' against zero, minimum stock and availability.
            Dim dtEsist As New DataTable
            dtEsist.Columns.Add("cod", GetType(String))
            dtEsist.Columns.Add("val", GetType(String))
            dtEsist.Rows.Add(New Object() {" ", "Tutto"})
            dtEsist.Rows.Add(New Object() {"1", "Esist. minore di 0"})   'A
            dtEsist.Rows.Add(New Object() {"2", "Esist. minore di scorta minima"})   'B
            dtEsist.Rows.Add(New Object() {"3", "Esist. minore di disponibilità"})   'B
            ' AcceptChanges moves the added rows to the Unchanged state, so the table holds no
            ' pending insertions when it is bound. Every other lookup table in this method ends
            ' the same way.
            dtEsist.AcceptChanges()

            ' The DataSource is assigned first, then the display and value members. After that,
            ' picking "Esist. minore di scorta minima" gives a SelectedValue of the string "2".
            cbTestEsist.DataSource = dtEsist
            cbTestEsist.DisplayMember = "val"
            cbTestEsist.ValueMember = "cod"

            ' Requirement-type codes: F, G, M, N and O, each paired with a short label in "val".
            Dim dtTipoFabb As New DataTable
            dtTipoFabb.Columns.Add("cod", GetType(String))
            dtTipoFabb.Columns.Add("val", GetType(String))

            dtTipoFabb.Rows.Add(New Object() {"F", "Fabb. con lotto"})   'A
            dtTipoFabb.Rows.Add(New Object() {"G", "Fabb. puro"})   'B

            dtTipoFabb.Rows.Add(New Object() {"M", "Riord. con lotto"})   'C
            dtTipoFabb.Rows.Add(New Object() {"N", "Riord. ric.scorta"})   'D

            dtTipoFabb.Rows.Add(New Object() {"O", "Fabb. lotto min."})   'D

            dtTipoFabb.AcceptChanges()

            ' The three warehouse options carry the values "-1", "0" and "1". edMagazSolo, set up
            ' next with 50 as its length argument, uses the same caption as the "1" option.
            opMagazIgnora.NTSSetParam(oMenu, oApp.Tr(Me, 129186676907666015, "Ignora magazzini"), "-1")
            opMagazTutti.NTSSetParam(oMenu, oApp.Tr(Me, 129186677268867187, "Tutti i magazzini"), "0")
            opMagazSolo.NTSSetParam(oMenu, oApp.Tr(Me, 129186677451904297, "Solo magazzini"), "1")
            edMagazSolo.NTSSetParam(oMenu, oApp.Tr(Me, 129186676564394531, "Solo magazzini"), 50, True)

            ' The stock-test combo gets only a caption here, with no oMenu argument. Its items
            ' come from the dtEsist binding above.
            cbTestEsist.NTSSetParam(oApp.Tr(Me, 129186734470937500, "Test esistenza"))

            ' *****************************************************************************************************************
            ' GRID ARTICOLI
            ' *****************************************************************************************************************
            grvArti.NTSSetParam(oMenu, oApp.Tr(Me, 129186665578154297, "Griglia articoli"))

            ' The selection check column uses the value pair "S"/"N". xx_osel in the orders grid
            ' uses the same pair.
            xx_asel.NTSSetParamCHK(oMenu, oApp.Tr(Me, 129684299687279885, "Seleziona"), "S", "N")

            ' Quantity to order uses oApp.FormatQta with 15 as its width argument, like every
            ' quantity column in the article grid.
            xx_aqtaord.NTSSetParamNUM(oMenu, oApp.Tr(Me, 129684300067464565, "Quantità da ordinare"), oApp.FormatQta, 15)

            xx_adatcons.NTSSetParamDATA(oMenu, oApp.Tr(Me, 129684308213298880, "Data consegna"), False)

            ' The order supplier code looks up TAB_TABELLE.CODICE_FORNITORI. ar_forn further down
            ' instead uses TAB_ANAGRAFICHE.CODREL, like the account columns.
            xx_aforn.NTSSetParamNUMTabe(oMenu, oApp.Tr(Me, 129684300427717200, "Cod. forn. ordine"), TAB_TABELLE.CODICE_FORNITORI)
            xx_adesforn.NTSSetParamSTR(oMenu, oApp.Tr(Me, 129684300438613223, "Descr. forn. ordine"), 50, True)

            ' Article codes in this and the other grids use NTSSetParamSTRTabe with
            ' TAB_ARTICOLI.CODART. They are text codes with a lookup, unlike the numeric
            ' NTSSetParamNUMTabe codes.
            ar_codart.NTSSetParamSTRTabe(oMenu, oApp.Tr(Me, 129186665578164062, "Codice"), TAB_ARTICOLI.CODART, True)
            ar_descr.NTSSetParamSTR(oMenu, oApp.Tr(Me, 129186665578173828, "Descrizione"), 0, True)
            ar_desint.NTSSetParamSTR(oMenu, oApp.Tr(Me, 129186665578183593, "Descrizione int."), 0, True)

            xx_magaz.NTSSetParamNUMTabe(oMenu, oApp.Tr(Me, 129186702934013672, "Magazzino"), TAB_TABELLE.CODICI_DI_MAGAZZINI)
            xx_desmaga.NTSSetParamSTR(oMenu, oApp.Tr(Me, 129186702934023437, "Descr. magaz."), 0, True)

            ' Stock, ordered, committed and the two availability figures all use the quantity
            ' format. Three of them also get back-colour columns registered below.
            xx_esist.NTSSetParamNUM(oMenu, oApp.Tr(Me, 129186702934033203, "Esistenza"), oApp.FormatQta, 15)
            xx_ordin.NTSSetParamNUM(oMenu, oApp.Tr(Me, 129186702934042968, "Ordinato"), oApp.FormatQta, 15)
            xx_impeg.NTSSetParamNUM(oMenu, oApp.Tr(Me, 129186702934130859, "Impegnato"), oApp.FormatQta, 15)
            xx_dispon.NTSSetParamNUM(oMenu, oApp.Tr(Me, 129186713654433593, "Disponibilità"), oApp.FormatQta, 15)
            xx_disponnet.NTSSetParamNUM(oMenu, oApp.Tr(Me, 129186713630830078, "Disponibilità netta"), oApp.FormatQta, 15)

            xx_scomin.NTSSetParamNUM(oMenu, oApp.Tr(Me, 129186713618193359, "Scorta min"), oApp.FormatQta, 15)
            xx_scomax.NTSSetParamNUM(oMenu, oApp.Tr(Me, 129186713606113281, "Scorta max"), oApp.FormatQta, 15)

            ar_forn.NTSSetParamNUMTabe(oMenu, oApp.Tr(Me, 129683549346732945, "Cod. forn."), TAB_ANAGRAFICHE.CODREL)
            xx_forn.NTSSetParamSTR(oMenu, oApp.Tr(Me, 129683549346888945, "Descr. forn."), 50, True)

            grvArti.NTSAllowInsert = False
            grvArti.Enabled = False
            grvArti.NTSMenuContext = tlbArticoli

            ' DirectCast requires edMagazSolo to be an NTSTextBox at run time. Otherwise an
            ' InvalidCastException goes to the outer Catch, and all remaining setup is skipped,
            ' including the script call. On success the field gets the "ZOOMTABMAGA" zoom.
            DirectCast(edMagazSolo, NTSTextBox).NTSSetParamZoom("ZOOMTABMAGA")

            ' Each name is "backcolor_" followed by a column of this grid. For example,
            ' "backcolor_xx_esist" pairs with xx_esist, so that cell's colour can come from its
            ' own column.
            grvArti.AddColumnBackColor("backcolor_xx_esist")
            grvArti.AddColumnBackColor("backcolor_xx_dispon")
            grvArti.AddColumnBackColor("backcolor_xx_disponnet")
            ' *****************************************************************************************************************
            ' GRID ORDINI/IMPEGNI
            ' *****************************************************************************************************************
            Dim dtTipoOrd As New DataTable
            ' Order and commitment type codes for td_tipork: nine single-character codes,
            ' including the symbols "#" and "$". A stored "O" is shown as "Ord. fornitore".
            dtTipoOrd.Columns.Add("cod", GetType(String))
            dtTipoOrd.Columns.Add("val", GetType(String))

            dtTipoOrd.Rows.Add(New Object() {"R", "Imp. cliente"})   'A
            dtTipoOrd.Rows.Add(New Object() {"O", "Ord. fornitore"}) 'B
            dtTipoOrd.Rows.Add(New Object() {"H", "Ord. di produz."}) 'C
            dtTipoOrd.Rows.Add(New Object() {"X", "Imp. Trasf."})  'D
            dtTipoOrd.Rows.Add(New Object() {"Q", "Preventivo"})  'D
            dtTipoOrd.Rows.Add(New Object() {"#", "Imp. di comm."})  'D
            dtTipoOrd.Rows.Add(New Object() {"V", "Imp. cli. ap."})  'D
            dtTipoOrd.Rows.Add(New Object() {"$", "Ord. forn. ap."})  'D
            dtTipoOrd.Rows.Add(New Object() {"Y", "Imp. di produz."})  'D
            dtTipoOrd.AcceptChanges()

            grvOrd.NTSSetParam(oMenu, oApp.Tr(Me, 129187323093583984, "Griglia ordini/impegni"))

            xx_osel.NTSSetParamCHK(oMenu, oApp.Tr(Me, 129683568604778794, "Seleziona"), "S", "N")

            ' The combo column receives the table, then the display column "val", then the value
            ' column "cod". These match the names used when the table was built.
            td_tipork.NTSSetParamCMB(oMenu, oApp.Tr(Me, 129187520398105469, "Tipo ord."), dtTipoOrd, "val", "cod")
            ' Year uses format "0" with 4, 0 and 9999. The number and row columns pass 9 with
            ' 999999999, so each width agrees with its largest allowed value.
            td_anno.NTSSetParamNUM(oMenu, oApp.Tr(Me, 129187520398115235, "Anno ord."), "0", 4, 0, 9999)
            ' Series length comes from CLN__STD.SerieMaxLen, the same value used by tm_serie and
            ' sc_alfpar.
            td_serie.NTSSetParamSTR(oMenu, oApp.Tr(Me, 129187520398125000, "Serie ord."), CLN__STD.SerieMaxLen, True)
            td_numord.NTSSetParamNUM(oMenu, oApp.Tr(Me, 129187520398134766, "Num. ord."), "0", 9, 0, 999999999)
            mo_riga.NTSSetParamNUM(oMenu, oApp.Tr(Me, 129187520398144532, "Riga ord."), "0", 9, 0, 999999999)

            td_conto.NTSSetParamNUMTabe(oMenu, oApp.Tr(Me, 129187520398154297, "Conto"), TAB_ANAGRAFICHE.CODREL)
            xx_conto.NTSSetParamSTR(oMenu, oApp.Tr(Me, 129187520398164063, "Descr. conto"), 50, True)

            ' Account block codes F, I, N, R and B feed the xx_blocco combo column below.
            Dim dtBlocco As New DataTable
            dtBlocco.Columns.Add("cod", GetType(String))
            dtBlocco.Columns.Add("val", GetType(String))
            dtBlocco.Rows.Add(New Object() {"F", "Fuori fido"})   'A
            dtBlocco.Rows.Add(New Object() {"I", "Insoluti"})   'B
            dtBlocco.Rows.Add(New Object() {"N", "Nessuno"})   'C
            dtBlocco.Rows.Add(New Object() {"R", "Rimesse dirette scadute"})
            dtBlocco.Rows.Add(New Object() {"B", "Blocco fisso"})
            dtBlocco.AcceptChanges()

            xx_descr2.NTSSetParamSTR(oMenu, oApp.Tr(Me, 130313359601399597, "Ragione sociale (2° parte)"), 50, True)

            ' The combo column shows the "val" text for the block code stored in the row. For
            ' example, "B" displays as "Blocco fisso".
            xx_blocco.NTSSetParamCMB(oMenu, oApp.Tr(Me, 130313359576733207, "Blocco conto"), dtBlocco, "val", "cod")

            mo_codart.NTSSetParamSTRTabe(oMenu, oApp.Tr(Me, 129187520398173829, "Articolo"), TAB_ARTICOLI.CODART, True)
            mo_descr.NTSSetParamSTR(oMenu, oApp.Tr(Me, 129187520398183594, "Descr. articolo"), 50, True)

            ' The delivery date passes True, where xx_adatcons in the article grid passes False.
            mo_datcons.NTSSetParamDATA(oMenu, oApp.Tr(Me, 129187520398212891, "Data cons."), True)

            mo_unmis.NTSSetParamSTR(oMenu, oApp.Tr(Me, 129187520398222657, "UM"), 3, True)

            mo_colli.NTSSetParamNUM(oMenu, oApp.Tr(Me, 129187520398232422, "Colli"), oApp.FormatQta, 15)

            mo_ump.NTSSetParamSTR(oMenu, oApp.Tr(Me, 129187520398242188, "UMP"), 3, True)
            mo_quant.NTSSetParamNUM(oMenu, oApp.Tr(Me, 129187520398251954, "Q.ta"), oApp.FormatQta, 15)
            mo_quaeva.NTSSetParamNUM(oMenu, oApp.Tr(Me, 129187520398261719, "Q.ta evasa"), oApp.FormatQta, 15)
            ' The evaded flag passes "C" as its second value, where every other check column in
            ' this method passes "N".
            mo_flevas.NTSSetParamCHK(oMenu, oApp.Tr(Me, 129187520398271485, "Evaso"), "S", "C")

            td_tipobf.NTSSetParamNUMTabe(oMenu, oApp.Tr(Me, 129187520398291016, "Tipo BF"), TAB_TABELLE.TIPI_BOLLA_FATTURA)
            xx_tipobf.NTSSetParamSTR(oMenu, oApp.Tr(Me, 129187520398300782, "Descr. tipo BF"), 30, True)

            td_datord.NTSSetParamDATA(oMenu, oApp.Tr(Me, 129187520398310547, "Data ord."), True)

            ' Values use FormatImporti, unit prices use FormatPrzUn and discounts use
            ' FormatSconti. The warehouse grid follows the same split.
            mo_valore.NTSSetParamNUM(oMenu, oApp.Tr(Me, 129187520398320313, "Valore resid."), oApp.FormatImporti, 15)
            mo_valoremm.NTSSetParamNUM(oMenu, oApp.Tr(Me, 129187520398330079, "Valore orig."), oApp.FormatImporti, 15)
            mo_prezzo.NTSSetParamNUM(oMenu, oApp.Tr(Me, 129187520398339844, "Prezzo"), oApp.FormatPrzUn, 15)
            mo_scont1.NTSSetParamNUM(oMenu, oApp.Tr(Me, 129187520398349610, "Sc. 1"), oApp.FormatSconti, 15)
            mo_scont2.NTSSetParamNUM(oMenu, oApp.Tr(Me, 129187520398359375, "Sc. 2"), oApp.FormatSconti, 15)

            xx_ordqtares.NTSSetParamNUM(oMenu, oApp.Tr(Me, 129187535675527344, "Q.ta residua"), oApp.FormatQta, 15)
            xx_ordprznet.NTSSetParamNUM(oMenu, oApp.Tr(Me, 129187524062236329, "Prezzo netto"), oApp.FormatPrzUn, 15)

            mo_magaz.NTSSetParamNUMTabe(oMenu, oApp.Tr(Me, 129187520398378907, "Magaz."), TAB_TABELLE.CODICI_DI_MAGAZZINI)
            xx_ordmagaz.NTSSetParamSTR(oMenu, oApp.Tr(Me, 129187520398388672, "Descr. magaz."), 30, True)
            ' Both warehouse columns look up CODICI_DI_MAGAZZINI, but only the first has a
            ' description column, xx_ordmagaz.
            mo_magaz2.NTSSetParamNUMTabe(oMenu, oApp.Tr(Me, 129187520398398438, "Magaz. 2"), TAB_TABELLE.CODICI_DI_MAGAZZINI)

            xx_orddispnetta.NTSSetParamNUM(oMenu, oApp.Tr(Me, 129187547160507813, "Disponib. netta"), oApp.FormatQta, 15)
            xx_ordesist.NTSSetParamNUM(oMenu, oApp.Tr(Me, 129187547146582032, "Esistenza"), oApp.FormatQta, 15)

            ' Unlike the other grids, grvOrd is not set to Enabled = False here, so it keeps the
            ' enabled state it had before this method.
            grvOrd.NTSAllowInsert = False
            grvOrd.NTSMenuContext = tlbOrdini

            ' Back-colour columns are registered for delivery date, residual quantity and order
            ' type.
            grvOrd.AddColumnBackColor("backcolor_mo_datcons")
            grvOrd.AddColumnBackColor("backcolor_xx_ordqtares")
            grvOrd.AddColumnBackColor("backcolor_td_tipork")
            ' *****************************************************************************************************************
            ' GRID MAGAZZINO
            ' *****************************************************************************************************************
            Dim dtTipoMov As New DataTable
            ' Document types for tm_tipork: sixteen codes. They are listed with Z before W, and
            ' the combo shows rows in table order.
            dtTipoMov.Columns.Add("cod", GetType(String))
            dtTipoMov.Columns.Add("val", GetType(String))

            dtTipoMov.Rows.Add(New Object() {"A", "Fatture Imm. emessa"})   'A
            dtTipoMov.Rows.Add(New Object() {"B", "D.D.T. emesso"})   'B
            dtTipoMov.Rows.Add(New Object() {"C", "Corrispettivo emesso"})
            dtTipoMov.Rows.Add(New Object() {"E", "Note di Addebito emesse"})
            dtTipoMov.Rows.Add(New Object() {"F", "Ric.Fiscale Emessa"})

            dtTipoMov.Rows.Add(New Object() {"I", "Riemissione Ric.Fiscale"})

            dtTipoMov.Rows.Add(New Object() {"J", "Note Accr. ricevuta"})
            dtTipoMov.Rows.Add(New Object() {"L", "Fatture Imm. ricevuta"})
            dtTipoMov.Rows.Add(New Object() {"M", "D.D.T. ricevuto"})
            dtTipoMov.Rows.Add(New Object() {"N", "Note Accr. emessa"})
            dtTipoMov.Rows.Add(New Object() {"P", "Fatt.Ric.Fisc.Differita"})

            dtTipoMov.Rows.Add(New Object() {"S", "Fatt.Ric.Fisc. Emessa"})
            dtTipoMov.Rows.Add(New Object() {"T", "Carico da produz."})
            dtTipoMov.Rows.Add(New Object() {"U", "Scarico a produz."})
            dtTipoMov.Rows.Add(New Object() {"Z", "Bolle di mov. interna"})
            dtTipoMov.Rows.Add(New Object() {"W", "Note di prelievo"})
            dtTipoMov.AcceptChanges()


            ' Visa status codes N, T, E, P and S feed the tm_vistato combo column configured near
            ' the end of this grid.
            Dim dtVistato As New DataTable
            dtVistato.Columns.Add("cod", GetType(String))
            dtVistato.Columns.Add("val", GetType(String))
            dtVistato.Rows.Add(New Object() {"N", "Non vistato"})
            dtVistato.Rows.Add(New Object() {"T", "Trasferito per picking"})
            dtVistato.Rows.Add(New Object() {"E", "Etichette stampate"})
            dtVistato.Rows.Add(New Object() {"P", "Sospeso su palmare"})
            dtVistato.Rows.Add(New Object() {"S", "Vistato"})

            dtVistato.AcceptChanges()

            grvMag.NTSSetParam(oMenu, oApp.Tr(Me, 129191705308810544, "Griglia magazzino"))

            tm_tipork.NTSSetParamCMB(oMenu, oApp.Tr(Me, 129191705308820310, "Tipo doc."), dtTipoMov, "val", "cod")
            tm_anno.NTSSetParamNUM(oMenu, oApp.Tr(Me, 129191705308830076, "Anno doc."), "0", 4, 0, 9999)
            tm_serie.NTSSetParamSTR(oMenu, oApp.Tr(Me, 129191705308839841, "Serie doc."), CLN__STD.SerieMaxLen, True)
            tm_numdoc.NTSSetParamNUM(oMenu, oApp.Tr(Me, 129191705308849607, "Num. doc."), "0", 9, 0, 999999999)
            mm_riga.NTSSetParamNUM(oMenu, oApp.Tr(Me, 129191705308859372, "Riga doc."), "0", 9, 0, 999999999)

            tm_conto.NTSSetParamNUMTabe(oMenu, oApp.Tr(Me, 129191705308869138, "Conto"), TAB_ANAGRAFICHE.CODREL)
            xx_magconto.NTSSetParamSTR(oMenu, oApp.Tr(Me, 129191705308878904, "Descr. conto"), 0, True)

            mm_codart.NTSSetParamSTRTabe(oMenu, oApp.Tr(Me, 129191705308888669, "Articolo"), TAB_ARTICOLI.CODART, True)
            mm_descr.NTSSetParamSTR(oMenu, oApp.Tr(Me, 129191705308898435, "Descr. articolo"), 0, True)
            mm_unmis.NTSSetParamSTR(oMenu, oApp.Tr(Me, 129191705308927732, "UM"), 3, True)
            mm_colli.NTSSetParamNUM(oMenu, oApp.Tr(Me, 129191705308966794, "Colli"), oApp.FormatQta, 15)
            ' mm_ump passes 0 as its length argument, while mo_ump in the orders grid passes 3.
            mm_ump.NTSSetParamSTR(oMenu, oApp.Tr(Me, 129191705308976560, "UMP"), 0, True)
            mm_quant.NTSSetParamNUM(oMenu, oApp.Tr(Me, 129191705308986326, "Q.ta"), oApp.FormatQta, 15)
            xx_magprznet.NTSSetParamNUM(oMenu, oApp.Tr(Me, 129191705308996091, "Prezzo netto"), oApp.FormatPrzUn, 15)

            ' The BF type uses TIPI_BOLLA_FATTURA, the same lookup as td_tipobf, with a 30-length
            ' description column.
            tm_tipobf.NTSSetParamNUMTabe(oMenu, oApp.Tr(Me, 129191705309005857, "Tipo BF"), TAB_TABELLE.TIPI_BOLLA_FATTURA)
            xx_magtipobf.NTSSetParamSTR(oMenu, oApp.Tr(Me, 129191705309015622, "Descr. tipo BF"), 30, True)

            tm_datdoc.NTSSetParamDATA(oMenu, oApp.Tr(Me, 129191705309025388, "Data doc."), True)

            mm_valore.NTSSetParamNUM(oMenu, oApp.Tr(Me, 129191705309035154, "Valore"), oApp.FormatImporti, 15)
            mm_prezzo.NTSSetParamNUM(oMenu, oApp.Tr(Me, 129191705309044919, "Prezzo"), oApp.FormatPrzUn, 15)
            mm_scont1.NTSSetParamNUM(oMenu, oApp.Tr(Me, 129191705309054685, "Sc. 1"), oApp.FormatSconti, 15)
            mm_scont2.NTSSetParamNUM(oMenu, oApp.Tr(Me, 129191705309064451, "Sc. 2"), oApp.FormatSconti, 15)

            mm_magaz.NTSSetParamNUMTabe(oMenu, oApp.Tr(Me, 129191705309083982, "Magaz."), TAB_TABELLE.CODICI_DI_MAGAZZINI)
            xx_magmagaz.NTSSetParamSTR(oMenu, oApp.Tr(Me, 129191705309093747, "Descr. magaz."), 0, True)
            mm_magaz2.NTSSetParamNUMTabe(oMenu, oApp.Tr(Me, 129191705309103513, "Magaz. 2"), TAB_TABELLE.CODICI_DI_MAGAZZINI)

            ' Both causale columns look up TIPI_DI_MOVIMENTO, and only the first has a description
            ' column.
            mm_causale.NTSSetParamNUMTabe(oMenu, oApp.Tr(Me, 129191711609904294, "Causale"), TAB_TABELLE.TIPI_DI_MOVIMENTO)
            xx_magcausale.NTSSetParamSTR(oMenu, oApp.Tr(Me, 129191711598703122, "Descr. causale"), 0, True)
            mm_causale2.NTSSetParamNUMTabe(oMenu, oApp.Tr(Me, 129191711587257810, "Causale 2"), TAB_TABELLE.TIPI_DI_MOVIMENTO)
            tm_vistato.NTSSetParamCMB(oMenu, oApp.Tr(Me, 130105767076730169, "Vistato"), dtVistato, "val", "cod")

            grvMag.NTSAllowInsert = False
            grvMag.Enabled = False
            grvMag.NTSMenuContext = tlbMagaz
            ' *****************************************************************************************************************
            ' GRID SCADENZE
            ' *****************************************************************************************************************

            Dim dtTipoPaga As New DataTable
            ' This is the only lookup table whose "cod" column is numeric. The integer literals
            ' are converted to Short when each row is added, so sc_tippaga matches numeric values:
            ' a stored 3 displays "Rim.Diretta".
            dtTipoPaga.Columns.Add("cod", GetType(Short))
            dtTipoPaga.Columns.Add("val", GetType(String))
            dtTipoPaga.Rows.Add(New Object() {1, "Tratta"})         'A
            dtTipoPaga.Rows.Add(New Object() {2, "R.B. o RIBA"})     'B
            dtTipoPaga.Rows.Add(New Object() {3, "Rim.Diretta"})     'C
            dtTipoPaga.Rows.Add(New Object() {4, "Contanti"})        'D
            dtTipoPaga.Rows.Add(New Object() {5, "Accr.Bancario"})   'E
            dtTipoPaga.AcceptChanges()
            ' The check box uses the "S"/"N" pair and is set up with the due-date grid's controls.
            ckRbEmesseNoScad.NTSSetParam(oMenu, oApp.Tr(Me, 129192544513310547, "Visualizza RB emesse non scadute"), "S", "N")

            ' Unpaid-status codes for sc_insolu: "N", "S" and "O".
            Dim dtInsolu As New DataTable
            dtInsolu.Columns.Add("cod", GetType(String))
            dtInsolu.Columns.Add("val", GetType(String))
            dtInsolu.Rows.Add(New Object() {"N", "No"})
            dtInsolu.Rows.Add(New Object() {"S", "Si"})
            dtInsolu.Rows.Add(New Object() {"O", "Rata orig."})
            dtInsolu.AcceptChanges()

            grvScad.NTSSetParam(oMenu, oApp.Tr(Me, 129192476877890625, "Griglia scadenze"))

            sc_conto.NTSSetParamNUMTabe(oMenu, oApp.Tr(Me, 129192476877900390, "Conto"), TAB_ANAGRAFICHE.CODREL)
            xx_scadconto.NTSSetParamSTR(oMenu, oApp.Tr(Me, 129192476877910156, "Descr. conto"), 50, True)
            sc_datsca.NTSSetParamDATA(oMenu, oApp.Tr(Me, 129192476877919922, "Data scad."), True)
            sc_importo.NTSSetParamNUM(oMenu, oApp.Tr(Me, 129192476877929687, "Importo"), oApp.FormatImporti, 15)
            sc_tippaga.NTSSetParamCMB(oMenu, oApp.Tr(Me, 129192476877939453, "Tipo pag."), dtTipoPaga, "val", "cod")
            sc_codpaga.NTSSetParamNUMTabe(oMenu, oApp.Tr(Me, 129192476877949219, "Cod. pagam."), TAB_TABELLE.CODICI_DI_PAGAMENTO)
            xx_codpaga.NTSSetParamSTR(oMenu, oApp.Tr(Me, 129192476877958984, "Descr. pagam."), 50, True)

            ' The continuation only splits the call; the arguments follow the same year pattern as
            ' td_anno.
            sc_annpar.NTSSetParamNUM(oMenu, oApp.Tr(Me, 129192476877968750, "P. anno"), "0", 4, _
                0, 9999)
            sc_alfpar.NTSSetParamSTR(oMenu, oApp.Tr(Me, 129192476877978515, "P. serie"), CLN__STD.SerieMaxLen, True)
            sc_numpar.NTSSetParamNUM(oMenu, oApp.Tr(Me, 129192476877988281, "P. num."), "0", 9, 0, _
                999999999)
            sc_numrata.NTSSetParamNUM(oMenu, oApp.Tr(Me, 129192476877998047, "Rata"), "0", 4, 0, _
                9999)

            sc_insolu.NTSSetParamCMB(oMenu, oApp.Tr(Me, 129192476880507812, "Insoluto"), dtInsolu, "val", "cod")

            ' ABI and CAB use 5 digits with an upper limit of 99999.
            sc_abi.NTSSetParamNUM(oMenu, oApp.Tr(Me, 129192476880517578, "ABI"), "0", 5, 0, 99999)
            sc_cab.NTSSetParamNUM(oMenu, oApp.Tr(Me, 129192476880527344, "CAB"), "0", 5, 0, 99999)
            sc_banc1.NTSSetParamSTR(oMenu, oApp.Tr(Me, 129192476880546875, "Banca"), 50, True)
            sc_banc2.NTSSetParamSTR(oMenu, oApp.Tr(Me, 129192476880556640, "Filiale"), 50, True)
            ' The counterpart uses the CODREL account lookup, while our bank on the next lines
            ' uses TAB_ANAGRAFICHE.CODBAN.
            sc_controp.NTSSetParamNUMTabe(oMenu, oApp.Tr(Me, 129192476880566406, "Controp."), TAB_ANAGRAFICHE.CODREL)
            xx_scadcontrop.NTSSetParamSTR(oMenu, oApp.Tr(Me, 129192476880576172, "Descr. controp."), 50, True)
            sc_codbanc.NTSSetParamNUMTabe(oMenu, oApp.Tr(Me, 129192476880585937, "Ns. banca"), TAB_ANAGRAFICHE.CODBAN)
            xx_codbanc.NTSSetParamSTR(oMenu, oApp.Tr(Me, 129192476880595703, "Desc. ns. banca"), 50, True)
            sc_flsaldato.NTSSetParamCHK(oMenu, oApp.Tr(Me, 129192490501914062, "Saldato"), "S", "N")
            ' sc_codincdiff uses the same 9-digit numeric pattern as the document numbers.
            sc_codincdiff.NTSSetParamNUM(oMenu, oApp.Tr(Me, 129627314973867188, "Numero Abpd"), "0", 9, 0, 999999999)
            sc_dtsaldato.NTSSetParamDATA(oMenu, oApp.Tr(Me, 129681832284548036, "Data pagamento"), True)

            grvScad.NTSAllowInsert = False
            grvScad.Enabled = False
            grvScad.NTSMenuContext = tlbScadenze

            ' Seven back-colour names are registered for the due-date grid, covering amount, date,
            ' payment, unpaid and instalment columns.
            grvScad.AddColumnBackColor("backcolor_sc_importo")
            grvScad.AddColumnBackColor("backcolor_sc_importoda")
            grvScad.AddColumnBackColor("backcolor_sc_impvalda")
            grvScad.AddColumnBackColor("backcolor_sc_datsca")
            grvScad.AddColumnBackColor("backcolor_xx_codpaga")
            grvScad.AddColumnBackColor("backcolor_sc_insolu")
            grvScad.AddColumnBackColor("backcolor_sc_numratarif")

            ' *****************************************************************************************************************
            ' GRID LISTINI
            ' *****************************************************************************************************************
            grvList.NTSSetParam(oMenu, oApp.Tr(Me, 129193342184365234, "Griglia listini"))

            ' The price-list account uses CODREL, and the destination column below is linked to
            ' it.
            lc_conto.NTSSetParamNUMTabe(oMenu, oApp.Tr(Me, 129193342184375000, "Conto"), TAB_ANAGRAFICHE.CODREL)
            xx_listconto.NTSSetParamSTR(oMenu, oApp.Tr(Me, 129193342184384765, "Descr. conto"), 50, True)
            lc_coddest.NTSSetParamNUMTabe(oMenu, oApp.Tr(Me, 130584381926511480, "Destinazione diversa"), TAB_TABELLE.DESTINAZIONI_DIVERSE_CONTI)

            ' CliePerDestdiv points the destination lookup at lc_conto. It is assigned after both
            ' columns have been set up.
            lc_coddest.CliePerDestdiv = lc_conto

            xx_coddest.NTSSetParamSTR(oMenu, oApp.Tr(Me, 130584381905755382, "Descrizione destinazione diversa"), 0, _
                    True)
            lc_listino.NTSSetParamNUMTabe(oMenu, oApp.Tr(Me, 129193342184394531, "Listino"), TAB_TABELLE.CODICE_LISTINO)
            lc_codart.NTSSetParamSTRTabe(oMenu, oApp.Tr(Me, 129193342184404297, "Articolo"), TAB_ARTICOLI.CODART, True)
            lc_fase.NTSSetParamNUMTabe(oMenu, oApp.Tr(Me, 129193342184414062, "Fase art."), TAB_ARTICOLI.FASE)
            ' ArtiPerFase links the phase lookup to the article column, the same way so_fase is
            ' linked to so_codart in the discount grid.
            lc_fase.ArtiPerFase = lc_codart

            xx_listcodart.NTSSetParamSTR(oMenu, oApp.Tr(Me, 129193342184423828, "Descr. articolo"), 50, True)
            xx_listdesfase.NTSSetParamSTR(oMenu, oApp.Tr(Me, 129193342184433593, "Descr. fase"), 50, True)
            lc_prezzo.NTSSetParamNUM(oMenu, oApp.Tr(Me, 129193342184443359, "Prezzo"), oApp.FormatPrzUn, 15)
            ' "#,##0" shows whole numbers with group separators. For example, 12500 shows as
            ' 12,500 under a comma-grouping culture, and 2.6 shows as 3.
            lc_daquant.NTSSetParamNUM(oMenu, oApp.Tr(Me, 129193342184453125, "Da Q.ta"), "#,##0", 15)
            lc_aquant.NTSSetParamNUM(oMenu, oApp.Tr(Me, 129193342184462890, "A Q.ta"), "#,##0", 15)
            lc_datagg.NTSSetParamDATA(oMenu, oApp.Tr(Me, 129193342184472656, "Da data"), True)
            lc_datscad.NTSSetParamDATA(oMenu, oApp.Tr(Me, 129193342184482422, "A data"), True)
            lc_codtpro.NTSSetParamNUMTabe(oMenu, oApp.Tr(Me, 129193342184492187, "Promo"), TAB_TABELLE.CODICI_DI_PROMO)
            xx_listtpro.NTSSetParamSTR(oMenu, oApp.Tr(Me, 129193342184501953, "Descr. promo"), 50, True)
            lc_netto.NTSSetParamCHK(oMenu, oApp.Tr(Me, 129193342184511718, "Prz. netto"), "S", "N")

            ' The price-list grid refuses inserts and starts disabled, but gets no NTSMenuContext.
            grvList.NTSAllowInsert = False
            grvList.Enabled = False

            grvSco.NTSSetParam(oMenu, oApp.Tr(Me, 129193384554599609, "Griglia sconti"))

            '--------------- Nuova gestione sconti ----------------------------------------------
            so_conto.NTSSetParamNUMTabe(oMenu, oApp.Tr(Me, 129193384554609375, "Conto"), TAB_ANAGRAFICHE.CODREL)
            xx_sconconto.NTSSetParamSTR(oMenu, oApp.Tr(Me, 129193384554619140, "Descr. conto"), 50, True)
            ' Customer and article discount classes use separate TAB_TABELLE lookups, and each has
            ' its own description column.
            so_clscan.NTSSetParamNUMTabe(oMenu, oApp.Tr(Me, 129193384554628906, "Cl. sc. cli/forn"), TAB_TABELLE.CODICI_DI_SCONTI_CLIENTE)
            xx_sconcscl.NTSSetParamSTR(oMenu, oApp.Tr(Me, 129193384554638672, "Desc. cl. sc. cli/forn"), 50, True)
            so_clscar.NTSSetParamNUMTabe(oMenu, oApp.Tr(Me, 129193384554648437, "Cl. sc. art."), TAB_TABELLE.CODICI_DI_SCONTI_ARTICOLO)
            xx_sconcsar.NTSSetParamSTR(oMenu, oApp.Tr(Me, 129193384554658203, "Desc. cl. sc. art."), 50, True)
            so_codart.NTSSetParamSTRTabe(oMenu, oApp.Tr(Me, 129193384554667968, "Articolo"), TAB_ARTICOLI.CODART, True)
            so_fase.NTSSetParamNUMTabe(oMenu, oApp.Tr(Me, 129193384554677734, "Fase art."), TAB_ARTICOLI.FASE)
            so_fase.ArtiPerFase = so_codart
            xx_sconcodart.NTSSetParamSTR(oMenu, oApp.Tr(Me, 129193384554687500, "Descr. articolo"), 50, True)
            xx_scondesfase.NTSSetParamSTR(oMenu, oApp.Tr(Me, 129193384554697265, "Descr. fase"), 50, True)
            so_scont1.NTSSetParamNUM(oMenu, oApp.Tr(Me, 129193384554707031, "Sconto 1"), oApp.FormatSconti, 15)
            so_scont2.NTSSetParamNUM(oMenu, oApp.Tr(Me, 129193384554716797, "Sconto 2"), oApp.FormatSconti, 15)
            so_daquant.NTSSetParamNUM(oMenu, oApp.Tr(Me, 129193384554746093, "Da Q.ta"), "#,##0", 15)
            so_aquant.NTSSetParamNUM(oMenu, oApp.Tr(Me, 129193384554755859, "A Q.ta"), "#,##0", 15)
            so_datagg.NTSSetParamDATA(oMenu, oApp.Tr(Me, 129193384554765625, "Da data"), True)
            so_datscad.NTSSetParamDATA(oMenu, oApp.Tr(Me, 129193384554775390, "A data"), True)
            so_codtpro.NTSSetParamNUMTabe(oMenu, oApp.Tr(Me, 129193384554785156, "Promo"), TAB_TABELLE.CODICI_DI_PROMO)
            xx_scontpro.NTSSetParamSTR(oMenu, oApp.Tr(Me, 129193384554794922, "Descr. promo"), 50, True)

            ' The discount grid refuses inserts and starts disabled, with no context toolbar.
            grvSco.NTSAllowInsert = False
            grvSco.Enabled = False


            ' *****************************************************************************************************************
            ' GRID DITTA
            ' *****************************************************************************************************************
            If (oMenu.ModuliSupDittaDitt(DittaCorrente) And 32) <> 0 Or _
               (oMenu.ModuliExtDittaDitt(DittaCorrente) And 32) <> 0 Then
                ' This runs only when bit 32 is set in either module mask for DittaCorrente. For
                ' example, 36 And 32 = 32 passes, while 4 And 32 = 0 fails. VB Or evaluates both
                ' calls. The table gets one row holding oApp.User.Nome.
                Dim dtUtente As New DataTable
                dtUtente.Columns.Add("cod", GetType(String))
                dtUtente.Rows.Add(New Object() {oApp.User.Nome})
                dtUtente.AcceptChanges()

                ' par is replaced here and its ctlPar1 receives the one-row user table.
                par = New CLE__CLDP
                par.ctlPar1 = dtUtente


            End If

            ' When bUsaMailIntegrata is set, this creates another instance with bPar1 False. If
            ' the module test above also passed, this replaces the instance built there.
            If bUsaMailIntegrata Then
                par = New CLE__CLDP
                par.bPar1 = False
            End If

            ' The script hook is the last step inside the Try, so it runs after every column is
            ' configured. If it throws, the Catch reports the error and the end-init call still
            ' follows.
            NTSScriptExec("InitControls", Me, Nothing)

        Catch ex As Exception
            Dim strMessage As String


            ' GestError receives the exception, the form, an empty string, oApp.InfoError,
            ' oApp.ErrorLogFile and True. The text it returns is stored in strMessage.
            strMessage = SytaVan.CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)

        End Try

        ' Closes the bracket opened at the start and is reached whether the setup succeeded or an
        ' error was caught.
        InitControlsBeginEndInit(Me, True)
    End Sub

  
End Class
