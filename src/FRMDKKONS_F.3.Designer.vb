Partial Public Class FRMDKKONS_F
    Inherits SytaVan.FRM__CHIL

    'La procedura che segue è richiesta da Progettazione componenti
    'Può essere modificata utilizzando il Progettazione componenti
    'Non modificarla nell'editor del codice.
    Public Overridable Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FRMDKKONS_F))
        Me.NtsBarManager1 = New SytaVan.NTSBarManager
        Me.tlbMain = New SytaVan.NTSBar
        Me.tlbConto = New SytaVan.NTSBarSubItem
        Me.tlbContoApriAnagra = New SytaVan.NTSBarButtonItem
        Me.tlbContoNuovaAnagra = New SytaVan.NTSBarMenuItem
        Me.tlbContoDcst = New SytaVan.NTSBarMenuItem
        Me.tlbContoGlobale = New SytaVan.NTSBarMenuItem
        Me.tlbContoVisDestdiv = New SytaVan.NTSBarMenuItem
        Me.tlbContoOrdDaEva = New SytaVan.NTSBarMenuItem
        Me.tlbContoOrdRecent = New SytaVan.NTSBarMenuItem
        Me.tlbContoVendAcqRecent = New SytaVan.NTSBarMenuItem
        Me.tlbContoScadenze = New SytaVan.NTSBarMenuItem
        Me.tlbContoListini = New SytaVan.NTSBarMenuItem
        Me.tlbContoSconti = New SytaVan.NTSBarMenuItem
        Me.tlbContoLocalizza = New SytaVan.NTSBarMenuItem
        Me.tlbArticoli = New SytaVan.NTSBarSubItem
        Me.tlbArtiApriArtico = New SytaVan.NTSBarMenuItem
        Me.tlbArtiNuovoArtico = New SytaVan.NTSBarMenuItem
        Me.tlbArtiVisOrdDaEva = New SytaVan.NTSBarMenuItem
        Me.tlbArtiVisImpDaEva = New SytaVan.NTSBarMenuItem
        Me.tlbArtAcqRecent = New SytaVan.NTSBarMenuItem
        Me.tlbArtVendRecent = New SytaVan.NTSBarMenuItem
        Me.tlbArtListini = New SytaVan.NTSBarMenuItem
        Me.tlbArtSconti = New SytaVan.NTSBarMenuItem
        Me.tlbOrdini = New SytaVan.NTSBarSubItem
        Me.tlbOrdApriDoc = New SytaVan.NTSBarMenuItem
        Me.tlbOrdNuovoDoc = New SytaVan.NTSBarMenuItem
        Me.tlbOrdProdVisFlusso = New SytaVan.NTSBarMenuItem
        Me.tlbOrdProdDettEvasione = New SytaVan.NTSBarMenuItem
        Me.tlbOrdAbilitadragDrop = New SytaVan.NTSBarMenuItem
        Me.tlbOrdLocalizza = New SytaVan.NTSBarMenuItem
        Me.tlbMagaz = New SytaVan.NTSBarSubItem
        Me.tlbMagApriDoc = New SytaVan.NTSBarMenuItem
        Me.tlbMagNuovoDoc = New SytaVan.NTSBarMenuItem
        Me.tlbMagNuovaFattDiff = New SytaVan.NTSBarMenuItem
        Me.tlbMagVisFlusso = New SytaVan.NTSBarMenuItem
        Me.tlbMagAbilitaModificheDoc = New SytaVan.NTSBarMenuItem
        Me.tlbScadenze = New SytaVan.NTSBarSubItem
        Me.tlbScadApriCG = New SytaVan.NTSBarMenuItem
        Me.tlbScadApriCGpag = New SytaVan.NTSBarMenuItem
        Me.tlbScadApriNuovaCG = New SytaVan.NTSBarMenuItem
        Me.tlbScadVisFlusso = New SytaVan.NTSBarMenuItem
        Me.tlbRicaricaGriglia = New SytaVan.NTSBarButtonItem
        Me.tlbStrumenti = New SytaVan.NTSBarSubItem
        Me.tlbNoModal = New SytaVan.NTSBarMenuItem
        Me.tlbGuida = New SytaVan.NTSBarButtonItem
        Me.tlbEsci = New SytaVan.NTSBarButtonItem
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl
        Me.tlbScadApri = New SytaVan.NTSBarMenuItem
        Me.tsKonsTop = New SytaVan.NTSTabControl
        Me.NtsTabPage1 = New SytaVan.NTSTabPage
        Me.pnDati1 = New SytaVan.NTSPanel
        Me.pnConto = New SytaVan.NTSPanel
        Me.pnContoGrid = New SytaVan.NTSPanel
        Me.grConto = New SytaVan.NTSGrid
        Me.grvConto = New SytaVan.NTSGridView
        Me.an_conto = New SytaVan.NTSGridColumn
        Me.an_descr1 = New SytaVan.NTSGridColumn
        Me.an_descr2 = New SytaVan.NTSGridColumn
        Me.an_citta = New SytaVan.NTSGridColumn
        Me.an_agente = New SytaVan.NTSGridColumn
        Me.xx_agente = New SytaVan.NTSGridColumn
        Me.an_zona = New SytaVan.NTSGridColumn
        Me.xx_zona = New SytaVan.NTSGridColumn
        Me.an_prov = New SytaVan.NTSGridColumn
        Me.an_telef = New SytaVan.NTSGridColumn
        Me.an_faxtlx = New SytaVan.NTSGridColumn
        Me.an_email = New SytaVan.NTSGridColumn
        Me.an_note2 = New SytaVan.NTSGridColumn
        Me.pnContoTop = New SytaVan.NTSPanel
        Me.cmdRicarica1 = New SytaVan.NTSButton
        Me.cmdContoFiltroCorr = New SytaVan.NTSButton
        Me.lbContoPosiz = New SytaVan.NTSLabel
        Me.cmdContoSucc = New SytaVan.NTSButton
        Me.cmdContoPrec = New SytaVan.NTSButton
        Me.cmdContoSelez = New SytaVan.NTSButton
        Me.NtsTabPage2 = New SytaVan.NTSTabPage
        Me.pnDati2 = New SytaVan.NTSPanel
        Me.pnOrdini = New SytaVan.NTSPanel
        Me.pnOrdiniBottom = New SytaVan.NTSPanel
        Me.grOrd = New SytaVan.NTSGrid
        Me.grvOrd = New SytaVan.NTSGridView
        Me.xx_descr2 = New SytaVan.NTSGridColumn
        Me.xx_blocco = New SytaVan.NTSGridColumn
        Me.xx_osel = New SytaVan.NTSGridColumn
        Me.td_tipork = New SytaVan.NTSGridColumn
        Me.td_anno = New SytaVan.NTSGridColumn
        Me.td_serie = New SytaVan.NTSGridColumn
        Me.td_numord = New SytaVan.NTSGridColumn
        Me.mo_riga = New SytaVan.NTSGridColumn
        Me.td_conto = New SytaVan.NTSGridColumn
        Me.xx_conto = New SytaVan.NTSGridColumn
        Me.mo_codart = New SytaVan.NTSGridColumn
        Me.mo_descr = New SytaVan.NTSGridColumn
        Me.mo_datcons = New SytaVan.NTSGridColumn
        Me.xx_ordqtares = New SytaVan.NTSGridColumn
        Me.mo_unmis = New SytaVan.NTSGridColumn
        Me.mo_colli = New SytaVan.NTSGridColumn
        Me.mo_ump = New SytaVan.NTSGridColumn
        Me.mo_quant = New SytaVan.NTSGridColumn
        Me.xx_ordprznet = New SytaVan.NTSGridColumn
        Me.mo_quaeva = New SytaVan.NTSGridColumn
        Me.mo_flevas = New SytaVan.NTSGridColumn
        Me.td_tipobf = New SytaVan.NTSGridColumn
        Me.xx_tipobf = New SytaVan.NTSGridColumn
        Me.td_datord = New SytaVan.NTSGridColumn
        Me.mo_valore = New SytaVan.NTSGridColumn
        Me.mo_valoremm = New SytaVan.NTSGridColumn
        Me.mo_prezzo = New SytaVan.NTSGridColumn
        Me.mo_scont1 = New SytaVan.NTSGridColumn
        Me.mo_scont2 = New SytaVan.NTSGridColumn
        Me.mo_magaz = New SytaVan.NTSGridColumn
        Me.xx_ordmagaz = New SytaVan.NTSGridColumn
        Me.mo_magaz2 = New SytaVan.NTSGridColumn
        Me.xx_ordesist = New SytaVan.NTSGridColumn
        Me.xx_orddispnetta = New SytaVan.NTSGridColumn
        Me.pnOrdiniTop = New SytaVan.NTSPanel
        Me.cmdRicarica2 = New SytaVan.NTSButton
        Me.cmdOrdFiltroCorr = New SytaVan.NTSButton
        Me.lbOrdPosiz = New SytaVan.NTSLabel
        Me.cmdOrdSucc = New SytaVan.NTSButton
        Me.cmdOrdPrec = New SytaVan.NTSButton
        Me.cmdOrdSelez = New SytaVan.NTSButton
        Me.NtsTabPage3 = New SytaVan.NTSTabPage
        Me.pnDati5 = New SytaVan.NTSPanel
        Me.pnArticoli = New SytaVan.NTSPanel
        Me.pnArticoliBottom = New SytaVan.NTSPanel
        Me.grArti = New SytaVan.NTSGrid
        Me.grvArti = New SytaVan.NTSGridView
        Me.xx_asel = New SytaVan.NTSGridColumn
        Me.xx_aqtaord = New SytaVan.NTSGridColumn
        Me.xx_adatcons = New SytaVan.NTSGridColumn
        Me.xx_aforn = New SytaVan.NTSGridColumn
        Me.xx_adesforn = New SytaVan.NTSGridColumn
        Me.ar_codart = New SytaVan.NTSGridColumn
        Me.ar_descr = New SytaVan.NTSGridColumn
        Me.ar_desint = New SytaVan.NTSGridColumn
        Me.xx_magaz = New SytaVan.NTSGridColumn
        Me.xx_desmaga = New SytaVan.NTSGridColumn
        Me.xx_esist = New SytaVan.NTSGridColumn
        Me.xx_ordin = New SytaVan.NTSGridColumn
        Me.xx_impeg = New SytaVan.NTSGridColumn
        Me.xx_dispon = New SytaVan.NTSGridColumn
        Me.xx_disponnet = New SytaVan.NTSGridColumn
        Me.xx_scomin = New SytaVan.NTSGridColumn
        Me.xx_scomax = New SytaVan.NTSGridColumn
        Me.ar_forn = New SytaVan.NTSGridColumn
        Me.xx_forn = New SytaVan.NTSGridColumn
        Me.pnArticoliTop = New SytaVan.NTSPanel
        Me.cmdArtiFiltroCorr = New SytaVan.NTSButton
        Me.cbTestEsist = New SytaVan.NTSComboBox
        Me.cmdArticoAggiorna = New SytaVan.NTSButton
        Me.pnArtiMagaz = New SytaVan.NTSPanel
        Me.edMagazSolo = New SytaVan.NTSTextBoxStr
        Me.opMagazSolo = New SytaVan.NTSRadioButton
        Me.opMagazTutti = New SytaVan.NTSRadioButton
        Me.opMagazIgnora = New SytaVan.NTSRadioButton
        Me.lbArtiSoloMagaz = New SytaVan.NTSLabel
        Me.lbArtiPosiz = New SytaVan.NTSLabel
        Me.cmdArtiSucc = New SytaVan.NTSButton
        Me.cmdArtiPrec = New SytaVan.NTSButton
        Me.cmdArtiSelez = New SytaVan.NTSButton
        Me.NtsTabPage4 = New SytaVan.NTSTabPage
        Me.pnDati6 = New SytaVan.NTSPanel
        Me.pnMagaz = New SytaVan.NTSPanel
        Me.pnMagazBottom = New SytaVan.NTSPanel
        Me.grMag = New SytaVan.NTSGrid
        Me.grvMag = New SytaVan.NTSGridView
        Me.tm_tipork = New SytaVan.NTSGridColumn
        Me.tm_anno = New SytaVan.NTSGridColumn
        Me.tm_serie = New SytaVan.NTSGridColumn
        Me.tm_numdoc = New SytaVan.NTSGridColumn
        Me.mm_riga = New SytaVan.NTSGridColumn
        Me.tm_conto = New SytaVan.NTSGridColumn
        Me.xx_magconto = New SytaVan.NTSGridColumn
        Me.mm_codart = New SytaVan.NTSGridColumn
        Me.mm_descr = New SytaVan.NTSGridColumn
        Me.mm_unmis = New SytaVan.NTSGridColumn
        Me.mm_colli = New SytaVan.NTSGridColumn
        Me.mm_ump = New SytaVan.NTSGridColumn
        Me.mm_quant = New SytaVan.NTSGridColumn
        Me.xx_magprznet = New SytaVan.NTSGridColumn
        Me.tm_tipobf = New SytaVan.NTSGridColumn
        Me.xx_magtipobf = New SytaVan.NTSGridColumn
        Me.tm_datdoc = New SytaVan.NTSGridColumn
        Me.mm_valore = New SytaVan.NTSGridColumn
        Me.mm_prezzo = New SytaVan.NTSGridColumn
        Me.mm_scont1 = New SytaVan.NTSGridColumn
        Me.mm_scont2 = New SytaVan.NTSGridColumn
        Me.mm_magaz = New SytaVan.NTSGridColumn
        Me.xx_magmagaz = New SytaVan.NTSGridColumn
        Me.mm_magaz2 = New SytaVan.NTSGridColumn
        Me.mm_causale = New SytaVan.NTSGridColumn
        Me.xx_magcausale = New SytaVan.NTSGridColumn
        Me.mm_causale2 = New SytaVan.NTSGridColumn
        Me.tm_vistato = New SytaVan.NTSGridColumn
        Me.pnMagazTop = New SytaVan.NTSPanel
        Me.cmdRicarica4 = New SytaVan.NTSButton
        Me.cmdMagFiltroCorr = New SytaVan.NTSButton
        Me.lbMagPosiz = New SytaVan.NTSLabel
        Me.cmdMagSucc = New SytaVan.NTSButton
        Me.cmdMagPrec = New SytaVan.NTSButton
        Me.cmdMagSelez = New SytaVan.NTSButton
        Me.NtsTabPage5 = New SytaVan.NTSTabPage
        Me.pnDati7 = New SytaVan.NTSPanel
        Me.pnScadenze = New SytaVan.NTSPanel
        Me.pnScadBottom = New SytaVan.NTSPanel
        Me.grScad = New SytaVan.NTSGrid
        Me.grvScad = New SytaVan.NTSGridView
        Me.sc_conto = New SytaVan.NTSGridColumn
        Me.xx_scadconto = New SytaVan.NTSGridColumn
        Me.sc_datsca = New SytaVan.NTSGridColumn
        Me.sc_importo = New SytaVan.NTSGridColumn
        Me.sc_tippaga = New SytaVan.NTSGridColumn
        Me.sc_codpaga = New SytaVan.NTSGridColumn
        Me.xx_codpaga = New SytaVan.NTSGridColumn
        Me.sc_annpar = New SytaVan.NTSGridColumn
        Me.sc_alfpar = New SytaVan.NTSGridColumn
        Me.sc_numpar = New SytaVan.NTSGridColumn
        Me.sc_numrata = New SytaVan.NTSGridColumn
        Me.sc_insolu = New SytaVan.NTSGridColumn
        Me.sc_abi = New SytaVan.NTSGridColumn
        Me.sc_cab = New SytaVan.NTSGridColumn
        Me.sc_banc1 = New SytaVan.NTSGridColumn
        Me.sc_banc2 = New SytaVan.NTSGridColumn
        Me.sc_controp = New SytaVan.NTSGridColumn
        Me.xx_scadcontrop = New SytaVan.NTSGridColumn
        Me.sc_codbanc = New SytaVan.NTSGridColumn
        Me.xx_codbanc = New SytaVan.NTSGridColumn
        Me.sc_flsaldato = New SytaVan.NTSGridColumn
        Me.sc_codincdiff = New SytaVan.NTSGridColumn
        Me.sc_dtsaldato = New SytaVan.NTSGridColumn
        Me.pnScadTop = New SytaVan.NTSPanel
        Me.cmdRicarica5 = New SytaVan.NTSButton
        Me.ckRbEmesseNoScad = New SytaVan.NTSCheckBox
        Me.cmdScadFiltroCorr = New SytaVan.NTSButton
        Me.lbScadPosiz = New SytaVan.NTSLabel
        Me.cmdScadSucc = New SytaVan.NTSButton
        Me.cmdScadPrec = New SytaVan.NTSButton
        Me.cmdScadSelez = New SytaVan.NTSButton
        Me.NtsTabPage6 = New SytaVan.NTSTabPage
        Me.pnDati8 = New SytaVan.NTSPanel
        Me.pnListini = New SytaVan.NTSPanel
        Me.pnListBottom = New SytaVan.NTSPanel
        Me.grList = New SytaVan.NTSGrid
        Me.grvList = New SytaVan.NTSGridView
        Me.lc_coddest = New SytaVan.NTSGridColumn
        Me.xx_coddest = New SytaVan.NTSGridColumn
        Me.lc_conto = New SytaVan.NTSGridColumn
        Me.xx_listconto = New SytaVan.NTSGridColumn
        Me.lc_listino = New SytaVan.NTSGridColumn
        Me.lc_codart = New SytaVan.NTSGridColumn
        Me.lc_fase = New SytaVan.NTSGridColumn
        Me.xx_listcodart = New SytaVan.NTSGridColumn
        Me.xx_listdesfase = New SytaVan.NTSGridColumn
        Me.lc_prezzo = New SytaVan.NTSGridColumn
        Me.lc_daquant = New SytaVan.NTSGridColumn
        Me.lc_aquant = New SytaVan.NTSGridColumn
        Me.lc_datagg = New SytaVan.NTSGridColumn
        Me.lc_datscad = New SytaVan.NTSGridColumn
        Me.lc_codtpro = New SytaVan.NTSGridColumn
        Me.xx_listtpro = New SytaVan.NTSGridColumn
        Me.lc_netto = New SytaVan.NTSGridColumn
        Me.pnListTop = New SytaVan.NTSPanel
        Me.cmdRicarica6 = New SytaVan.NTSButton
        Me.cmdListFiltroCorr = New SytaVan.NTSButton
        Me.lbListPosiz = New SytaVan.NTSLabel
        Me.cmdListSucc = New SytaVan.NTSButton
        Me.cmdListPrec = New SytaVan.NTSButton
        Me.cmdListSelez = New SytaVan.NTSButton
        Me.NtsTabPage7 = New SytaVan.NTSTabPage
        Me.pnDati9 = New SytaVan.NTSPanel
        Me.pnSconti = New SytaVan.NTSPanel
        Me.pnScoBottom = New SytaVan.NTSPanel
        Me.grSco = New SytaVan.NTSGrid
        Me.grvSco = New SytaVan.NTSGridView
        Me.so_conto = New SytaVan.NTSGridColumn
        Me.xx_sconconto = New SytaVan.NTSGridColumn
        Me.so_clscan = New SytaVan.NTSGridColumn
        Me.xx_sconcscl = New SytaVan.NTSGridColumn
        Me.so_clscar = New SytaVan.NTSGridColumn
        Me.xx_sconcsar = New SytaVan.NTSGridColumn
        Me.so_codart = New SytaVan.NTSGridColumn
        Me.so_fase = New SytaVan.NTSGridColumn
        Me.xx_sconcodart = New SytaVan.NTSGridColumn
        Me.xx_scondesfase = New SytaVan.NTSGridColumn
        Me.so_scont1 = New SytaVan.NTSGridColumn
        Me.so_scont2 = New SytaVan.NTSGridColumn
        Me.so_daquant = New SytaVan.NTSGridColumn
        Me.so_aquant = New SytaVan.NTSGridColumn
        Me.so_datagg = New SytaVan.NTSGridColumn
        Me.so_datscad = New SytaVan.NTSGridColumn
        Me.so_codtpro = New SytaVan.NTSGridColumn
        Me.xx_scontpro = New SytaVan.NTSGridColumn
        Me.pnScoTop = New SytaVan.NTSPanel
        Me.cmdRicarica7 = New SytaVan.NTSButton
        Me.cmdScoFiltroCorr = New SytaVan.NTSButton
        Me.lbScoPosiz = New SytaVan.NTSLabel
        Me.cmdScoSucc = New SytaVan.NTSButton
        Me.cmdScoPrec = New SytaVan.NTSButton
        Me.cmdScoSelez = New SytaVan.NTSButton
        Me.tmTimer = New System.Windows.Forms.Timer(Me.components)
        CType(Me.NtsBarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tsKonsTop, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tsKonsTop.SuspendLayout()
        Me.NtsTabPage1.SuspendLayout()
        CType(Me.pnDati1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnDati1.SuspendLayout()
        CType(Me.pnConto, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnConto.SuspendLayout()
        CType(Me.pnContoGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnContoGrid.SuspendLayout()
        CType(Me.grConto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grvConto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnContoTop, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnContoTop.SuspendLayout()
        Me.NtsTabPage2.SuspendLayout()
        CType(Me.pnDati2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnDati2.SuspendLayout()
        CType(Me.pnOrdini, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnOrdini.SuspendLayout()
        CType(Me.pnOrdiniBottom, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnOrdiniBottom.SuspendLayout()
        CType(Me.grOrd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grvOrd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnOrdiniTop, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnOrdiniTop.SuspendLayout()
        Me.NtsTabPage3.SuspendLayout()
        CType(Me.pnDati5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnDati5.SuspendLayout()
        CType(Me.pnArticoli, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnArticoli.SuspendLayout()
        CType(Me.pnArticoliBottom, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnArticoliBottom.SuspendLayout()
        CType(Me.grArti, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grvArti, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnArticoliTop, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnArticoliTop.SuspendLayout()
        CType(Me.cbTestEsist.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnArtiMagaz, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnArtiMagaz.SuspendLayout()
        CType(Me.edMagazSolo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.opMagazSolo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.opMagazTutti.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.opMagazIgnora.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.NtsTabPage4.SuspendLayout()
        CType(Me.pnDati6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnDati6.SuspendLayout()
        CType(Me.pnMagaz, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnMagaz.SuspendLayout()
        CType(Me.pnMagazBottom, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnMagazBottom.SuspendLayout()
        CType(Me.grMag, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grvMag, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnMagazTop, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnMagazTop.SuspendLayout()
        Me.NtsTabPage5.SuspendLayout()
        CType(Me.pnDati7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnDati7.SuspendLayout()
        CType(Me.pnScadenze, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnScadenze.SuspendLayout()
        CType(Me.pnScadBottom, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnScadBottom.SuspendLayout()
        CType(Me.grScad, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grvScad, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnScadTop, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnScadTop.SuspendLayout()
        CType(Me.ckRbEmesseNoScad.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.NtsTabPage6.SuspendLayout()
        CType(Me.pnDati8, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnDati8.SuspendLayout()
        CType(Me.pnListini, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnListini.SuspendLayout()
        CType(Me.pnListBottom, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnListBottom.SuspendLayout()
        CType(Me.grList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grvList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnListTop, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnListTop.SuspendLayout()
        Me.NtsTabPage7.SuspendLayout()
        CType(Me.pnDati9, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnDati9.SuspendLayout()
        CType(Me.pnSconti, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnSconti.SuspendLayout()
        CType(Me.pnScoBottom, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnScoBottom.SuspendLayout()
        CType(Me.grSco, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grvSco, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnScoTop, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnScoTop.SuspendLayout()
        Me.SuspendLayout()
        '
        'frmPopup
        '
        Me.frmPopup.Appearance.BackColor = System.Drawing.SystemColors.Info
        Me.frmPopup.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.frmPopup.Appearance.Options.UseBackColor = True
        Me.frmPopup.Appearance.Options.UseImage = True
        '
        'frmAuto
        '
        Me.frmAuto.Appearance.BackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.frmAuto.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.frmAuto.Appearance.Options.UseBackColor = True
        Me.frmAuto.Appearance.Options.UseImage = True
        '
        'NtsBarManager1
        '
        Me.NtsBarManager1.AllowCustomization = False
        Me.NtsBarManager1.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.tlbMain})
        Me.NtsBarManager1.DockControls.Add(Me.barDockControlTop)
        Me.NtsBarManager1.DockControls.Add(Me.barDockControlBottom)
        Me.NtsBarManager1.DockControls.Add(Me.barDockControlLeft)
        Me.NtsBarManager1.DockControls.Add(Me.barDockControlRight)
        Me.NtsBarManager1.Form = Me
        Me.NtsBarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.tlbGuida, Me.tlbEsci, Me.tlbConto, Me.tlbContoApriAnagra, Me.tlbContoDcst, Me.tlbArticoli, Me.tlbArtiApriArtico, Me.tlbOrdini, Me.tlbOrdApriDoc, Me.tlbContoOrdDaEva, Me.tlbOrdProdVisFlusso, Me.tlbOrdProdDettEvasione, Me.tlbContoOrdRecent, Me.tlbArtiVisOrdDaEva, Me.tlbArtiVisImpDaEva, Me.tlbMagaz, Me.tlbMagApriDoc, Me.tlbMagVisFlusso, Me.tlbContoVendAcqRecent, Me.tlbArtAcqRecent, Me.tlbArtVendRecent, Me.tlbContoScadenze, Me.tlbScadenze, Me.tlbScadApri, Me.tlbScadApriCG, Me.tlbScadApriCGpag, Me.tlbScadVisFlusso, Me.tlbArtListini, Me.tlbContoListini, Me.tlbArtSconti, Me.tlbContoSconti, Me.tlbContoNuovaAnagra, Me.tlbArtiNuovoArtico, Me.tlbOrdNuovoDoc, Me.tlbMagNuovoDoc, Me.tlbMagNuovaFattDiff, Me.tlbScadApriNuovaCG, Me.tlbStrumenti, Me.tlbNoModal, Me.tlbRicaricaGriglia, Me.tlbMagAbilitaModificheDoc, Me.tlbOrdAbilitadragDrop, Me.tlbOrdLocalizza, Me.tlbContoLocalizza, Me.tlbContoGlobale, Me.tlbContoVisDestdiv})
        Me.NtsBarManager1.MaxItemId = 88
        '
        'tlbMain
        '
        Me.tlbMain.BarName = "tlbMain"
        Me.tlbMain.DockCol = 0
        Me.tlbMain.DockRow = 0
        Me.tlbMain.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.tlbMain.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.None, False, Me.tlbConto, True), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.None, False, Me.tlbArticoli, False), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.None, False, Me.tlbOrdini, False), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.None, False, Me.tlbMagaz, False), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.None, False, Me.tlbScadenze, False), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbRicaricaGriglia, True), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbStrumenti), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbGuida), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbEsci)})
        Me.tlbMain.OptionsBar.AllowQuickCustomization = False
        Me.tlbMain.OptionsBar.DisableClose = True
        Me.tlbMain.OptionsBar.DrawDragBorder = False
        Me.tlbMain.OptionsBar.UseWholeRow = True
        Me.tlbMain.Text = "tlbMain"
        '
        'tlbConto
        '
        Me.tlbConto.Caption = "Cli/forn"
        Me.tlbConto.Id = 15
        Me.tlbConto.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.tlbContoApriAnagra), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbContoNuovaAnagra), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbContoDcst), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbContoGlobale, True), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbContoVisDestdiv, True), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbContoOrdDaEva, True), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbContoOrdRecent, True), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbContoVendAcqRecent), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbContoScadenze), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbContoListini, True), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbContoSconti), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbContoLocalizza, True)})
        Me.tlbConto.Name = "tlbConto"
        Me.tlbConto.Visible = False
        '
        'tlbContoApriAnagra
        '
        Me.tlbContoApriAnagra.Caption = "Apri anagrafica"
        Me.tlbContoApriAnagra.Id = 16
        Me.tlbContoApriAnagra.Name = "tlbContoApriAnagra"
        Me.tlbContoApriAnagra.Visible = True
        '
        'tlbContoNuovaAnagra
        '
        Me.tlbContoNuovaAnagra.Caption = "Nuova anagrafica"
        Me.tlbContoNuovaAnagra.Id = 56
        Me.tlbContoNuovaAnagra.Name = "tlbContoNuovaAnagra"
        Me.tlbContoNuovaAnagra.NTSIsCheckBox = False
        Me.tlbContoNuovaAnagra.Visible = True
        '
        'tlbContoDcst
        '
        Me.tlbContoDcst.Caption = "Sintesi e statistiche"
        Me.tlbContoDcst.Id = 17
        Me.tlbContoDcst.Name = "tlbContoDcst"
        Me.tlbContoDcst.NTSIsCheckBox = False
        Me.tlbContoDcst.Visible = True
        '
        'tlbContoGlobale
        '
        Me.tlbContoGlobale.Caption = "Situazione globale"
        Me.tlbContoGlobale.Id = 86
        Me.tlbContoGlobale.Name = "tlbContoGlobale"
        Me.tlbContoGlobale.NTSIsCheckBox = False
        Me.tlbContoGlobale.Visible = True
        '
        'tlbContoVisDestdiv
        '
        Me.tlbContoVisDestdiv.Caption = "Visual. destinazioni"
        Me.tlbContoVisDestdiv.Id = 87
        Me.tlbContoVisDestdiv.Name = "tlbContoVisDestdiv"
        Me.tlbContoVisDestdiv.NTSIsCheckBox = False
        Me.tlbContoVisDestdiv.Visible = True
        '
        'tlbContoOrdDaEva
        '
        Me.tlbContoOrdDaEva.Caption = "Ordini/impegni da evadere"
        Me.tlbContoOrdDaEva.Id = 24
        Me.tlbContoOrdDaEva.Name = "tlbContoOrdDaEva"
        Me.tlbContoOrdDaEva.NTSIsCheckBox = False
        Me.tlbContoOrdDaEva.Visible = True
        '
        'tlbContoOrdRecent
        '
        Me.tlbContoOrdRecent.Caption = "Ordini/impegni recenti"
        Me.tlbContoOrdRecent.Id = 27
        Me.tlbContoOrdRecent.Name = "tlbContoOrdRecent"
        Me.tlbContoOrdRecent.NTSIsCheckBox = False
        Me.tlbContoOrdRecent.Visible = True
        '
        'tlbContoVendAcqRecent
        '
        Me.tlbContoVendAcqRecent.Caption = "Vendite/acquisti recenti"
        Me.tlbContoVendAcqRecent.Id = 35
        Me.tlbContoVendAcqRecent.Name = "tlbContoVendAcqRecent"
        Me.tlbContoVendAcqRecent.NTSIsCheckBox = False
        Me.tlbContoVendAcqRecent.Visible = True
        '
        'tlbContoScadenze
        '
        Me.tlbContoScadenze.Caption = "Scadenze aperte"
        Me.tlbContoScadenze.Id = 42
        Me.tlbContoScadenze.Name = "tlbContoScadenze"
        Me.tlbContoScadenze.NTSIsCheckBox = False
        Me.tlbContoScadenze.Visible = True
        '
        'tlbContoListini
        '
        Me.tlbContoListini.Caption = "Listini specifici in vigore"
        Me.tlbContoListini.Id = 53
        Me.tlbContoListini.Name = "tlbContoListini"
        Me.tlbContoListini.NTSIsCheckBox = False
        Me.tlbContoListini.Visible = True
        '
        'tlbContoSconti
        '
        Me.tlbContoSconti.Caption = "Sconti specifici in vigore"
        Me.tlbContoSconti.Id = 55
        Me.tlbContoSconti.Name = "tlbContoSconti"
        Me.tlbContoSconti.NTSIsCheckBox = False
        Me.tlbContoSconti.Visible = True
        '
        'tlbContoLocalizza
        '
        Me.tlbContoLocalizza.Caption = "Localizza con Google"
        Me.tlbContoLocalizza.Id = 85
        Me.tlbContoLocalizza.Name = "tlbContoLocalizza"
        Me.tlbContoLocalizza.NTSIsCheckBox = False
        Me.tlbContoLocalizza.Visible = True
        '
        'tlbArticoli
        '
        Me.tlbArticoli.Caption = "Articoli"
        Me.tlbArticoli.Id = 18
        Me.tlbArticoli.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.tlbArtiApriArtico), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbArtiNuovoArtico), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbArtiVisOrdDaEva, True), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbArtiVisImpDaEva), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbArtAcqRecent, True), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbArtVendRecent), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbArtListini, True), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbArtSconti)})
        Me.tlbArticoli.Name = "tlbArticoli"
        Me.tlbArticoli.Visible = False
        '
        'tlbArtiApriArtico
        '
        Me.tlbArtiApriArtico.Caption = "Apri anagrafica"
        Me.tlbArtiApriArtico.Id = 19
        Me.tlbArtiApriArtico.Name = "tlbArtiApriArtico"
        Me.tlbArtiApriArtico.NTSIsCheckBox = False
        Me.tlbArtiApriArtico.Visible = True
        '
        'tlbArtiNuovoArtico
        '
        Me.tlbArtiNuovoArtico.Caption = "Nuova anagrafica"
        Me.tlbArtiNuovoArtico.Id = 57
        Me.tlbArtiNuovoArtico.Name = "tlbArtiNuovoArtico"
        Me.tlbArtiNuovoArtico.NTSIsCheckBox = False
        Me.tlbArtiNuovoArtico.Visible = True
        '
        'tlbArtiVisOrdDaEva
        '
        Me.tlbArtiVisOrdDaEva.Caption = "Ordini da evadere"
        Me.tlbArtiVisOrdDaEva.Id = 28
        Me.tlbArtiVisOrdDaEva.Name = "tlbArtiVisOrdDaEva"
        Me.tlbArtiVisOrdDaEva.NTSIsCheckBox = False
        Me.tlbArtiVisOrdDaEva.Visible = True
        '
        'tlbArtiVisImpDaEva
        '
        Me.tlbArtiVisImpDaEva.Caption = "Impegni da evadere"
        Me.tlbArtiVisImpDaEva.Id = 29
        Me.tlbArtiVisImpDaEva.Name = "tlbArtiVisImpDaEva"
        Me.tlbArtiVisImpDaEva.NTSIsCheckBox = False
        Me.tlbArtiVisImpDaEva.Visible = True
        '
        'tlbArtAcqRecent
        '
        Me.tlbArtAcqRecent.Caption = "Acquisti/carichi recenti"
        Me.tlbArtAcqRecent.Id = 36
        Me.tlbArtAcqRecent.Name = "tlbArtAcqRecent"
        Me.tlbArtAcqRecent.NTSIsCheckBox = False
        Me.tlbArtAcqRecent.Visible = True
        '
        'tlbArtVendRecent
        '
        Me.tlbArtVendRecent.Caption = "Vendite/scarichi recenti"
        Me.tlbArtVendRecent.Id = 37
        Me.tlbArtVendRecent.Name = "tlbArtVendRecent"
        Me.tlbArtVendRecent.NTSIsCheckBox = False
        Me.tlbArtVendRecent.Visible = True
        '
        'tlbArtListini
        '
        Me.tlbArtListini.Caption = "Listini in vigore"
        Me.tlbArtListini.Id = 52
        Me.tlbArtListini.Name = "tlbArtListini"
        Me.tlbArtListini.NTSIsCheckBox = False
        Me.tlbArtListini.Visible = True
        '
        'tlbArtSconti
        '
        Me.tlbArtSconti.Caption = "Sconti specifici in vigore"
        Me.tlbArtSconti.Id = 54
        Me.tlbArtSconti.Name = "tlbArtSconti"
        Me.tlbArtSconti.NTSIsCheckBox = False
        Me.tlbArtSconti.Visible = True
        '
        'tlbOrdini
        '
        Me.tlbOrdini.Caption = "Ord/imp"
        Me.tlbOrdini.Id = 20
        Me.tlbOrdini.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.tlbOrdApriDoc), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbOrdNuovoDoc), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbOrdProdVisFlusso, True), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbOrdProdDettEvasione), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbOrdAbilitadragDrop, True), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbOrdLocalizza, True)})
        Me.tlbOrdini.Name = "tlbOrdini"
        Me.tlbOrdini.Visible = False
        '
        'tlbOrdApriDoc
        '
        Me.tlbOrdApriDoc.Caption = "Apri ordine"
        Me.tlbOrdApriDoc.Id = 21
        Me.tlbOrdApriDoc.Name = "tlbOrdApriDoc"
        Me.tlbOrdApriDoc.NTSIsCheckBox = False
        Me.tlbOrdApriDoc.Visible = True
        '
        'tlbOrdNuovoDoc
        '
        Me.tlbOrdNuovoDoc.Caption = "Nuovo ordine"
        Me.tlbOrdNuovoDoc.Id = 58
        Me.tlbOrdNuovoDoc.Name = "tlbOrdNuovoDoc"
        Me.tlbOrdNuovoDoc.NTSIsCheckBox = False
        Me.tlbOrdNuovoDoc.Visible = True
        '
        'tlbOrdProdVisFlusso
        '
        Me.tlbOrdProdVisFlusso.Caption = "Visualizza flusso documenti"
        Me.tlbOrdProdVisFlusso.Id = 25
        Me.tlbOrdProdVisFlusso.Name = "tlbOrdProdVisFlusso"
        Me.tlbOrdProdVisFlusso.NTSIsCheckBox = False
        Me.tlbOrdProdVisFlusso.Visible = True
        '
        'tlbOrdProdDettEvasione
        '
        Me.tlbOrdProdDettEvasione.Caption = "Dettaglio evasione"
        Me.tlbOrdProdDettEvasione.Id = 26
        Me.tlbOrdProdDettEvasione.Name = "tlbOrdProdDettEvasione"
        Me.tlbOrdProdDettEvasione.NTSIsCheckBox = False
        Me.tlbOrdProdDettEvasione.Visible = True
        '
        'tlbOrdAbilitadragDrop
        '
        Me.tlbOrdAbilitadragDrop.Caption = "Abilita evasione con drag/drop"
        Me.tlbOrdAbilitadragDrop.Id = 80
        Me.tlbOrdAbilitadragDrop.Name = "tlbOrdAbilitadragDrop"
        Me.tlbOrdAbilitadragDrop.NTSIsCheckBox = True
        Me.tlbOrdAbilitadragDrop.Visible = True
        '
        'tlbOrdLocalizza
        '
        Me.tlbOrdLocalizza.Caption = "Localizza con Google"
        Me.tlbOrdLocalizza.Id = 84
        Me.tlbOrdLocalizza.Name = "tlbOrdLocalizza"
        Me.tlbOrdLocalizza.NTSIsCheckBox = False
        Me.tlbOrdLocalizza.Visible = True
        '
        'tlbMagaz
        '
        Me.tlbMagaz.Caption = "Magazzino"
        Me.tlbMagaz.Id = 30
        Me.tlbMagaz.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.tlbMagApriDoc), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbMagNuovoDoc), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbMagNuovaFattDiff), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbMagVisFlusso, True), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbMagAbilitaModificheDoc, True)})
        Me.tlbMagaz.Name = "tlbMagaz"
        Me.tlbMagaz.Visible = False
        '
        'tlbMagApriDoc
        '
        Me.tlbMagApriDoc.Caption = "Apri documento"
        Me.tlbMagApriDoc.Id = 31
        Me.tlbMagApriDoc.Name = "tlbMagApriDoc"
        Me.tlbMagApriDoc.NTSIsCheckBox = False
        Me.tlbMagApriDoc.Visible = True
        '
        'tlbMagNuovoDoc
        '
        Me.tlbMagNuovoDoc.Caption = "Nuovo documento"
        Me.tlbMagNuovoDoc.Id = 59
        Me.tlbMagNuovoDoc.Name = "tlbMagNuovoDoc"
        Me.tlbMagNuovoDoc.NTSIsCheckBox = False
        Me.tlbMagNuovoDoc.Visible = True
        '
        'tlbMagNuovaFattDiff
        '
        Me.tlbMagNuovaFattDiff.Caption = "Nuova fattura differita"
        Me.tlbMagNuovaFattDiff.Id = 61
        Me.tlbMagNuovaFattDiff.Name = "tlbMagNuovaFattDiff"
        Me.tlbMagNuovaFattDiff.NTSIsCheckBox = False
        Me.tlbMagNuovaFattDiff.Visible = True
        '
        'tlbMagVisFlusso
        '
        Me.tlbMagVisFlusso.Caption = "Visualizza flusso documenti"
        Me.tlbMagVisFlusso.Id = 32
        Me.tlbMagVisFlusso.Name = "tlbMagVisFlusso"
        Me.tlbMagVisFlusso.NTSIsCheckBox = False
        Me.tlbMagVisFlusso.Visible = True
        '
        'tlbMagAbilitaModificheDoc
        '
        Me.tlbMagAbilitaModificheDoc.Caption = "Abilita modifica righe documento"
        Me.tlbMagAbilitaModificheDoc.Id = 79
        Me.tlbMagAbilitaModificheDoc.Name = "tlbMagAbilitaModificheDoc"
        Me.tlbMagAbilitaModificheDoc.NTSIsCheckBox = True
        Me.tlbMagAbilitaModificheDoc.Visible = True
        '
        'tlbScadenze
        '
        Me.tlbScadenze.Caption = "Scadenze"
        Me.tlbScadenze.Id = 43
        Me.tlbScadenze.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.tlbScadApriCG), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbScadApriCGpag), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbScadApriNuovaCG), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbScadVisFlusso, True)})
        Me.tlbScadenze.Name = "tlbScadenze"
        Me.tlbScadenze.Visible = False
        '
        'tlbScadApriCG
        '
        Me.tlbScadApriCG.Caption = "Apri scadenza"
        Me.tlbScadApriCG.Id = 45
        Me.tlbScadApriCG.Name = "tlbScadApriCG"
        Me.tlbScadApriCG.NTSIsCheckBox = False
        Me.tlbScadApriCG.Visible = True
        '
        'tlbScadApriCGpag
        '
        Me.tlbScadApriCGpag.Caption = "Apri scadenza (pagamento)"
        Me.tlbScadApriCGpag.Id = 46
        Me.tlbScadApriCGpag.Name = "tlbScadApriCGpag"
        Me.tlbScadApriCGpag.NTSIsCheckBox = False
        Me.tlbScadApriCGpag.Visible = True
        '
        'tlbScadApriNuovaCG
        '
        Me.tlbScadApriNuovaCG.Caption = "Nuova registrazione prima nota"
        Me.tlbScadApriNuovaCG.Id = 62
        Me.tlbScadApriNuovaCG.Name = "tlbScadApriNuovaCG"
        Me.tlbScadApriNuovaCG.NTSIsCheckBox = False
        Me.tlbScadApriNuovaCG.Visible = True
        '
        'tlbScadVisFlusso
        '
        Me.tlbScadVisFlusso.Caption = "Visualizza flusso documenti"
        Me.tlbScadVisFlusso.Id = 47
        Me.tlbScadVisFlusso.Name = "tlbScadVisFlusso"
        Me.tlbScadVisFlusso.NTSIsCheckBox = False
        Me.tlbScadVisFlusso.Visible = True
        '
        'tlbRicaricaGriglia
        '
        Me.tlbRicaricaGriglia.Caption = "Refresh griglia"
        Me.tlbRicaricaGriglia.Glyph = CType(resources.GetObject("tlbRicaricaGriglia.Glyph"), System.Drawing.Image)
        Me.tlbRicaricaGriglia.Id = 77
        Me.tlbRicaricaGriglia.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F7)
        Me.tlbRicaricaGriglia.Name = "tlbRicaricaGriglia"
        Me.tlbRicaricaGriglia.Visible = True
        '
        'tlbStrumenti
        '
        Me.tlbStrumenti.Caption = "Strumenti"
        Me.tlbStrumenti.Glyph = CType(resources.GetObject("tlbStrumenti.Glyph"), System.Drawing.Image)
        Me.tlbStrumenti.Id = 71
        Me.tlbStrumenti.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.tlbNoModal)})
        Me.tlbStrumenti.Name = "tlbStrumenti"
        Me.tlbStrumenti.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu
        Me.tlbStrumenti.Visible = True
        '
        'tlbNoModal
        '
        Me.tlbNoModal.Caption = "Apri progr. in modalità 'non modale'"
        Me.tlbNoModal.Id = 72
        Me.tlbNoModal.Name = "tlbNoModal"
        Me.tlbNoModal.NTSIsCheckBox = True
        Me.tlbNoModal.Visible = True
        '
        'tlbGuida
        '
        Me.tlbGuida.Caption = "Guida"
        Me.tlbGuida.Glyph = CType(resources.GetObject("tlbGuida.Glyph"), System.Drawing.Image)
        Me.tlbGuida.Id = 11
        Me.tlbGuida.Name = "tlbGuida"
        Me.tlbGuida.Visible = True
        '
        'tlbEsci
        '
        Me.tlbEsci.Caption = "Esci"
        Me.tlbEsci.Glyph = CType(resources.GetObject("tlbEsci.Glyph"), System.Drawing.Image)
        Me.tlbEsci.Id = 12
        Me.tlbEsci.Name = "tlbEsci"
        Me.tlbEsci.Visible = True
        '
        'tlbScadApri
        '
        Me.tlbScadApri.Caption = "Apri scadenza"
        Me.tlbScadApri.Id = 44
        Me.tlbScadApri.Name = "tlbScadApri"
        Me.tlbScadApri.NTSIsCheckBox = False
        Me.tlbScadApri.Visible = True
        '
        'tsKonsTop
        '
        Me.tsKonsTop.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tsKonsTop.Location = New System.Drawing.Point(0, 30)
        Me.tsKonsTop.Name = "tsKonsTop"
        Me.tsKonsTop.SelectedTabPage = Me.NtsTabPage1
        Me.tsKonsTop.Size = New System.Drawing.Size(792, 370)
        Me.tsKonsTop.TabIndex = 4
        Me.tsKonsTop.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.NtsTabPage1, Me.NtsTabPage2, Me.NtsTabPage3, Me.NtsTabPage4, Me.NtsTabPage5, Me.NtsTabPage6, Me.NtsTabPage7})
        Me.tsKonsTop.Text = "NtsTabControl1"
        '
        'NtsTabPage1
        '
        Me.NtsTabPage1.AllowDrop = True
        Me.NtsTabPage1.Appearance.Header.Font = New System.Drawing.Font("Tahoma", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle))
        Me.NtsTabPage1.Appearance.Header.Options.UseFont = True
        Me.NtsTabPage1.Controls.Add(Me.pnDati1)
        Me.NtsTabPage1.Enable = True
        Me.NtsTabPage1.Name = "NtsTabPage1"
        Me.NtsTabPage1.Size = New System.Drawing.Size(783, 340)
        Me.NtsTabPage1.Text = "Dati - &1"
        '
        'pnDati1
        '
        Me.pnDati1.AllowDrop = True
        Me.pnDati1.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.pnDati1.Appearance.Options.UseBackColor = True
        Me.pnDati1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnDati1.Controls.Add(Me.pnConto)
        Me.pnDati1.Cursor = System.Windows.Forms.Cursors.Default
        Me.pnDati1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnDati1.Location = New System.Drawing.Point(0, 0)
        Me.pnDati1.Name = "pnDati1"
        Me.pnDati1.NTSActiveTrasparency = True
        Me.pnDati1.Size = New System.Drawing.Size(783, 340)
        Me.pnDati1.TabIndex = 0
        Me.pnDati1.Text = "NtsPanel1"
        '
        'pnConto
        '
        Me.pnConto.AllowDrop = True
        Me.pnConto.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.pnConto.Appearance.Options.UseBackColor = True
        Me.pnConto.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnConto.Controls.Add(Me.pnContoGrid)
        Me.pnConto.Controls.Add(Me.pnContoTop)
        Me.pnConto.Cursor = System.Windows.Forms.Cursors.Default
        Me.pnConto.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnConto.Location = New System.Drawing.Point(0, 0)
        Me.pnConto.Name = "pnConto"
        Me.pnConto.NTSActiveTrasparency = True
        Me.pnConto.Size = New System.Drawing.Size(783, 340)
        Me.pnConto.TabIndex = 1
        Me.pnConto.Text = "Clienti/fornitori"
        '
        'pnContoGrid
        '
        Me.pnContoGrid.AllowDrop = True
        Me.pnContoGrid.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.pnContoGrid.Appearance.Options.UseBackColor = True
        Me.pnContoGrid.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnContoGrid.Controls.Add(Me.grConto)
        Me.pnContoGrid.Cursor = System.Windows.Forms.Cursors.Default
        Me.pnContoGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnContoGrid.Location = New System.Drawing.Point(0, 35)
        Me.pnContoGrid.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.UltraFlat
        Me.pnContoGrid.LookAndFeel.UseDefaultLookAndFeel = False
        Me.pnContoGrid.Name = "pnContoGrid"
        Me.pnContoGrid.NTSActiveTrasparency = True
        Me.pnContoGrid.Size = New System.Drawing.Size(783, 305)
        Me.pnContoGrid.TabIndex = 1
        Me.pnContoGrid.Text = "NtsPanel2"
        '
        'grConto
        '
        Me.grConto.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grConto.EmbeddedNavigator.Name = ""
        Me.grConto.Location = New System.Drawing.Point(0, 0)
        Me.grConto.MainView = Me.grvConto
        Me.grConto.Name = "grConto"
        Me.grConto.Size = New System.Drawing.Size(783, 305)
        Me.grConto.TabIndex = 0
        Me.grConto.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grvConto})
        '
        'grvConto
        '
        Me.grvConto.ActiveFilterEnabled = False
        Me.InitializeComponentPart2()
        Me.InitializeComponentPart3()
        Me.InitializeComponentPart4()
        Me.InitializeComponentPart5()
        Me.InitializeComponentPart6()
        Me.InitializeComponentPart7()
        Me.InitializeComponentPart8()
    End Sub

End Class
