' Configures the form's controls once, on first load. The steps are toolbar glyphs and tooltips,
' then the column setup for ten grids (accounts, articles, offers, orders, warehouse documents,
' order proposals, due dates, work cycles, price lists and discounts), each with in-memory
' code/description tables for its combo columns. It then sets up the optional embedded planner and
' mail console, the four dashboard panels and the four graph panels, and finally runs a script
' hook. All of this sits inside InitControlsBeginEndInit(Me, False) and
' InitControlsBeginEndInit(Me, True). Everything between those two calls runs in a single Try, so
' if any step throws, every later step is skipped, including the script hook, and the error goes
' to GestError. The closing call sits outside the Try, so it runs in both cases.
Imports SytaVan.CLN__STD

Partial Public Class FRMDKKONS
  Inherits FRM__CHIL

'===============================================================================
  Public Overridable Sub InitControls()
    '------------------------------------------------------------------------------------
    '-
    '- Questa routine viene eseguita solo la prima volta che il form viene caricato
    '- e prima di ogni altra user function, event.
    '- E' il posto ideale nel quale effettuare inizializzazioni di variabili a livello
    '- di form, di caricamento di valori di default... in genere quindi tutto quello
    '- che è il set up iniziale del form (una sorta di normale ASR__Load())
    '-
    '------------------------------------------------------------------------------------

    InitControlsBeginEndInit(Me, False)

    ' Shared parameter holder for the optional planner and mail blocks further down. Each block
    ' replaces this instance with a fresh CLE__CLDP before filling it, so nothing set on one is
    ' carried into the other.
    Dim xPar1 As New CLE__CLDP

    ' One outer handler covers the whole setup. The order of the statements below is therefore
    ' also the order in which they are given up: if one throws, none after it runs.
    Try
      ' Any exception raised while assigning the four glyph paths is discarded here, so the
      ' tooltips and grid setup still run if that assignment fails.
      Try
        ' Each glyph path is the child image directory joined to a fixed file name with a
        ' backslash.
        Me.tlbRicaricaGriglia.GlyphPath = oApp.ChildImageDir & "\visualizza.gif"
        Me.tlbStrumenti.GlyphPath = oApp.ChildImageDir & "\options.gif"
        Me.tlbGuida.GlyphPath = oApp.ChildImageDir & "\help.gif"
        Me.tlbEsci.GlyphPath = oApp.ChildImageDir & "\exit.gif"
      Catch ex As Exception
      End Try

      ' Sets the toolbar tooltips. It runs after the glyph block whether or not that block raised.
      tlbMain.NTSSetToolTip()

      '-------------------------------------------------
      '- Inizializza il contesto 
      '-------------------------------------------------

      ' Origine dati griglia clienti
      '-----------------------------
      Me.grvConto.NTSSetParam(Me.oMenu, oApp.Tr(Me, 129186428921591796, "Griglia clienti/fornitori"))
      ' Each column call passes the menu and a caption from oApp.Tr, which takes the form, a
      ' numeric key and the default text. The type-specific arguments follow. On NUMTabe columns
      ' the trailing integer is passed through as given.
      Me.an_conto.NTSSetParamNUMTabe(Me.oMenu, oApp.Tr(Me, 129186429170781250, "Codice"), 3)
      ' Most descriptive text columns in this routine use the same pair: length argument 0 and
      ' True. Columns with a fixed width pass 3, 30 or 50 instead.
      Me.an_descr1.NTSSetParamSTR(Me.oMenu, oApp.Tr(Me, 129186429383818359, "Descrizione"), 0, True)
      Me.an_descr2.NTSSetParamSTR(Me.oMenu, oApp.Tr(Me, 129186429611416015, "Descrizione2"), 0, True)
      Me.an_citta.NTSSetParamSTR(Me.oMenu, oApp.Tr(Me, 129186429731660156, "Città"), 0, True)
      Me.an_agente.NTSSetParamNUMTabe(Me.oMenu, oApp.Tr(Me, 129186471594882812, "Agente"), 69)
      Me.xx_agente.NTSSetParamSTR(Me.oMenu, oApp.Tr(Me, 129186471798798828, "Descrizione agente"), 0, True)
      Me.an_zona.NTSSetParamNUMTabe(Me.oMenu, oApp.Tr(Me, 129186471682792968, "Zona"), 306)
      Me.xx_zona.NTSSetParamSTR(Me.oMenu, oApp.Tr(Me, 129186471855917968, "Descrizione zona"), 0, True)
      ' Notes is the only text column in this routine that passes a fifth argument (True) to
      ' NTSSetParamSTR.
      Me.an_note2.NTSSetParamSTR(Me.oMenu, oApp.Tr(Me, 129186472004873046, "Note"), 0, True, True)
      ' The province column is limited to 3 characters, the same length used for the
      ' unit-of-measure columns in the order grids.
      Me.an_prov.NTSSetParamSTR(Me.oMenu, oApp.Tr(Me, 129192476909335937, "Prov"), 3, True)
      Me.an_telef.NTSSetParamSTR(Me.oMenu, oApp.Tr(Me, 129192476909345703, "Telefono"), 0, True)
      Me.an_faxtlx.NTSSetParamSTR(Me.oMenu, oApp.Tr(Me, 129192476909355469, "Fax"), 0, True)
      Me.an_email.NTSSetParamSTR(Me.oMenu, oApp.Tr(Me, 129192476909365234, "e-mail"), 0, True)
      Me.an_pariva.NTSSetParamSTR(Me.oMenu, oApp.Tr(Me, 130898858348578349, "Partita IVA"), 0, True)
      Me.an_codfis.NTSSetParamSTR(Me.oMenu, oApp.Tr(Me, 130898858366551727, "Codice Fiscale"), 0, True)
      ' Check column that stores "S" when ticked and "N" when not. Most other check columns in
      ' this routine use the same pair.
      Me.xx_errorecfpi.NTSSetParamCHK(Me.oMenu, oApp.Tr(Me, 130898874943523418, "Errore Partita IVA\Cod. Fiscale"), "S", "N")

      ' Registers the color helper columns for the VAT number and fiscal code columns. Every
      ' AddColumnBackColor name in this routine follows the pattern backcolor_ plus a column name.
      Me.grvConto.AddColumnBackColor("backcolor_an_pariva")
      Me.grvConto.AddColumnBackColor("backcolor_an_codfis")

      ' The grid takes no new rows and starts disabled. The same pair of settings is applied to
      ' the other grids below, except that the orders grid is not disabled.
      Me.grvConto.NTSAllowInsert = False
      Me.grvConto.Enabled = False
      ' The grid's context menu is the customers toolbar. Eight of the ten grids receive a toolbar
      ' this way; the price list and discount grids do not.
      Me.grvConto.NTSMenuContext = Me.tlbConto

      ' Code/description table for the existence-test combo. The "Tutto" entry uses a single-space
      ' code, not an empty string, so a consumer comparing the selected value must compare against
      ' " ".
      Dim xTbEsist As New DataTable
      xTbEsist.Columns.Add("cod", GetType(String))
      xTbEsist.Columns.Add("val", GetType(String))
      xTbEsist.Rows.Add(" ", "Tutto")
      xTbEsist.Rows.Add("1", "Esist. minore di 0")
      xTbEsist.Rows.Add("2", "Esist. minore di scorta minima")
      xTbEsist.Rows.Add("3", "Esist. minore di disponibilità")
      xTbEsist.Rows.Add("4", "Esist. minore di disponib. netta")
      ' Marks the freshly added rows as unchanged, so the lookup table carries no pending Added
      ' rows once it is bound.
      xTbEsist.AcceptChanges()
      ' The combo shows the "val" text and returns the "cod" string as its value. For example,
      ' choosing "Esist. minore di 0" yields "1".
      Me.cbTestEsist.DataSource = xTbEsist
      Me.cbTestEsist.DisplayMember = "val"
      Me.cbTestEsist.ValueMember = "cod"

      ' Reorder-policy lookup. It is built here but only used later, as the data source of the
      ' reorder-policy combo column in the article grid.
      Dim xTbPolRiord As New DataTable
      xTbPolRiord.Columns.Add("cod", GetType(String))
      xTbPolRiord.Columns.Add("val", GetType(String))
      xTbPolRiord.Rows.Add("F", "Fabb. con lotto")
      xTbPolRiord.Rows.Add("G", "Fabb. puro")
      xTbPolRiord.Rows.Add("M", "Riord. con lotto")
      xTbPolRiord.Rows.Add("N", "Riord. ric.scorta")
      xTbPolRiord.Rows.Add("O", "Fabb. lotto min.")
      xTbPolRiord.AcceptChanges()

      ' Three option buttons carry the values "-1", "0" and "1", for ignoring warehouses, all
      ' warehouses and only the listed ones. The "only" case uses the edit box set up next, which
      ' allows 50 characters.
      Me.opMagazIgnora.NTSSetParam(Me.oMenu, oApp.Tr(Me, 129186676907666015, "Ignora magazzini"), "-1")
      Me.opMagazTutti.NTSSetParam(Me.oMenu, oApp.Tr(Me, 129186677268867187, "Tutti i magazzini"), "0")
      Me.opMagazSolo.NTSSetParam(Me.oMenu, oApp.Tr(Me, 129186677451904297, "Solo magazzini"), "1")
      Me.edMagazSolo.NTSSetParam(Me.oMenu, oApp.Tr(Me, 129186676564394531, "Solo magazzini"), 50, True)
      ' Unlike the grid columns, this combo is given only a translated caption, with no menu
      ' argument.
      Me.cbTestEsist.NTSSetParam(oApp.Tr(Me, 129186734470937500, "Test esistenza"))

      ' Origine dati griglia articoli
      '------------------------------
      Me.grvArti.NTSSetParam(Me.oMenu, oApp.Tr(Me, 129186665578154297, "Griglia articoli"))
      ' Selection check column for the article grid, using the same "S"/"N" pair as the other
      ' grids' selection columns.
      Me.xx_asel.NTSSetParamCHK(Me.oMenu, oApp.Tr(Me, 129684299687279885, "Seleziona"), "S", "N")
      ' Quantity columns take the application's quantity format and a width of 15; the same pair
      ' recurs on every quantity column except in the work-cycle grid.
      Me.xx_aqtaord.NTSSetParamNUM(Me.oMenu, oApp.Tr(Me, 129684300067464565, "Quantità da ordinare"), oApp.FormatQta, 15)
      Me.xx_adatcons.NTSSetParamDATA(Me.oMenu, oApp.Tr(Me, 129684308213298880, "Data consegna"), False)
      Me.xx_aforn.NTSSetParamNUMTabe(Me.oMenu, oApp.Tr(Me, 129684300427717200, "Cod. forn. ordine"), 5)
      Me.xx_adesforn.NTSSetParamSTR(Me.oMenu, oApp.Tr(Me, 129684300438613223, "Descr. forn. ordine"), 50, True)
      Me.ar_codart.NTSSetParamSTRTabe(Me.oMenu, oApp.Tr(Me, 129186665578164062, "Codice"), 1, True)
      Me.ar_descr.NTSSetParamSTR(Me.oMenu, oApp.Tr(Me, 129186665578173828, "Descrizione"), 0, True)
      Me.ar_desint.NTSSetParamSTR(Me.oMenu, oApp.Tr(Me, 129186665578183593, "Descrizione int."), 0, True)
      Me.xx_fase.NTSSetParamNUMTabe(Me.oMenu, oApp.Tr(Me, 129186665578193359, "Fase"), 2)
      ' Links the phase column to the article code column, so the phase lookup works per article.
      ' Each grid below that has a linked phase column repeats this pairing with its own article
      ' column.
      Me.xx_fase.ArtiPerFase = ar_codart
      Me.xx_desfase.NTSSetParamSTR(Me.oMenu, oApp.Tr(Me, 129186665578203125, "Descr. fase"), 0, True)
      Me.xx_magaz.NTSSetParamNUMTabe(Me.oMenu, oApp.Tr(Me, 129186702934013672, "Magazzino"), 200)
      Me.xx_desmaga.NTSSetParamSTR(Me.oMenu, oApp.Tr(Me, 129186702934023437, "Descr. magaz."), 0, True)
      Me.xx_esist.NTSSetParamNUM(Me.oMenu, oApp.Tr(Me, 129186702934033203, "Esistenza"), oApp.FormatQta, 15)
      Me.xx_ordin.NTSSetParamNUM(Me.oMenu, oApp.Tr(Me, 129186702934042968, "Ordinato"), oApp.FormatQta, 15)
      Me.xx_impeg.NTSSetParamNUM(Me.oMenu, oApp.Tr(Me, 129186702934130859, "Impegnato"), oApp.FormatQta, 15)
      Me.xx_prenot.NTSSetParamNUM(Me.oMenu, oApp.Tr(Me, 129186702934179687, "Prenotato"), oApp.FormatQta, 15)
      Me.xx_dispon.NTSSetParamNUM(Me.oMenu, oApp.Tr(Me, 129186713654433593, "Disponibilità"), oApp.FormatQta, 15)
      Me.xx_disponnet.NTSSetParamNUM(Me.oMenu, oApp.Tr(Me, 129186713630830078, "Disponibilità netta"), oApp.FormatQta, 15)
      Me.xx_scomin.NTSSetParamNUM(Me.oMenu, oApp.Tr(Me, 129186713618193359, "Scorta min"), oApp.FormatQta, 15)
      Me.xx_scomax.NTSSetParamNUM(Me.oMenu, oApp.Tr(Me, 129186713606113281, "Scorta max"), oApp.FormatQta, 15)
      Me.xx_lotto.NTSSetParamNUM(Me.oMenu, oApp.Tr(Me, 129186713594589843, "Lotto standard"), oApp.FormatQta, 15)
      Me.ar_forn.NTSSetParamNUMTabe(Me.oMenu, oApp.Tr(Me, 129683549346732945, "Cod. forn."), 3)
      Me.xx_forn.NTSSetParamSTR(Me.oMenu, oApp.Tr(Me, 129683549346888945, "Descr. forn."), 50, True)
      ' Integer day count: format "0", width 4, range 0 to 9999. For example, 15 displays as "15"
      ' and 10000 is outside the range.
      Me.ar_rrfence.NTSSetParamNUM(Me.oMenu, oApp.Tr(Me, 129683549347044945, "GG approvv."), "0", 4, 0, 9999)
      ' Combo column bound to the reorder-policy table, showing "val" and storing "cod". A stored
      ' "G" displays as "Fabb. puro".
      Me.xx_polriord.NTSSetParamCMB(Me.oMenu, oApp.Tr(Me, 129683549347200946, "Pol. riordino"), xTbPolRiord, "val", "cod")

      Me.grvArti.NTSAllowInsert = False
      Me.grvArti.Enabled = False
      Me.grvArti.NTSMenuContext = Me.tlbArticoli

      ' Attaches a lookup zoom to the "only warehouses" edit box.
      Me.edMagazSolo.NTSSetParamZoom("ZOOMTABMAGA") '19/05/2009

      ' Color helper columns for the existence, availability and net availability columns.
      Me.grvArti.AddColumnBackColor("backcolor_xx_esist")
      Me.grvArti.AddColumnBackColor("backcolor_xx_dispon")
      Me.grvArti.AddColumnBackColor("backcolor_xx_disponnet")

      ' Origine dati griglia offerte/ordini
      '------------------------------------
      Me.grvOff.NTSSetParam(Me.oMenu, oApp.Tr(Me, 129682410879742804, "Griglia offerte"))
      ' Offer grid columns use the otd_/omo_/oxx_ prefixes. Year columns here and in the other
      ' grids use format "0", width 4 and range 0 to 9999.
      Me.otd_anno.NTSSetParamNUM(Me.oMenu, oApp.Tr(Me, 129682410895803723, "Anno ord."), "0", 4, 0, 9999)
      ' SerieMaxLen is the single length limit shared by every series column in the offer, order,
      ' warehouse, due-date and work-cycle grids.
      Me.otd_serie.NTSSetParamSTR(Me.oMenu, oApp.Tr(Me, 129682410906444331, "Serie ord."), SerieMaxLen, True)
      ' Document and row numbers use width 9 with range 0 to 999999999, so values up to nine
      ' digits are accepted.
      Me.otd_numord.NTSSetParamNUM(Me.oMenu, oApp.Tr(Me, 129682410913884757, "Num. ord."), "0", 9, 0, 999999999)
      Me.omo_riga.NTSSetParamNUM(Me.oMenu, oApp.Tr(Me, 129682410921325182, "Riga ord."), "0", 9, 0, 999999999)
      Me.otd_codlead.NTSSetParamNUMTabe(Me.oMenu, oApp.Tr(Me, 129682410928845612, "Lead"), 3)
      Me.oxx_conto.NTSSetParamSTR(Me.oMenu, oApp.Tr(Me, 129682410937086084, "Descr. Lead"), 50, True)
      Me.omo_codart.NTSSetParamSTRTabe(Me.oMenu, oApp.Tr(Me, 129682410944286496, "Articolo"), 1, True)
      Me.omo_descr.NTSSetParamSTR(Me.oMenu, oApp.Tr(Me, 129682410952126944, "Descr. articolo"), 50, True)
      Me.omo_fase.NTSSetParamNUMTabe(Me.oMenu, oApp.Tr(Me, 129682410958847328, "Fase art."), 2)
      Me.omo_fase.ArtiPerFase = Me.omo_codart
      Me.oxx_ordfase.NTSSetParamSTR(Me.oMenu, oApp.Tr(Me, 129682410966047740, "Descr. fase"), 50, True)
      Me.omo_datcons.NTSSetParamDATA(Me.oMenu, oApp.Tr(Me, 129682410973728180, "Data cons."), True)
      Me.omo_unmis.NTSSetParamSTR(Me.oMenu, oApp.Tr(Me, 129682410980608573, "UM"), 3, True)
      Me.omo_colli.NTSSetParamNUM(Me.oMenu, oApp.Tr(Me, 129682410990839158, "Colli"), oApp.FormatQta, 15)
      Me.omo_ump.NTSSetParamSTR(Me.oMenu, oApp.Tr(Me, 129682410999799671, "UMP"), 3, True)
      Me.omo_quant.NTSSetParamNUM(Me.oMenu, oApp.Tr(Me, 129682411008520170, "Q.ta"), oApp.FormatQta, 15)
      ' This "evaso" check stores "C", not "N", when unticked. The order, warehouse-note and
      ' work-cycle grids follow the same "S"/"C" pair for their evaso flags.
      Me.omo_flevas.NTSSetParamCHK(Me.oMenu, oApp.Tr(Me, 129682411027081231, "Evaso"), "S", "C")
      Me.otd_tipobf.NTSSetParamNUMTabe(Me.oMenu, oApp.Tr(Me, 129682411125326851, "Tipo BF"), 283)
      Me.oxx_tipobf.NTSSetParamSTR(Me.oMenu, oApp.Tr(Me, 129682411134767390, "Descr. tipo BF"), 30, True)
      Me.otd_datord.NTSSetParamDATA(Me.oMenu, oApp.Tr(Me, 129682411143717902, "Data ord."), True)
      ' Money columns use FormatImporti, unit prices FormatPrzUn and discounts FormatSconti. This
      ' split is repeated in every grid that shows prices.
      Me.omo_valore.NTSSetParamNUM(Me.oMenu, oApp.Tr(Me, 129682411154358511, "Valore resid."), oApp.FormatImporti, 15)
      Me.omo_prezzo.NTSSetParamNUM(Me.oMenu, oApp.Tr(Me, 129682411194440804, "Prezzo"), oApp.FormatPrzUn, 15)
      Me.omo_scont1.NTSSetParamNUM(Me.oMenu, oApp.Tr(Me, 129682411204841398, "Sc. 1"), oApp.FormatSconti, 15)
      Me.omo_scont2.NTSSetParamNUM(Me.oMenu, oApp.Tr(Me, 129682411213241879, "Sc. 2"), oApp.FormatSconti, 15)
      Me.omo_scont3.NTSSetParamNUM(Me.oMenu, oApp.Tr(Me, 129682411220842314, "Sc. 3"), oApp.FormatSconti, 15)
      Me.oxx_ordprznet.NTSSetParamNUM(Me.oMenu, oApp.Tr(Me, 129682411238603330, "Prezzo netto"), oApp.FormatPrzUn, 15)
      ' Offer revision number, with the same nine-digit range as the other number columns.
      Me.otd_vers.NTSSetParamNUM(Me.oMenu, oApp.Tr(Me, 129682411979295695, "Rev. off."), "0", 9, 0, 999999999)
      Me.omo_consggconf.NTSSetParamNUM(Me.oMenu, oApp.Tr(Me, 129682411979385700, "GG da data conf."), "0", 4, 0, 9999)
      Me.omo_confermato.NTSSetParamCHK(Me.oMenu, oApp.Tr(Me, 129682411979445703, "Confermato"), "S", "N")
      Me.omo_abband.NTSSetParamCHK(Me.oMenu, oApp.Tr(Me, 129682411979465704, "Rifiutato"), "S", "N")
      Me.otd_annull.NTSSetParamCHK(Me.oMenu, oApp.Tr(Me, 129682416025607131, "Annullato"), "S", "N")
      Me.otd_chiuso.NTSSetParamCHK(Me.oMenu, oApp.Tr(Me, 129682416264250780, "Chiuso"), "S", "N")
      Me.omo_datconf.NTSSetParamDATA(Me.oMenu, oApp.Tr(Me, 129682411979515707, "Data conferma"), True)
      Me.otd_opnomeinc.NTSSetParamSTR(Me.oMenu, oApp.Tr(Me, 129682411979615713, "Operatore inc."), 0, True)
      Me.otd_note.NTSSetParamSTR(Me.oMenu, oApp.Tr(Me, 129682411979625714, "Note offerta"), 0, True)
      Me.oxx_agente.NTSSetParamSTR(Me.oMenu, oApp.Tr(Me, 129682424297390249, "Descr. agente"), 50, True)

      ' The offers grid takes no new rows, starts disabled and uses the offers toolbar as its
      ' context menu.
      Me.grvOff.NTSAllowInsert = False
      Me.grvOff.Enabled = False
      Me.grvOff.NTSMenuContext = Me.tlbOfferte

      ' Order-type lookup for the orders grid. Codes are single characters, including the symbols
      ' "#" and "$", which are stored exactly like the letter codes.
      Dim xTbTipOrd As New DataTable
      xTbTipOrd.Columns.Add("cod", GetType(String))
      xTbTipOrd.Columns.Add("val", GetType(String))
      xTbTipOrd.Rows.Add("R", "Imp. cliente")
      xTbTipOrd.Rows.Add("O", "Ord. fornitore")
      xTbTipOrd.Rows.Add("H", "Ord. di produz.")
      xTbTipOrd.Rows.Add("X", "Imp. Trasf.")
      xTbTipOrd.Rows.Add("Q", "Preventivo")
      xTbTipOrd.Rows.Add("#", "Imp. di comm.")
      xTbTipOrd.Rows.Add("V", "Imp. cli. ap.")
      xTbTipOrd.Rows.Add("$", "Ord. forn. ap.")
      xTbTipOrd.Rows.Add("Y", "Imp. di produz.")
      xTbTipOrd.AcceptChanges()

      ' Lookup for the account block state shown in the orders grid, for example "F" displays as
      ' "Fuori fido".
      Dim xTbBlocco As New DataTable
      xTbBlocco.Columns.Add("cod", GetType(String))
      xTbBlocco.Columns.Add("val", GetType(String))
      xTbBlocco.Rows.Add("F", "Fuori fido")
      xTbBlocco.Rows.Add("I", "Insoluti")
      xTbBlocco.Rows.Add("N", "Nessuno")
      xTbBlocco.Rows.Add("R", "Rimesse dirette scadute")
      xTbBlocco.Rows.Add("B", "Blocco fisso")
      xTbBlocco.AcceptChanges()

      ' Orders grid columns use the td_/mo_/xx_ prefixes and mirror the offer grid, adding evaded,
      ' reserved and residual quantities and warehouse data.
      Me.grvOrd.NTSSetParam(Me.oMenu, oApp.Tr(Me, 129187323093583984, "Griglia ordini/impegni"))
      Me.xx_osel.NTSSetParamCHK(Me.oMenu, oApp.Tr(Me, 129683568604778794, "Seleziona"), "S", "N")
      ' Order-type combo column bound to the table built above, showing its "val" text and storing
      ' "cod".
      Me.td_tipork.NTSSetParamCMB(Me.oMenu, oApp.Tr(Me, 129187520398105469, "Tipo ord."), xTbTipOrd, "val", "cod")
      Me.td_anno.NTSSetParamNUM(Me.oMenu, oApp.Tr(Me, 129187520398115235, "Anno ord."), "0", 4, 0, 9999)
      Me.td_serie.NTSSetParamSTR(Me.oMenu, oApp.Tr(Me, 129187520398125000, "Serie ord."), SerieMaxLen, True)
      Me.td_numord.NTSSetParamNUM(Me.oMenu, oApp.Tr(Me, 129187520398134766, "Num. ord."), "0", 9, 0, 999999999)
      Me.mo_riga.NTSSetParamNUM(Me.oMenu, oApp.Tr(Me, 129187520398144532, "Riga ord."), "0", 9, 0, 999999999)
      Me.td_conto.NTSSetParamNUMTabe(Me.oMenu, oApp.Tr(Me, 129187520398154297, "Conto"), 3)
      Me.xx_conto.NTSSetParamSTR(Me.oMenu, oApp.Tr(Me, 129187520398164063, "Descr. conto"), 50, True)
      Me.xx_descr2.NTSSetParamSTR(Me.oMenu, oApp.Tr(Me, 130313359601399597, "Ragione sociale (2° parte)"), 50, True)
      ' Block-state combo column bound to the table built just above.
      Me.xx_blocco.NTSSetParamCMB(Me.oMenu, oApp.Tr(Me, 130313359576733207, "Blocco conto"), xTbBlocco, "val", "cod")
      Me.mo_codart.NTSSetParamSTRTabe(Me.oMenu, oApp.Tr(Me, 129187520398173829, "Articolo"), 1, True)
      Me.mo_descr.NTSSetParamSTR(Me.oMenu, oApp.Tr(Me, 129187520398183594, "Descr. articolo"), 50, True)
      Me.mo_fase.NTSSetParamNUMTabe(Me.oMenu, oApp.Tr(Me, 129187520398193360, "Fase art."), 2)
      Me.mo_fase.ArtiPerFase = Me.mo_codart
      Me.xx_ordfase.NTSSetParamSTR(Me.oMenu, oApp.Tr(Me, 129187520398203125, "Descr. fase"), 50, True)
      Me.mo_datcons.NTSSetParamDATA(Me.oMenu, oApp.Tr(Me, 129187520398212891, "Data cons."), True)
      Me.mo_unmis.NTSSetParamSTR(Me.oMenu, oApp.Tr(Me, 129187520398222657, "UM"), 3, True)
      Me.mo_colli.NTSSetParamNUM(Me.oMenu, oApp.Tr(Me, 129187520398232422, "Colli"), oApp.FormatQta, 15)
      Me.mo_ump.NTSSetParamSTR(Me.oMenu, oApp.Tr(Me, 129187520398242188, "UMP"), 3, True)
      Me.mo_quant.NTSSetParamNUM(Me.oMenu, oApp.Tr(Me, 129187520398251954, "Q.ta"), oApp.FormatQta, 15)
      Me.mo_quaeva.NTSSetParamNUM(Me.oMenu, oApp.Tr(Me, 129187520398261719, "Q.ta evasa"), oApp.FormatQta, 15)
      Me.mo_flevas.NTSSetParamCHK(Me.oMenu, oApp.Tr(Me, 129187520398271485, "Evaso"), "S", "C")
      Me.mo_quapre.NTSSetParamNUM(Me.oMenu, oApp.Tr(Me, 129187520398281250, "Q.ta prenotata"), oApp.FormatQta, 15)
      Me.td_tipobf.NTSSetParamNUMTabe(Me.oMenu, oApp.Tr(Me, 129187520398291016, "Tipo BF"), 283)
      Me.xx_tipobf.NTSSetParamSTR(Me.oMenu, oApp.Tr(Me, 129187520398300782, "Descr. tipo BF"), 30, True)
      Me.td_datord.NTSSetParamDATA(Me.oMenu, oApp.Tr(Me, 129187520398310547, "Data ord."), True)
      Me.mo_valore.NTSSetParamNUM(Me.oMenu, oApp.Tr(Me, 129187520398320313, "Valore resid."), oApp.FormatImporti, 15)
      Me.mo_valoremm.NTSSetParamNUM(Me.oMenu, oApp.Tr(Me, 129187520398330079, "Valore orig."), oApp.FormatImporti, 15)
      Me.mo_prezzo.NTSSetParamNUM(Me.oMenu, oApp.Tr(Me, 129187520398339844, "Prezzo"), oApp.FormatPrzUn, 15)
      Me.mo_scont1.NTSSetParamNUM(Me.oMenu, oApp.Tr(Me, 129187520398349610, "Sc. 1"), oApp.FormatSconti, 15)
      Me.mo_scont2.NTSSetParamNUM(Me.oMenu, oApp.Tr(Me, 129187520398359375, "Sc. 2"), oApp.FormatSconti, 15)
      Me.mo_scont3.NTSSetParamNUM(Me.oMenu, oApp.Tr(Me, 129187520398369141, "Sc. 3"), oApp.FormatSconti, 15)
      Me.xx_ordqtares.NTSSetParamNUM(Me.oMenu, oApp.Tr(Me, 129187535675527344, "Q.ta residua"), oApp.FormatQta, 15)
      Me.xx_ordprznet.NTSSetParamNUM(Me.oMenu, oApp.Tr(Me, 129187524062236329, "Prezzo netto"), oApp.FormatPrzUn, 15)
      Me.mo_magaz.NTSSetParamNUMTabe(Me.oMenu, oApp.Tr(Me, 129187520398378907, "Magaz."), 200)
      Me.xx_ordmagaz.NTSSetParamSTR(Me.oMenu, oApp.Tr(Me, 129187520398388672, "Descr. magaz."), 30, True)
      Me.mo_magaz2.NTSSetParamNUMTabe(Me.oMenu, oApp.Tr(Me, 129187520398398438, "Magaz. 2"), 200)
      Me.xx_ordesist.NTSSetParamNUM(Me.oMenu, oApp.Tr(Me, 129187547146582032, "Esistenza"), oApp.FormatQta, 15)
      Me.xx_orddispnetta.NTSSetParamNUM(Me.oMenu, oApp.Tr(Me, 129187547160507813, "Disponib. netta"), oApp.FormatQta, 15)

      ' Unlike the other nine grids, the orders grid is not set to Enabled = False here, so it
      ' keeps whatever Enabled state it had before this routine.
      Me.grvOrd.NTSAllowInsert = False
      Me.grvOrd.NTSMenuContext = Me.tlbOrdini

      ' Three color helper columns: delivery date, residual quantity and order type.
      Me.grvOrd.AddColumnBackColor("backcolor_mo_datcons")
      Me.grvOrd.AddColumnBackColor("backcolor_xx_ordqtares")
      Me.grvOrd.AddColumnBackColor("backcolor_td_tipork") ' #97981

      ' Origine dati griglia magazzino
      '-------------------------------
      Dim xTbDoc As New DataTable
      ' Document-type lookup for the warehouse grid, one single-letter code per document kind.
      xTbDoc.Columns.Add("cod", GetType(String)) ' 21/09/2009
      xTbDoc.Columns.Add("val", GetType(String)) ' 21/09/2009
      xTbDoc.Rows.Add("A", "Fatture Imm. emessa")
      xTbDoc.Rows.Add("B", "D.D.T. emesso")
      xTbDoc.Rows.Add("C", "Corrispettivo emesso")
      xTbDoc.Rows.Add("E", "Note di Addebito emesse")
      xTbDoc.Rows.Add("F", "Ric.Fiscale Emessa")
      xTbDoc.Rows.Add("I", "Riemissione Ric.Fiscale") 'Add 27/11/08
      xTbDoc.Rows.Add("J", "Note Accr. ricevuta")
      xTbDoc.Rows.Add("L", "Fatture Imm. ricevuta")
      xTbDoc.Rows.Add("M", "D.D.T. ricevuto")
      xTbDoc.Rows.Add("N", "Note Accr. emessa")
      xTbDoc.Rows.Add("P", "Fatt.Ric.Fisc.Differita")
      xTbDoc.Rows.Add("S", "Fatt.Ric.Fisc. Emessa")
      'Add 27/11/08 la parte mancante che si trova in messaggio  in MMOVMAGA.vb
      xTbDoc.Rows.Add("T", "Carico da produz.")
      xTbDoc.Rows.Add("U", "Scarico a produz.")
      xTbDoc.Rows.Add("Z", "Bolle di mov. interna")
      xTbDoc.Rows.Add("W", "Note di prelievo")
      xTbDoc.AcceptChanges()

      ' Lookup for the document's checked state, from "N" (not checked) to "S" (checked).
      Dim xTbVistato As New DataTable
      xTbVistato.Columns.Add("cod", GetType(String))
      xTbVistato.Columns.Add("val", GetType(String))
      xTbVistato.Rows.Add("N", "Non vistato")
      xTbVistato.Rows.Add("T", "Trasferito per picking")
      xTbVistato.Rows.Add("E", "Etichette stampate")
      xTbVistato.Rows.Add("P", "Sospeso su palmare")
      xTbVistato.Rows.Add("S", "Vistato")
      xTbVistato.AcceptChanges()

      ' Warehouse grid columns use the tm_/mm_/xx_mag prefixes. Descriptive text columns here
      ' mostly pass length 0 instead of the 50 used in the order grids.
      Me.grvMag.NTSSetParam(Me.oMenu, oApp.Tr(Me, 129191705308810544, "Griglia magazzino"))
      Me.xx_sel.NTSSetParamCHK(Me.oMenu, oApp.Tr(Me, 130409277827195831, "Seleziona"), "S", "N")
      ' Document-type combo column bound to the document table built above.
      Me.tm_tipork.NTSSetParamCMB(Me.oMenu, oApp.Tr(Me, 129191705308820310, "Tipo doc."), xTbDoc, "val", "cod")
      Me.tm_anno.NTSSetParamNUM(Me.oMenu, oApp.Tr(Me, 129191705308830076, "Anno doc."), "0", 4, 0, 9999)
      Me.tm_serie.NTSSetParamSTR(Me.oMenu, oApp.Tr(Me, 129191705308839841, "Serie doc."), SerieMaxLen, True)
      Me.tm_numdoc.NTSSetParamNUM(Me.oMenu, oApp.Tr(Me, 129191705308849607, "Num. doc."), "0", 9, 0, 999999999)
      Me.mm_riga.NTSSetParamNUM(Me.oMenu, oApp.Tr(Me, 129191705308859372, "Riga doc."), "0", 9, 0, 999999999)
      Me.tm_conto.NTSSetParamNUMTabe(Me.oMenu, oApp.Tr(Me, 129191705308869138, "Conto"), 3)
      Me.xx_magconto.NTSSetParamSTR(Me.oMenu, oApp.Tr(Me, 129191705308878904, "Descr. conto"), 0, True)
      Me.mm_codart.NTSSetParamSTRTabe(Me.oMenu, oApp.Tr(Me, 129191705308888669, "Articolo"), 1, True)
      Me.mm_descr.NTSSetParamSTR(Me.oMenu, oApp.Tr(Me, 129191705308898435, "Descr. articolo"), 0, True)
      Me.mm_fase.NTSSetParamNUMTabe(Me.oMenu, oApp.Tr(Me, 129191705308908201, "Fase art."), 2)
      Me.mm_fase.ArtiPerFase = Me.mm_codart
      Me.xx_magfase.NTSSetParamSTR(Me.oMenu, oApp.Tr(Me, 129191705308917966, "Descr. fase"), 0, True)
      Me.mm_unmis.NTSSetParamSTR(Me.oMenu, oApp.Tr(Me, 129191705308927732, "UM"), 3, True)
      Me.mm_colli.NTSSetParamNUM(Me.oMenu, oApp.Tr(Me, 129191705308966794, "Colli"), oApp.FormatQta, 15)
      ' The unit column here passes length 0, while the order and offer grids pass 3 for the same
      ' kind of column.
      Me.mm_ump.NTSSetParamSTR(Me.oMenu, oApp.Tr(Me, 129191705308976560, "UMP"), 0, True)
      Me.mm_quant.NTSSetParamNUM(Me.oMenu, oApp.Tr(Me, 129191705308986326, "Q.ta"), oApp.FormatQta, 15)
      Me.xx_magprznet.NTSSetParamNUM(Me.oMenu, oApp.Tr(Me, 129191705308996091, "Prezzo netto"), oApp.FormatPrzUn, 15)
      Me.tm_tipobf.NTSSetParamNUMTabe(Me.oMenu, oApp.Tr(Me, 129191705309005857, "Tipo BF"), 283)
      Me.xx_magtipobf.NTSSetParamSTR(Me.oMenu, oApp.Tr(Me, 129191705309015622, "Descr. tipo BF"), 30, True)
      Me.tm_datdoc.NTSSetParamDATA(Me.oMenu, oApp.Tr(Me, 129191705309025388, "Data doc."), True)
      Me.mm_valore.NTSSetParamNUM(Me.oMenu, oApp.Tr(Me, 129191705309035154, "Valore"), oApp.FormatImporti, 15)
      Me.mm_prezzo.NTSSetParamNUM(Me.oMenu, oApp.Tr(Me, 129191705309044919, "Prezzo"), oApp.FormatPrzUn, 15)
      Me.mm_scont1.NTSSetParamNUM(Me.oMenu, oApp.Tr(Me, 129191705309054685, "Sc. 1"), oApp.FormatSconti, 15)
      Me.mm_scont2.NTSSetParamNUM(Me.oMenu, oApp.Tr(Me, 129191705309064451, "Sc. 2"), oApp.FormatSconti, 15)
      Me.mm_scont3.NTSSetParamNUM(Me.oMenu, oApp.Tr(Me, 129191705309074216, "Sc. 3"), oApp.FormatSconti, 15)
      Me.mm_magaz.NTSSetParamNUMTabe(Me.oMenu, oApp.Tr(Me, 129191705309083982, "Magaz."), 200)
      Me.xx_magmagaz.NTSSetParamSTR(Me.oMenu, oApp.Tr(Me, 129191705309093747, "Descr. magaz."), 0, True)
      Me.mm_magaz2.NTSSetParamNUMTabe(Me.oMenu, oApp.Tr(Me, 129191705309103513, "Magaz. 2"), 200)
      Me.mm_causale.NTSSetParamNUMTabe(Me.oMenu, oApp.Tr(Me, 129191711609904294, "Causale"), 87)
      Me.xx_magcausale.NTSSetParamSTR(Me.oMenu, oApp.Tr(Me, 129191711598703122, "Descr. causale"), 0, True)
      Me.mm_causale2.NTSSetParamNUMTabe(Me.oMenu, oApp.Tr(Me, 129191711587257810, "Causale 2"), 87)
      ' Checked-state combo column bound to the table built above.
      Me.tm_vistato.NTSSetParamCMB(Me.oMenu, oApp.Tr(Me, 130105767076730169, "Vistato"), xTbVistato, "val", "cod")
      Me.tm_flfatt.NTSSetParamCHK(Me.oMenu, oApp.Tr(Me, 130105767076730170, "Fatturato"), "S", "N")
      ' The picking-note evaded flag follows the "S"/"C" pair rather than "S"/"N".
      Me.mm_nprflevas.NTSSetParamCHK(Me.oMenu, oApp.Tr(Me, 130105767076730269, "Nota di prelievo evasa"), "S", "C")

      Me.grvMag.NTSAllowInsert = False
      Me.grvMag.Enabled = False
      Me.grvMag.NTSMenuContext = Me.tlbMagaz

      ' Origine dati griglia proposte d'ordine
      '-------------------------------------------------

      Dim xOLTIPORK As New DataTable
      ' Order types for proposals. It reuses four codes from the orders lookup (O, H, Y, X) but is
      ' a separate table with its own captions.
      xOLTIPORK.Columns.Add("cod", GetType(String)) ' 21/09/2009
      xOLTIPORK.Columns.Add("val", GetType(String)) ' 21/09/2009
      xOLTIPORK.Rows.Add("O", "Ordine fornitore")
      'Correzione NUOVA GESTIONE PRODUZIONE 24/03/2009
      '-------------------------------------------------
      xOLTIPORK.Rows.Add("H", "Ordine di produz.")
      xOLTIPORK.Rows.Add("Y", "Impegno di produz.")
      '-------------------------------------------------
      xOLTIPORK.Rows.Add("X", "Impegno di trasferim.")
      xOLTIPORK.AcceptChanges()

      ' Proposal row states. "Generato" again uses a single-space code, like the "Tutto" entry in
      ' the existence-test lookup.
      Dim xPOLSTATO As New DataTable
      xPOLSTATO.Columns.Add("cod", GetType(String))
      xPOLSTATO.Columns.Add("val", GetType(String))
      xPOLSTATO.Rows.Add(" ", "Generato")
      xPOLSTATO.Rows.Add("S", "Confermato")
      xPOLSTATO.Rows.Add("F", "Congelato")
      xPOLSTATO.Rows.Add("X", "Temporaneo")
      xPOLSTATO.Rows.Add("P", "Emesso RDA")
      xPOLSTATO.Rows.Add("Q", "Approvato RDA")
      xPOLSTATO.Rows.Add("R", "Emesso RDO")
      xPOLSTATO.Rows.Add("T", "Generato ordine")
      xPOLSTATO.AcceptChanges()

      '#97273
      Me.grvProp.NTSSetParam(Me.oMenu, oApp.Tr(Me, 129191879500109372, "Griglia proposte d'ordine"))
      Me.xx_psel.NTSSetParamCHK(Me.oMenu, oApp.Tr(Me, 130409277933272522, "Seleziona"), "S", "N")
      ' Order-type combo column bound to the reduced proposal table, so only its four types can be
      ' displayed.
      Me.ol_tipork.NTSSetParamCMB(Me.oMenu, oApp.Tr(Me, 129191879500119138, "Tipo ord."), xOLTIPORK, "val", "cod")
      Me.ol_progr.NTSSetParamNUM(Me.oMenu, oApp.Tr(Me, 129191879500128904, "Progressivo"), "0", 9, 0, 999999999)
      Me.ol_conto.NTSSetParamNUMTabe(Me.oMenu, oApp.Tr(Me, 129191879500138669, "Conto"), 3)
      Me.xx_propconto.NTSSetParamSTR(Me.oMenu, oApp.Tr(Me, 129191879500148435, "Descr. conto"), 0, True)
      Me.ol_codart.NTSSetParamSTRTabe(Me.oMenu, oApp.Tr(Me, 129191879500158201, "Articolo"), 1, True)
      Me.ol_descr.NTSSetParamSTR(Me.oMenu, oApp.Tr(Me, 129191879500167966, "Descr. articolo"), 0, True)
      Me.ol_fase.NTSSetParamNUMTabe(Me.oMenu, oApp.Tr(Me, 129191879500177732, "Fase art."), 2)
      Me.ol_fase.ArtiPerFase = Me.ol_codart
      Me.xx_propfase.NTSSetParamSTR(Me.oMenu, oApp.Tr(Me, 129191879500187497, "Descr. fase"), 0, True)
      Me.ol_datcons.NTSSetParamDATA(Me.oMenu, oApp.Tr(Me, 129191879500197263, "Data cons."), True)
      Me.ol_unmis.NTSSetParamSTR(Me.oMenu, oApp.Tr(Me, 129191879500207029, "UM"), 3, True)
      Me.ol_colli.NTSSetParamNUM(Me.oMenu, oApp.Tr(Me, 129191879500216794, "Colli"), oApp.FormatQta, 15)
      Me.ol_ump.NTSSetParamSTR(Me.oMenu, oApp.Tr(Me, 129191879500226560, "UMP"), 0, True)
      Me.ol_quant.NTSSetParamNUM(Me.oMenu, oApp.Tr(Me, 129191879500236326, "Q.ta"), oApp.FormatQta, 15)
      Me.xx_propprznet.NTSSetParamNUM(Me.oMenu, oApp.Tr(Me, 129191879500246091, "Prezzo netto"), oApp.FormatPrzUn, 15)
      ' Row-state combo column bound to the state table. A stored "S" displays as "Confermato".
      Me.ol_stato.NTSSetParamCMB(Me.oMenu, oApp.Tr(Me, 129191879500265622, "Stato riga"), xPOLSTATO, "val", "cod")
      Me.ol_valore.NTSSetParamNUM(Me.oMenu, oApp.Tr(Me, 129191879500275388, "Valore"), oApp.FormatImporti, 15)
      Me.ol_prezzo.NTSSetParamNUM(Me.oMenu, oApp.Tr(Me, 129191879500285154, "Prezzo"), oApp.FormatPrzUn, 15)
      Me.ol_scont1.NTSSetParamNUM(Me.oMenu, oApp.Tr(Me, 129191879500294919, "Sc. 1"), oApp.FormatSconti, 15)
      Me.ol_scont2.NTSSetParamNUM(Me.oMenu, oApp.Tr(Me, 129191879500304685, "Sc. 2"), oApp.FormatSconti, 15)
      Me.ol_scont3.NTSSetParamNUM(Me.oMenu, oApp.Tr(Me, 129191879500314451, "Sc. 3"), oApp.FormatSconti, 15)
      Me.ol_magaz.NTSSetParamNUMTabe(Me.oMenu, oApp.Tr(Me, 129191879500324216, "Magaz."), 200)
      Me.xx_propmagaz.NTSSetParamSTR(Me.oMenu, oApp.Tr(Me, 129191879500333982, "Descr. magaz."), 0, True)
      Me.ol_magaz2.NTSSetParamNUMTabe(Me.oMenu, oApp.Tr(Me, 129191879500343747, "Magaz. 2"), 200)
      ' A third warehouse column, with the same lookup integer as the other warehouse columns.
      Me.ol_magimp.NTSSetParamNUMTabe(Me.oMenu, oApp.Tr(Me, 129191893997667966, "Magaz. impegni"), 200)
      Me.ol_olprogr.NTSSetParamNUM(Me.oMenu, oApp.Tr(Me, 129191894133507810, "Progressivo prop. ordine di prod."), "0", 9, 0, 999999999)
      Me.xx_propesist.NTSSetParamNUM(Me.oMenu, oApp.Tr(Me, 129191879500353513, "Esistenza"), oApp.FormatQta, 15)
      Me.xx_propdispnetta.NTSSetParamNUM(Me.oMenu, oApp.Tr(Me, 129191879500363279, "Dispon. netta"), oApp.FormatQta, 15)

      ' The proposals grid takes no new rows, starts disabled and uses the proposals toolbar as
      ' its context menu.
      Me.grvProp.NTSAllowInsert = False
      Me.grvProp.Enabled = False
      Me.grvProp.NTSMenuContext = Me.tlbProposte

      ' Payment-type lookup whose code column is Short, not String as in every other lookup here.
      ' The Integer literals 1 to 5 are converted to Short when the rows are added, so the bound
      ' combo yields numbers, not text.
      Dim xTbTspag As New DataTable
      xTbTspag.Columns.Add("cod", GetType(Short)) ' 21/09/2009
      xTbTspag.Columns.Add("val", GetType(String)) ' 21/09/2009
      xTbTspag.Rows.Add(1, "Tratta")
      xTbTspag.Rows.Add(2, "R.B. o RIBA")
      xTbTspag.Rows.Add(3, "Rim.Diretta")
      xTbTspag.Rows.Add(4, "Contanti")
      xTbTspag.Rows.Add(5, "Accr.Bancario")
      xTbTspag.AcceptChanges()

      ' Unpaid-status lookup. "O" marks the original instalment, next to the plain yes/no codes.
      Dim xTbInsoluto As New DataTable
      xTbInsoluto.Columns.Add("cod", GetType(String))
      xTbInsoluto.Columns.Add("val", GetType(String))
      xTbInsoluto.Rows.Add("N", "No")
      xTbInsoluto.Rows.Add("S", "Si")
      xTbInsoluto.Rows.Add("O", "Rata orig.")
      xTbInsoluto.AcceptChanges()

      ' Origine dati griglia scadenze
      '-------------------------- -----
      Me.ckRbEmesseNoScad.NTSSetParam(Me.oMenu, oApp.Tr(Me, 129192544513310547, "Visualizza RB emesse non scadute"), "S", "N")
      ' Due-date grid columns use the sc_/xx_ prefixes. It combines account, payment and bank data
      ' with settlement flags and dates.
      Me.grvScad.NTSSetParam(Me.oMenu, oApp.Tr(Me, 129192476877890625, "Griglia scadenze"))
      Me.sc_conto.NTSSetParamNUMTabe(Me.oMenu, oApp.Tr(Me, 129192476877900390, "Conto"), 3)
      Me.xx_scadconto.NTSSetParamSTR(Me.oMenu, oApp.Tr(Me, 129192476877910156, "Descr. conto"), 50, True)
      Me.sc_datsca.NTSSetParamDATA(Me.oMenu, oApp.Tr(Me, 129192476877919922, "Data scad."), True)
      Me.sc_importo.NTSSetParamNUM(Me.oMenu, oApp.Tr(Me, 129192476877929687, "Importo"), oApp.FormatImporti, 15)
      ' Payment-type combo column bound to the Short-coded table. A stored 3 displays as
      ' "Rim.Diretta".
      Me.sc_tippaga.NTSSetParamCMB(Me.oMenu, oApp.Tr(Me, 129192476877939453, "Tipo pag."), xTbTspag, "val", "cod")
      Me.sc_codpaga.NTSSetParamNUMTabe(Me.oMenu, oApp.Tr(Me, 129192476877949219, "Cod. pagam."), 215)
      Me.xx_codpaga.NTSSetParamSTR(Me.oMenu, oApp.Tr(Me, 129192476877958984, "Descr. pagam."), 50, True)
      Me.sc_annpar.NTSSetParamNUM(Me.oMenu, oApp.Tr(Me, 129192476877968750, "P. anno"), "0", 4, 0, 9999)
      Me.sc_alfpar.NTSSetParamSTR(Me.oMenu, oApp.Tr(Me, 129192476877978515, "P. serie"), SerieMaxLen, True)
      Me.sc_numpar.NTSSetParamNUM(Me.oMenu, oApp.Tr(Me, 129192476877988281, "P. num."), "0", 9, 0, 999999999)
      Me.sc_numrata.NTSSetParamNUM(Me.oMenu, oApp.Tr(Me, 129192476877998047, "Rata"), "0", 4, 0, 9999)
      Me.sc_insolu.NTSSetParamCMB(Me.oMenu, oApp.Tr(Me, 129192476880507812, "Insoluto"), xTbInsoluto, "val", "cod")
      ' Bank codes are limited to five digits, range 0 to 99999. For example, 123456 is out of
      ' range.
      Me.sc_abi.NTSSetParamNUM(Me.oMenu, oApp.Tr(Me, 129192476880517578, "ABI"), "0", 5, 0, 99999)
      Me.sc_cab.NTSSetParamNUM(Me.oMenu, oApp.Tr(Me, 129192476880527344, "CAB"), "0", 5, 0, 99999)
      Me.sc_banc1.NTSSetParamSTR(Me.oMenu, oApp.Tr(Me, 129192476880546875, "Banca"), 50, True)
      Me.sc_banc2.NTSSetParamSTR(Me.oMenu, oApp.Tr(Me, 129192476880556640, "Filiale"), 50, True)
      Me.sc_controp.NTSSetParamNUMTabe(Me.oMenu, oApp.Tr(Me, 129192476880566406, "Controp."), 3)
      Me.xx_scadcontrop.NTSSetParamSTR(Me.oMenu, oApp.Tr(Me, 129192476880576172, "Descr. controp."), 50, True)
      Me.sc_codbanc.NTSSetParamNUMTabe(Me.oMenu, oApp.Tr(Me, 129192476880585937, "Ns. banca"), 62)
      Me.xx_codbanc.NTSSetParamSTR(Me.oMenu, oApp.Tr(Me, 129192476880595703, "Desc. ns. banca"), 50, True)
      Me.sc_flsaldato.NTSSetParamCHK(Me.oMenu, oApp.Tr(Me, 129192490501914062, "Saldato"), "S", "N")
      ' Nine-digit numeric column with range 0 to 999999999.
      Me.sc_codincdiff.NTSSetParamNUM(Me.oMenu, oApp.Tr(Me, 129627314973867188, "Numero Abpd"), "0", 9, 0, 999999999)
      Me.sc_dtsaldato.NTSSetParamDATA(Me.oMenu, oApp.Tr(Me, 129681832284548036, "Data pagamento"), True)

      ' The due-date grid takes no new rows, starts disabled and uses the due-date toolbar as its
      ' context menu.
      Me.grvScad.NTSAllowInsert = False
      Me.grvScad.Enabled = False
      Me.grvScad.NTSMenuContext = Me.tlbScadenze

      ' Seven color helper columns. Three of them (importoda, impvalda, numratarif) name columns
      ' that get no column setup in this routine.
      Me.grvScad.AddColumnBackColor("backcolor_sc_importo")
      Me.grvScad.AddColumnBackColor("backcolor_sc_importoda")
      Me.grvScad.AddColumnBackColor("backcolor_sc_impvalda")
      Me.grvScad.AddColumnBackColor("backcolor_sc_datsca")
      Me.grvScad.AddColumnBackColor("backcolor_xx_codpaga")
      Me.grvScad.AddColumnBackColor("backcolor_sc_insolu")
      Me.grvScad.AddColumnBackColor("backcolor_sc_numratarif")

      ' Origine dati griglia lavorazioni
      '---------------------------------
      Dim xTbTerz As New DataTable
      xTbTerz.Columns.Add("cod", GetType(String)) ' 21/09/2009
      xTbTerz.Columns.Add("val", GetType(String)) ' 21/09/2009
      xTbTerz.Rows.Add("N", "Lav. interna")
      xTbTerz.Rows.Add("S", "Lav. esterna")
      xTbTerz.Rows.Add("I", "Lav. interna fasi")
      xTbTerz.Rows.Add("E", "Lav. esterna fasi")
      xTbTerz.AcceptChanges()

      ' Work-cycle grid columns use the as_/at_/xx_ prefixes.
      Me.grvLav.NTSSetParam(Me.oMenu, oApp.Tr(Me, 129192748041230469, "Griglia lavorazioni"))
      Me.as_codcent.NTSSetParamNUMTabe(Me.oMenu, oApp.Tr(Me, 129192759745791016, "Centro"), 98)
      Me.xx_codcent.NTSSetParamSTR(Me.oMenu, oApp.Tr(Me, 129192759745800781, "Descr. centro"), 0, True)
      Me.at_codlavo.NTSSetParamNUMTabe(Me.oMenu, oApp.Tr(Me, 129192759745810547, "Lavoraz."), 190)
      Me.xx_codlavo.NTSSetParamSTR(Me.oMenu, oApp.Tr(Me, 129192759745820312, "Descr. lavoraz."), 0, True)
      ' This phase column is a plain number from 0 to 9999. Unlike the phase columns in the other
      ' grids, it has no lookup and no link to an article column.
      Me.at_fase.NTSSetParamNUM(Me.oMenu, oApp.Tr(Me, 129192759745830078, "Fase"), "0", 4, 0, 9999)
      ' Time columns use the fixed pattern "#,##0.00" instead of an application format. For
      ' example, 1234.5 displays as "1,234.50", with separators that depend on the culture.
      Me.at_tempattpr.NTSSetParamNUM(Me.oMenu, oApp.Tr(Me, 129192759745839844, "Tempo attr."), "#,##0.00", 15)
      Me.at_tempesepr.NTSSetParamNUM(Me.oMenu, oApp.Tr(Me, 129192759745849609, "Tempo esec."), "#,##0.00", 15)
      Me.at_tempattees.NTSSetParamNUM(Me.oMenu, oApp.Tr(Me, 129192759745859375, "Tempo eff. attrez."), "#,##0.00", 15)
      Me.at_tempesees.NTSSetParamNUM(Me.oMenu, oApp.Tr(Me, 129192759745869141, "Tempo eff. esec."), "#,##0.00", 15)
      Me.at_anno.NTSSetParamNUM(Me.oMenu, oApp.Tr(Me, 129192759745878906, "Ord. anno"), "0", 4, 0, 9999)
      Me.at_serie.NTSSetParamSTR(Me.oMenu, oApp.Tr(Me, 129192759745888672, "Ord. serie"), SerieMaxLen, True)
      Me.at_numord.NTSSetParamNUM(Me.oMenu, oApp.Tr(Me, 129192759745898437, "Ord. num."), "0", 9, 0, 999999999)
      Me.at_riga.NTSSetParamNUM(Me.oMenu, oApp.Tr(Me, 129192759745908203, "Ord riga"), "0", 9, 0, 999999999)
      Me.at_datcons.NTSSetParamDATA(Me.oMenu, oApp.Tr(Me, 129192759745917969, "Data cons."), True)
      Me.xx_lavcodart.NTSSetParamSTRTabe(Me.oMenu, oApp.Tr(Me, 129192759745927734, "Articolo"), 1, True)
      Me.xx_lavdesart.NTSSetParamSTR(Me.oMenu, oApp.Tr(Me, 129192759745937500, "Descr. articolo"), 0, True)
      Me.xx_lavump.NTSSetParamSTR(Me.oMenu, oApp.Tr(Me, 129192759746044922, "UMP"), 3, True)
      ' The planned and executed quantities here also use the fixed two-decimal pattern, not
      ' FormatQta.
      Me.at_qtapr.NTSSetParamNUM(Me.oMenu, oApp.Tr(Me, 129192759746054687, "Qta prev."), "#,##0.00", 15)
      Me.at_qtaes.NTSSetParamNUM(Me.oMenu, oApp.Tr(Me, 129192759746064453, "Qta eseg."), "#,##0.00", 15)
      ' Subcontractor combo column bound to the work-type table, showing "val" and storing "cod".
      Me.at_terzista.NTSSetParamCMB(Me.oMenu, oApp.Tr(Me, 129192759746074219, "Terzista"), xTbTerz, "val", "cod")
      Me.at_flevas.NTSSetParamCHK(Me.oMenu, oApp.Tr(Me, 129192759746083984, "Evaso"), "S", "C")
      Me.at_dtminima.NTSSetParamDATA(Me.oMenu, oApp.Tr(Me, 129192759746093750, "Data min. inizio"), True)

      Me.grvLav.NTSAllowInsert = False
      Me.grvLav.Enabled = False
      Me.grvLav.NTSMenuContext = Me.tlbLavoraz

      ' One color helper column, for the delivery date.
      Me.grvLav.AddColumnBackColor("backcolor_at_datcons")

      ' Origine dati griglia listini
      '-----------------------------
      Me.grvList.NTSSetParam(Me.oMenu, oApp.Tr(Me, 129193342184365234, "Griglia listini"))
      Me.lc_conto.NTSSetParamNUMTabe(Me.oMenu, oApp.Tr(Me, 129193342184375000, "Conto"), 3)
      Me.xx_listconto.NTSSetParamSTR(Me.oMenu, oApp.Tr(Me, 129193342184384765, "Descr. conto"), 50, True)
      ' The alternate-destination lookup is tied to the account column, the same way phase columns
      ' are tied to article columns.
      Me.lc_coddest.NTSSetParamNUMTabe(Me.oMenu, oApp.Tr(Me, 130584381926511480, "Destinazione diversa"), 8)
      Me.lc_coddest.CliePerDestdiv = Me.lc_conto
      ' The same description column is set up again in the discounts section, with another
      ' translation key, so this control is configured twice in this routine.
      Me.xx_coddest.NTSSetParamSTR(Me.oMenu, oApp.Tr(Me, 130584381905755382, "Descrizione destinazione diversa"), 0, True)
      Me.lc_listino.NTSSetParamNUMTabe(Me.oMenu, oApp.Tr(Me, 129193342184394531, "Listino"), 193)
      Me.lc_codart.NTSSetParamSTRTabe(Me.oMenu, oApp.Tr(Me, 129193342184404297, "Articolo"), 1, True)
      Me.lc_fase.NTSSetParamNUMTabe(Me.oMenu, oApp.Tr(Me, 129193342184414062, "Fase art."), 2)
      Me.lc_fase.ArtiPerFase = Me.lc_codart
      Me.xx_listcodart.NTSSetParamSTR(Me.oMenu, oApp.Tr(Me, 129193342184423828, "Descr. articolo"), 50, True)
      Me.xx_listdesfase.NTSSetParamSTR(Me.oMenu, oApp.Tr(Me, 129193342184433593, "Descr. fase"), 50, True)
      Me.lc_prezzo.NTSSetParamNUM(Me.oMenu, oApp.Tr(Me, 129193342184443359, "Prezzo"), oApp.FormatPrzUn, 15)
      Me.lc_daquant.NTSSetParamNUM(Me.oMenu, oApp.Tr(Me, 129193342184453125, "Da Q.ta"), oApp.FormatQta, 15)
      Me.lc_aquant.NTSSetParamNUM(Me.oMenu, oApp.Tr(Me, 129193342184462890, "A Q.ta"), oApp.FormatQta, 15)
      Me.lc_datagg.NTSSetParamDATA(Me.oMenu, oApp.Tr(Me, 129193342184472656, "Da data"), True)
      Me.lc_datscad.NTSSetParamDATA(Me.oMenu, oApp.Tr(Me, 129193342184482422, "A data"), True)
      ' The promotion lookup integer is shared with the promotion column of the discount grid.
      Me.lc_codtpro.NTSSetParamNUMTabe(Me.oMenu, oApp.Tr(Me, 129193342184492187, "Promo"), 288)
      Me.xx_listtpro.NTSSetParamSTR(Me.oMenu, oApp.Tr(Me, 129193342184501953, "Descr. promo"), 50, True)
      Me.lc_netto.NTSSetParamCHK(Me.oMenu, oApp.Tr(Me, 129193342184511718, "Prz. netto"), "S", "N")
      ' The price-list grid takes no new rows and starts disabled.
      Me.grvList.NTSAllowInsert = False
      Me.grvList.Enabled = False

      ' Origine dati griglia sconti
      '----------------------------
      Me.grvSco.NTSSetParam(Me.oMenu, oApp.Tr(Me, 129193384554599609, "Griglia sconti"))
      Me.so_conto.NTSSetParamNUMTabe(Me.oMenu, oApp.Tr(Me, 129193384554609375, "Conto"), 3)
      Me.xx_sconconto.NTSSetParamSTR(Me.oMenu, oApp.Tr(Me, 129193384554619140, "Descr. conto"), 50, True)
      ' Same account-to-destination link as in the price-list grid, here using the discount grid's
      ' own account column.
      Me.so_coddest.NTSSetParamNUMTabe(Me.oMenu, oApp.Tr(Me, 130584381926511485, "Destinazione diversa"), 8)
      Me.so_coddest.CliePerDestdiv = Me.so_conto
      Me.xx_coddest.NTSSetParamSTR(Me.oMenu, oApp.Tr(Me, 130584381905755383, "Descrizione destinazione diversa"), 0, True)
      ' Customer and article discount-class lookups, each followed by its description column.
      Me.so_clscan.NTSSetParamNUMTabe(Me.oMenu, oApp.Tr(Me, 129193384554628906, "Cl. sc. cli/forn"), 138)
      Me.xx_sconcscl.NTSSetParamSTR(Me.oMenu, oApp.Tr(Me, 129193384554638672, "Desc. cl. sc. cli/forn"), 50, True)
      Me.so_clscar.NTSSetParamNUMTabe(Me.oMenu, oApp.Tr(Me, 129193384554648437, "Cl. sc. art."), 137)
      Me.xx_sconcsar.NTSSetParamSTR(Me.oMenu, oApp.Tr(Me, 129193384554658203, "Desc. cl. sc. art."), 50, True)
      Me.so_codart.NTSSetParamSTRTabe(Me.oMenu, oApp.Tr(Me, 129193384554667968, "Articolo"), 1, True)
      Me.so_fase.NTSSetParamNUMTabe(Me.oMenu, oApp.Tr(Me, 129193384554677734, "Fase art."), 2)
      Me.so_fase.ArtiPerFase = Me.so_codart
      Me.xx_sconcodart.NTSSetParamSTR(Me.oMenu, oApp.Tr(Me, 129193384554687500, "Descr. articolo"), 50, True)
      Me.xx_scondesfase.NTSSetParamSTR(Me.oMenu, oApp.Tr(Me, 129193384554697265, "Descr. fase"), 50, True)
      ' Discounts 1 to 6 all use FormatSconti and width 15.
      Me.so_scont1.NTSSetParamNUM(Me.oMenu, oApp.Tr(Me, 129193384554707031, "Sconto 1"), oApp.FormatSconti, 15)
      Me.so_scont2.NTSSetParamNUM(Me.oMenu, oApp.Tr(Me, 129193384554716797, "Sconto 2"), oApp.FormatSconti, 15)
      Me.so_scont3.NTSSetParamNUM(Me.oMenu, oApp.Tr(Me, 129193384554736328, "Sconto 3"), oApp.FormatSconti, 15)
      Me.so_scont4.NTSSetParamNUM(Me.oMenu, oApp.Tr(Me, 130446428021596138, "Sconto 4"), oApp.FormatSconti, 15)
      Me.so_scont5.NTSSetParamNUM(Me.oMenu, oApp.Tr(Me, 130446428039360492, "Sconto 5"), oApp.FormatSconti, 15)
      Me.so_scont6.NTSSetParamNUM(Me.oMenu, oApp.Tr(Me, 130446428055005624, "Sconto 6"), oApp.FormatSconti, 15)
      Me.so_daquant.NTSSetParamNUM(Me.oMenu, oApp.Tr(Me, 129193384554746093, "Da Q.ta"), oApp.FormatQta, 15)
      Me.so_aquant.NTSSetParamNUM(Me.oMenu, oApp.Tr(Me, 129193384554755859, "A Q.ta"), oApp.FormatQta, 15)
      Me.so_datagg.NTSSetParamDATA(Me.oMenu, oApp.Tr(Me, 129193384554765625, "Da data"), True)
      Me.so_datscad.NTSSetParamDATA(Me.oMenu, oApp.Tr(Me, 129193384554775390, "A data"), True)
      Me.so_codtpro.NTSSetParamNUMTabe(Me.oMenu, oApp.Tr(Me, 129193384554785156, "Promo"), 288)
      Me.xx_scontpro.NTSSetParamSTR(Me.oMenu, oApp.Tr(Me, 129193384554794922, "Descr. promo"), 50, True)

      ' The discount grid takes no new rows, starts disabled and, like the price-list grid, gets
      ' no context menu toolbar.
      Me.grvSco.NTSAllowInsert = False
      Me.grvSco.Enabled = False

      '-----------------------------------------------------------------------------------------------
      ' Costruzione dei controlli XXCPLAN (xuna agenda personale e l'altra del lavoro di gruppo)
      '-----------------------------------------------------------------------------------------------
      If (((oMenu.ModuliSupDittaDitt(Me.DittaCorrente) And 32) <> 0) Or ((oMenu.ModuliExtDittaDitt(Me.DittaCorrente) And 32) <> 0)) Then
        ' A one-column table holding a single row with the current user's name, handed to the
        ' planner through ctlPar1.
        Dim xTBxx As New DataTable

        xTBxx.Columns.Add("cod", GetType(String))
        xTBxx.Rows.Add(oApp.User.Nome)
        xTBxx.AcceptChanges()

        xPar1 = New CLE__CLDP
        xPar1.ctlPar1 = xTBxx
        ' The default caption text embeds the current user's name between pipe characters, so the
        ' text given to oApp.Tr differs from user to user while the key stays the same.
        Me.cePlan.NTSSetParam(Me.oMenu, oApp.Tr(Me, 129302445106082812, "Agenda di | " & oApp.User.Nome & "|"), oApp.User.Nome, "BNCRGLEA", True, xPar1)
      Else
        ' When the module is missing, the planner is disposed and the field set to Nothing. Any
        ' later code that touches cePlan has to handle the Nothing case.
        Me.cePlan.Dispose()
        Me.cePlan = Nothing
      End If

      ' The mail console is set up only when integrated mail is enabled. bPar1 is set to False on
      ' a fresh parameter object before the call.
      If Me.bUsaMailIntegrata Then
        xPar1 = New CLE__CLDP
        xPar1.bPar1 = False
        Me.ceXxcmai.NTSSetParam(Me.oMenu, oApp.Tr(Me, 129302505440408984, "Console e-mail"), "BNCRGLEA", xPar1)
        ' The embedded console's exit and help toolbar buttons are hidden.
        Me.ceXxcmai.tlbEsci.Visible = False
        ' After this call, if the console reports it did not start, bUsaMailIntegrata is cleared
        ' so later code treats mail as unused. In that case the control itself is kept, not
        ' disposed.
        Me.ceXxcmai.tlbGuida.Visible = False

        'Riattivo la scomparsa della mailConsole 08/11/13 per non aprire la tab seppur nascosta se non necessario
        If Not Me.ceXxcmai.bCmaiAvviato Then Me.bUsaMailIntegrata = False

      Else
        ' When integrated mail is off, the console is disposed and the field set to Nothing,
        ' mirroring the planner handling.
        Me.ceXxcmai.Dispose()
        Me.ceXxcmai = Nothing
      End If

      'Imposto il cruscotto 30/11/11
      Me.ceCrusSxUp.NTSSetParam(Me.oMenu, "ceCrusSxUp", "BNDKKONS", Nothing)
      ' Each of the four dashboard panels receives its own name as a string and the key
      ' "BNDKKONS", with no extra parameters.
      Me.ceCrusDxUp.NTSSetParam(Me.oMenu, "ceCrusDxUp", "BNDKKONS", Nothing)
      Me.ceCrusSxDw.NTSSetParam(Me.oMenu, "ceCrusSxDw", "BNDKKONS", Nothing)
      Me.ceCrusDxDw.NTSSetParam(Me.oMenu, "ceCrusDxDw", "BNDKKONS", Nothing)

      '#130584
      Me.ceGraphTopSx.NTSSetParam(Me.oMenu, "ceGraphTopSx", "BNDKKONS", Nothing)
      ' The four graph panels are set up the same way as the dashboard panels, each passing its
      ' own name.
      Me.ceGraphTopDx.NTSSetParam(Me.oMenu, "ceGraphTopDx", "BNDKKONS", Nothing)
      Me.ceGraphBottomSx.NTSSetParam(Me.oMenu, "ceGraphBottomSx", "BNDKKONS", Nothing)
      Me.ceGraphBottomDx.NTSSetParam(Me.oMenu, "ceGraphBottomDx", "BNDKKONS", Nothing)

      ' The graph panels get a white background after their parameters are applied.
      Me.ceGraphTopSx.NTSSetBackColor(Color.White)
      Me.ceGraphTopDx.NTSSetBackColor(Color.White)
      Me.ceGraphBottomSx.NTSSetBackColor(Color.White)
      Me.ceGraphBottomDx.NTSSetBackColor(Color.White)


      ' The script hook runs last, so a script sees the fully configured controls. It is skipped
      ' when any earlier step in the Try has thrown.
      Me.NTSScriptExec("InitControls", Me, Nothing)

    Catch ex As Exception
      ' Any failure in the setup ends up here. The failing step and all steps after it within the
      ' Try are not run.
      Dim strErr As String = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True) '#71191
    End Try

    ' Closes the InitControlsBeginEndInit bracket opened at the start. Because it sits outside the
    ' Try, it runs whether or not the setup failed.
    InitControlsBeginEndInit(Me, True)
  End Sub

End Class
