Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports System.Drawing
Imports System.Windows.forms
Imports SytaVan.CLN__STD
Imports SytaVan.CLN_GRAPH
Imports SytaVan.CLN_GRAPH.CL_GRAPH
Imports SytaVan.CLN_CRUSCOTTO
Imports SytaVan.CLN_CRUSCOTTO.CL_CRUSCOTTO

Public Partial Class FRMDKKONS
    Inherits FRM__CHIL

#Region " Windows Form Designer generated code "

    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.NtsBarManager1 = New SytaVan.NTSBarManager
        Me.tlbMain = New SytaVan.NTSBar
        Me.tlbConto = New SytaVan.NTSBarSubItem
        Me.tlbContoApriAnagra = New SytaVan.NTSBarButtonItem
        Me.tlbContoNuovaAnagra = New SytaVan.NTSBarMenuItem
        Me.tlbContoDcst = New SytaVan.NTSBarMenuItem
        Me.tlbContoGlobale = New SytaVan.NTSBarMenuItem
        Me.tlbContoVisOrganig = New SytaVan.NTSBarMenuItem
        Me.tlbContoVisDestdiv = New SytaVan.NTSBarMenuItem
        Me.tlbContoOrdDaEva = New SytaVan.NTSBarMenuItem
        Me.tlbContoNoteDaEva = New SytaVan.NTSBarMenuItem
        Me.tlbContoOrdRecent = New SytaVan.NTSBarMenuItem
        Me.tlbContoVendAcqRecent = New SytaVan.NTSBarMenuItem
        Me.tlbContoOffRecent = New SytaVan.NTSBarMenuItem
        Me.tlbContoProposte = New SytaVan.NTSBarMenuItem
        Me.tlbContoScadenze = New SytaVan.NTSBarMenuItem
        Me.tlbContoListini = New SytaVan.NTSBarMenuItem
        Me.tlbContoSconti = New SytaVan.NTSBarMenuItem
        Me.tlbContoVisContratti = New SytaVan.NTSBarButtonItem
        Me.tlbContoLocalizza = New SytaVan.NTSBarMenuItem
        Me.tlbSkype = New SytaVan.NTSBarButtonItem
        Me.tlbArticoli = New SytaVan.NTSBarSubItem
        Me.tlbArtiApriArtico = New SytaVan.NTSBarMenuItem
        Me.tlbArtiNuovoArtico = New SytaVan.NTSBarMenuItem
        Me.tlbArtiVisOrdDaEva = New SytaVan.NTSBarMenuItem
        Me.tlbArtiVisImpDaEva = New SytaVan.NTSBarMenuItem
        Me.tlbArtiNoteDaEva = New SytaVan.NTSBarMenuItem
        Me.tlbArtAcqRecent = New SytaVan.NTSBarMenuItem
        Me.tlbArtVendRecent = New SytaVan.NTSBarMenuItem
        Me.tlbArtProposte = New SytaVan.NTSBarMenuItem
        Me.tlbArtListini = New SytaVan.NTSBarMenuItem
        Me.tlbArtSconti = New SytaVan.NTSBarMenuItem
        Me.tlbArtAbilitadragDrop = New SytaVan.NTSBarMenuItem
        Me.tlbOfferte = New SytaVan.NTSBarSubItem
        Me.tlbOffApriDoc = New SytaVan.NTSBarMenuItem
        Me.tlbOffNuovoDoc = New SytaVan.NTSBarMenuItem
        Me.tlbOffGeneraIC = New SytaVan.NTSBarMenuItem
        Me.tlbOffProdVisFlusso = New SytaVan.NTSBarMenuItem
        Me.tlbOffLocalizza = New SytaVan.NTSBarMenuItem
        Me.tlbOrdini = New SytaVan.NTSBarSubItem
        Me.tlbOrdApriDoc = New SytaVan.NTSBarMenuItem
        Me.tlbOrdNuovoDoc = New SytaVan.NTSBarMenuItem
        Me.tlbOrdEvadi = New SytaVan.NTSBarButtonItem
        Me.tlbOrdProdFattibili = New SytaVan.NTSBarMenuItem
        Me.tlbOrdProdVisImpegni = New SytaVan.NTSBarMenuItem
        Me.tlbOrdProdVisLavor = New SytaVan.NTSBarMenuItem
        Me.tlbOrdProdVisFlusso = New SytaVan.NTSBarMenuItem
        Me.tlbOrdProdDettEvasione = New SytaVan.NTSBarMenuItem
        Me.tlbOrdStessoOrdine = New SytaVan.NTSBarButtonItem
        Me.tlbOrdAbilitadragDrop = New SytaVan.NTSBarMenuItem
        Me.tlbOrdLocalizza = New SytaVan.NTSBarMenuItem
        Me.tlbLavoraz = New SytaVan.NTSBarSubItem
        Me.tlbLavApriDoc = New SytaVan.NTSBarMenuItem
        Me.tlbLavImpegni = New SytaVan.NTSBarMenuItem
        Me.tlbMagaz = New SytaVan.NTSBarSubItem
        Me.tlbMagApriDoc = New SytaVan.NTSBarMenuItem
        Me.tlbMagNuovoDoc = New SytaVan.NTSBarMenuItem
        Me.tlbMagNuovaFattDiff = New SytaVan.NTSBarMenuItem
        Me.tlbMagFattura = New SytaVan.NTSBarButtonItem
        Me.tlbMagEvadi = New SytaVan.NTSBarButtonItem
        Me.tlbMagVisFlusso = New SytaVan.NTSBarMenuItem
        Me.tlbMagStessoDoc = New SytaVan.NTSBarButtonItem
        Me.tlbMagAbilitaModificheDoc = New SytaVan.NTSBarMenuItem
        Me.tlbProposte = New SytaVan.NTSBarSubItem
        Me.tlbPropApriProp = New SytaVan.NTSBarMenuItem
        Me.tlbPropNuovoProp = New SytaVan.NTSBarMenuItem
        Me.tlbPropEvadiProp = New SytaVan.NTSBarButtonItem
        Me.tlbScadenze = New SytaVan.NTSBarSubItem
        Me.tlbScadApriCG = New SytaVan.NTSBarMenuItem
        Me.tlbScadApriCGpag = New SytaVan.NTSBarMenuItem
        Me.tlbScadApriNuovaCG = New SytaVan.NTSBarMenuItem
        Me.tlbScadVisFlusso = New SytaVan.NTSBarMenuItem
        Me.tlbCruscotti = New SytaVan.NTSBarSubItem
        Me.tlbImpostazioneCruscotto = New SytaVan.NTSBarMenuItem
        Me.tlbResettaCruscotto = New SytaVan.NTSBarMenuItem
        Me.tlbStampaCruscotto = New SytaVan.NTSBarMenuItem
        Me.tlbAggiornaCruscotti = New SytaVan.NTSBarMenuItem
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
        Me.cePlan = New SytaVan.NTSXXPLAN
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
        Me.an_codfis = New SytaVan.NTSGridColumn
        Me.an_pariva = New SytaVan.NTSGridColumn
        Me.xx_errorecfpi = New SytaVan.NTSGridColumn
        Me.pnContoTop = New SytaVan.NTSPanel
        Me.cmdContoFiltroCorr = New SytaVan.NTSButton
        Me.lbContoPosiz = New SytaVan.NTSLabel
        Me.cmdContoSucc = New SytaVan.NTSButton
        Me.cmdContoPrec = New SytaVan.NTSButton
        Me.cmdContoSelez = New SytaVan.NTSButton
        Me.lbConto = New SytaVan.NTSLabel
        Me.NtsTabPage2 = New SytaVan.NTSTabPage
        Me.pnDati2 = New SytaVan.NTSPanel
        Me.pnOrdini = New SytaVan.NTSPanel
        Me.pnOrdiniBottom = New SytaVan.NTSPanel
        Me.grOrd = New SytaVan.NTSGrid
        Me.grvOrd = New SytaVan.NTSGridView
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
        Me.mo_fase = New SytaVan.NTSGridColumn
        Me.xx_ordfase = New SytaVan.NTSGridColumn
        Me.mo_datcons = New SytaVan.NTSGridColumn
        Me.xx_ordqtares = New SytaVan.NTSGridColumn
        Me.mo_unmis = New SytaVan.NTSGridColumn
        Me.mo_colli = New SytaVan.NTSGridColumn
        Me.mo_ump = New SytaVan.NTSGridColumn
        Me.mo_quant = New SytaVan.NTSGridColumn
        Me.xx_ordprznet = New SytaVan.NTSGridColumn
        Me.mo_quaeva = New SytaVan.NTSGridColumn
        Me.mo_flevas = New SytaVan.NTSGridColumn
        Me.mo_quapre = New SytaVan.NTSGridColumn
        Me.td_tipobf = New SytaVan.NTSGridColumn
        Me.xx_tipobf = New SytaVan.NTSGridColumn
        Me.td_datord = New SytaVan.NTSGridColumn
        Me.mo_valore = New SytaVan.NTSGridColumn
        Me.mo_valoremm = New SytaVan.NTSGridColumn
        Me.mo_prezzo = New SytaVan.NTSGridColumn
        Me.mo_scont1 = New SytaVan.NTSGridColumn
        Me.mo_scont2 = New SytaVan.NTSGridColumn
        Me.mo_scont3 = New SytaVan.NTSGridColumn
        Me.mo_magaz = New SytaVan.NTSGridColumn
        Me.xx_ordmagaz = New SytaVan.NTSGridColumn
        Me.mo_magaz2 = New SytaVan.NTSGridColumn
        Me.xx_ordesist = New SytaVan.NTSGridColumn
        Me.xx_orddispnetta = New SytaVan.NTSGridColumn
        Me.xx_descr2 = New SytaVan.NTSGridColumn
        Me.xx_blocco = New SytaVan.NTSGridColumn
        Me.pnOrdiniTop = New SytaVan.NTSPanel
        Me.cmdOrdFiltroCorr = New SytaVan.NTSButton
        Me.lbOrdPosiz = New SytaVan.NTSLabel
        Me.cmdOrdSucc = New SytaVan.NTSButton
        Me.cmdOrdPrec = New SytaVan.NTSButton
        Me.cmdOrdSelez = New SytaVan.NTSButton
        Me.lbOrdini = New SytaVan.NTSLabel
        Me.NtsTabPage3 = New SytaVan.NTSTabPage
        Me.pnDati3 = New SytaVan.NTSPanel
        Me.pnProposte = New SytaVan.NTSPanel
        Me.pnPropBottom = New SytaVan.NTSPanel
        Me.grProp = New SytaVan.NTSGrid
        Me.grvProp = New SytaVan.NTSGridView
        Me.xx_psel = New SytaVan.NTSGridColumn
        Me.ol_tipork = New SytaVan.NTSGridColumn
        Me.ol_progr = New SytaVan.NTSGridColumn
        Me.ol_conto = New SytaVan.NTSGridColumn
        Me.xx_propconto = New SytaVan.NTSGridColumn
        Me.ol_codart = New SytaVan.NTSGridColumn
        Me.ol_descr = New SytaVan.NTSGridColumn
        Me.ol_fase = New SytaVan.NTSGridColumn
        Me.xx_propfase = New SytaVan.NTSGridColumn
        Me.ol_datcons = New SytaVan.NTSGridColumn
        Me.ol_unmis = New SytaVan.NTSGridColumn
        Me.ol_colli = New SytaVan.NTSGridColumn
        Me.ol_ump = New SytaVan.NTSGridColumn
        Me.ol_quant = New SytaVan.NTSGridColumn
        Me.xx_propprznet = New SytaVan.NTSGridColumn
        Me.ol_stato = New SytaVan.NTSGridColumn
        Me.ol_valore = New SytaVan.NTSGridColumn
        Me.ol_prezzo = New SytaVan.NTSGridColumn
        Me.ol_scont1 = New SytaVan.NTSGridColumn
        Me.ol_scont2 = New SytaVan.NTSGridColumn
        Me.ol_scont3 = New SytaVan.NTSGridColumn
        Me.ol_magaz = New SytaVan.NTSGridColumn
        Me.xx_propmagaz = New SytaVan.NTSGridColumn
        Me.ol_magaz2 = New SytaVan.NTSGridColumn
        Me.ol_magimp = New SytaVan.NTSGridColumn
        Me.ol_olprogr = New SytaVan.NTSGridColumn
        Me.xx_propesist = New SytaVan.NTSGridColumn
        Me.xx_propdispnetta = New SytaVan.NTSGridColumn
        Me.pnPropTop = New SytaVan.NTSPanel
        Me.cmdPropFiltroCorr = New SytaVan.NTSButton
        Me.lbPropPosiz = New SytaVan.NTSLabel
        Me.cmdPropSucc = New SytaVan.NTSButton
        Me.cmdPropPrec = New SytaVan.NTSButton
        Me.cmdPropSelez = New SytaVan.NTSButton
        Me.lbProp = New SytaVan.NTSLabel
        Me.NtsTabPage4 = New SytaVan.NTSTabPage
        Me.pnDati4 = New SytaVan.NTSPanel
        Me.pnLavorazioni = New SytaVan.NTSPanel
        Me.pnLavBottom = New SytaVan.NTSPanel
        Me.grLav = New SytaVan.NTSGrid
        Me.grvLav = New SytaVan.NTSGridView
        Me.as_codcent = New SytaVan.NTSGridColumn
        Me.xx_codcent = New SytaVan.NTSGridColumn
        Me.at_codlavo = New SytaVan.NTSGridColumn
        Me.xx_codlavo = New SytaVan.NTSGridColumn
        Me.at_fase = New SytaVan.NTSGridColumn
        Me.at_tempattpr = New SytaVan.NTSGridColumn
        Me.at_tempesepr = New SytaVan.NTSGridColumn
        Me.at_tempattees = New SytaVan.NTSGridColumn
        Me.at_tempesees = New SytaVan.NTSGridColumn
        Me.at_anno = New SytaVan.NTSGridColumn
        Me.at_serie = New SytaVan.NTSGridColumn
        Me.at_numord = New SytaVan.NTSGridColumn
        Me.at_riga = New SytaVan.NTSGridColumn
        Me.at_datcons = New SytaVan.NTSGridColumn
        Me.xx_lavcodart = New SytaVan.NTSGridColumn
        Me.xx_lavdesart = New SytaVan.NTSGridColumn
        Me.xx_lavump = New SytaVan.NTSGridColumn
        Me.at_qtapr = New SytaVan.NTSGridColumn
        Me.at_qtaes = New SytaVan.NTSGridColumn
        Me.at_terzista = New SytaVan.NTSGridColumn
        Me.at_flevas = New SytaVan.NTSGridColumn
        Me.at_dtminima = New SytaVan.NTSGridColumn
        Me.pnLavTop = New SytaVan.NTSPanel
        Me.cmdLavFiltroCorr = New SytaVan.NTSButton
        Me.lbLavPosiz = New SytaVan.NTSLabel
        Me.cmdLavSucc = New SytaVan.NTSButton
        Me.cmdLavPrec = New SytaVan.NTSButton
        Me.cmdLavSelez = New SytaVan.NTSButton
        Me.lbLavor = New SytaVan.NTSLabel
        Me.NtsTabPage5 = New SytaVan.NTSTabPage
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
        Me.xx_fase = New SytaVan.NTSGridColumn
        Me.xx_desfase = New SytaVan.NTSGridColumn
        Me.xx_magaz = New SytaVan.NTSGridColumn
        Me.xx_desmaga = New SytaVan.NTSGridColumn
        Me.xx_esist = New SytaVan.NTSGridColumn
        Me.xx_ordin = New SytaVan.NTSGridColumn
        Me.xx_impeg = New SytaVan.NTSGridColumn
        Me.xx_prenot = New SytaVan.NTSGridColumn
        Me.xx_dispon = New SytaVan.NTSGridColumn
        Me.xx_disponnet = New SytaVan.NTSGridColumn
        Me.xx_scomin = New SytaVan.NTSGridColumn
        Me.xx_scomax = New SytaVan.NTSGridColumn
        Me.xx_lotto = New SytaVan.NTSGridColumn
        Me.ar_forn = New SytaVan.NTSGridColumn
        Me.xx_forn = New SytaVan.NTSGridColumn
        Me.ar_rrfence = New SytaVan.NTSGridColumn
        Me.xx_polriord = New SytaVan.NTSGridColumn
        Me.pnArticoliTop = New SytaVan.NTSPanel
        Me.cmdArtiFiltroCorr = New SytaVan.NTSButton
        Me.lbArtiVisualizza = New SytaVan.NTSLabel
        Me.cbTestEsist = New SytaVan.NTSComboBox
        Me.cmdArticoAggiorna = New SytaVan.NTSButton
        Me.pnArtiMagaz = New SytaVan.NTSPanel
        Me.edMagazSolo = New SytaVan.NTSTextBoxStr
        Me.opMagazSolo = New SytaVan.NTSRadioButton
        Me.opMagazTutti = New SytaVan.NTSRadioButton
        Me.opMagazIgnora = New SytaVan.NTSRadioButton
        Me.lbArtiSoloMagaz = New SytaVan.NTSLabel
        Me.lbArticoli = New SytaVan.NTSLabel
        Me.lbArtiPosiz = New SytaVan.NTSLabel
        Me.cmdArtiSucc = New SytaVan.NTSButton
        Me.cmdArtiPrec = New SytaVan.NTSButton
        Me.cmdArtiSelez = New SytaVan.NTSButton
        Me.NTSTabpageA = New SytaVan.NTSTabPage
        Me.pnDatiA = New SytaVan.NTSPanel
        Me.pnAgenda = New SytaVan.NTSPanel
        Me.NTSTabpageB = New SytaVan.NTSTabPage
        Me.pnDatiB = New SytaVan.NTSPanel
        Me.pnPosta = New SytaVan.NTSPanel
        Me.ceXxcmai = New SytaVan.NTSXXCMAI
        Me.NTSTabPageC = New SytaVan.NTSTabPage
        Me.pnDatiC = New SytaVan.NTSPanel
        Me.pnOfferte = New SytaVan.NTSPanel
        Me.pnOfferteBottom = New SytaVan.NTSPanel
        Me.grOff = New SytaVan.NTSGrid
        Me.grvOff = New SytaVan.NTSGridView
        Me.otd_anno = New SytaVan.NTSGridColumn
        Me.otd_serie = New SytaVan.NTSGridColumn
        Me.otd_numord = New SytaVan.NTSGridColumn
        Me.otd_vers = New SytaVan.NTSGridColumn
        Me.omo_riga = New SytaVan.NTSGridColumn
        Me.otd_codlead = New SytaVan.NTSGridColumn
        Me.oxx_conto = New SytaVan.NTSGridColumn
        Me.omo_codart = New SytaVan.NTSGridColumn
        Me.omo_descr = New SytaVan.NTSGridColumn
        Me.omo_fase = New SytaVan.NTSGridColumn
        Me.oxx_ordfase = New SytaVan.NTSGridColumn
        Me.omo_datcons = New SytaVan.NTSGridColumn
        Me.omo_consggconf = New SytaVan.NTSGridColumn
        Me.omo_unmis = New SytaVan.NTSGridColumn
        Me.omo_colli = New SytaVan.NTSGridColumn
        Me.omo_ump = New SytaVan.NTSGridColumn
        Me.omo_quant = New SytaVan.NTSGridColumn
        Me.oxx_ordprznet = New SytaVan.NTSGridColumn
        Me.omo_confermato = New SytaVan.NTSGridColumn
        Me.omo_flevas = New SytaVan.NTSGridColumn
        Me.omo_abband = New SytaVan.NTSGridColumn
        Me.otd_chiuso = New SytaVan.NTSGridColumn
        Me.otd_annull = New SytaVan.NTSGridColumn
        Me.otd_tipobf = New SytaVan.NTSGridColumn
        Me.oxx_tipobf = New SytaVan.NTSGridColumn
        Me.otd_datord = New SytaVan.NTSGridColumn
        Me.omo_valore = New SytaVan.NTSGridColumn
        Me.omo_datconf = New SytaVan.NTSGridColumn
        Me.omo_prezzo = New SytaVan.NTSGridColumn
        Me.omo_scont1 = New SytaVan.NTSGridColumn
        Me.omo_scont2 = New SytaVan.NTSGridColumn
        Me.omo_scont3 = New SytaVan.NTSGridColumn
        Me.otd_opnomeinc = New SytaVan.NTSGridColumn
        Me.otd_note = New SytaVan.NTSGridColumn
        Me.oxx_agente = New SytaVan.NTSGridColumn
        Me.pnOfferteTop = New SytaVan.NTSPanel
        Me.cmdOffFiltroCorr = New SytaVan.NTSButton
        Me.lbOfferte = New SytaVan.NTSLabel
        Me.lbOffPosiz = New SytaVan.NTSLabel
        Me.cmdOffSucc = New SytaVan.NTSButton
        Me.cmdOffPrec = New SytaVan.NTSButton
        Me.cmdOffSelez = New SytaVan.NTSButton
        Me.NtsTabPage9 = New SytaVan.NTSTabPage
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
        Me.so_scont3 = New SytaVan.NTSGridColumn
        Me.so_daquant = New SytaVan.NTSGridColumn
        Me.so_aquant = New SytaVan.NTSGridColumn
        Me.so_datagg = New SytaVan.NTSGridColumn
        Me.so_datscad = New SytaVan.NTSGridColumn
        Me.so_codtpro = New SytaVan.NTSGridColumn
        Me.xx_scontpro = New SytaVan.NTSGridColumn
        Me.so_scont4 = New SytaVan.NTSGridColumn
        Me.so_scont5 = New SytaVan.NTSGridColumn
        Me.so_scont6 = New SytaVan.NTSGridColumn
        Me.so_coddest = New SytaVan.NTSGridColumn
        Me.xx_sconcoddest = New SytaVan.NTSGridColumn
        Me.pnScoTop = New SytaVan.NTSPanel
        Me.cmdScoFiltroCorr = New SytaVan.NTSButton
        Me.lbSconti = New SytaVan.NTSLabel
        Me.lbScoPosiz = New SytaVan.NTSLabel
        Me.cmdScoSucc = New SytaVan.NTSButton
        Me.cmdScoPrec = New SytaVan.NTSButton
        Me.cmdScoSelez = New SytaVan.NTSButton
        Me.pnMainTop = New SytaVan.NTSPanel
        Me.pnMainBottom = New SytaVan.NTSPanel
        Me.tsKonsBottom = New SytaVan.NTSTabControl
        Me.NtsTabPage6 = New SytaVan.NTSTabPage
        Me.pnDati6 = New SytaVan.NTSPanel
        Me.pnMagaz = New SytaVan.NTSPanel
        Me.pnMagazBottom = New SytaVan.NTSPanel
        Me.grMag = New SytaVan.NTSGrid
        Me.grvMag = New SytaVan.NTSGridView
        Me.xx_sel = New SytaVan.NTSGridColumn
        Me.tm_tipork = New SytaVan.NTSGridColumn
        Me.tm_anno = New SytaVan.NTSGridColumn
        Me.tm_serie = New SytaVan.NTSGridColumn
        Me.tm_numdoc = New SytaVan.NTSGridColumn
        Me.mm_riga = New SytaVan.NTSGridColumn
        Me.tm_conto = New SytaVan.NTSGridColumn
        Me.xx_magconto = New SytaVan.NTSGridColumn
        Me.mm_codart = New SytaVan.NTSGridColumn
        Me.mm_descr = New SytaVan.NTSGridColumn
        Me.mm_fase = New SytaVan.NTSGridColumn
        Me.xx_magfase = New SytaVan.NTSGridColumn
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
        Me.mm_scont3 = New SytaVan.NTSGridColumn
        Me.mm_magaz = New SytaVan.NTSGridColumn
        Me.xx_magmagaz = New SytaVan.NTSGridColumn
        Me.mm_magaz2 = New SytaVan.NTSGridColumn
        Me.mm_causale = New SytaVan.NTSGridColumn
        Me.xx_magcausale = New SytaVan.NTSGridColumn
        Me.mm_causale2 = New SytaVan.NTSGridColumn
        Me.tm_vistato = New SytaVan.NTSGridColumn
        Me.mm_nprflevas = New SytaVan.NTSGridColumn
        Me.tm_flfatt = New SytaVan.NTSGridColumn
        Me.tm_scorpo = New SytaVan.NTSGridColumn
        Me.tm_valuta = New SytaVan.NTSGridColumn
        Me.pnMagazTop = New SytaVan.NTSPanel
        Me.cmdMagFiltroCorr = New SytaVan.NTSButton
        Me.lbMagPosiz = New SytaVan.NTSLabel
        Me.cmdMagSucc = New SytaVan.NTSButton
        Me.cmdMagPrec = New SytaVan.NTSButton
        Me.cmdMagSelez = New SytaVan.NTSButton
        Me.lbMagaz = New SytaVan.NTSLabel
        Me.NtsTabPage7 = New SytaVan.NTSTabPage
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
        Me.ckRbEmesseNoScad = New SytaVan.NTSCheckBox
        Me.cmdScadFiltroCorr = New SytaVan.NTSButton
        Me.lbScadenze = New SytaVan.NTSLabel
        Me.lbScadPosiz = New SytaVan.NTSLabel
        Me.cmdScadSucc = New SytaVan.NTSButton
        Me.cmdScadPrec = New SytaVan.NTSButton
        Me.cmdScadSelez = New SytaVan.NTSButton
        Me.NtsTabPage8 = New SytaVan.NTSTabPage
        Me.pnDati8 = New SytaVan.NTSPanel
        Me.pnListini = New SytaVan.NTSPanel
        Me.pnListBottom = New SytaVan.NTSPanel
        Me.grList = New SytaVan.NTSGrid
        Me.grvList = New SytaVan.NTSGridView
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
        Me.lc_coddest = New SytaVan.NTSGridColumn
        Me.xx_coddest = New SytaVan.NTSGridColumn
        Me.pnListTop = New SytaVan.NTSPanel
        Me.cmdListFiltroCorr = New SytaVan.NTSButton
        Me.lbListini = New SytaVan.NTSLabel
        Me.lbListPosiz = New SytaVan.NTSLabel
        Me.cmdListSucc = New SytaVan.NTSButton
        Me.cmdListPrec = New SytaVan.NTSButton
        Me.cmdListSelez = New SytaVan.NTSButton
        Me.NtsTabPage10 = New SytaVan.NTSTabPage
        Me.pnDati10 = New SytaVan.NTSPanel
        Me.pnCruscotti = New SytaVan.NTSPanel
        Me.pnCruscottiSxDw = New SytaVan.NTSPanel
        Me.ceCrusSxDw = New SytaVan.NTSXXCRUS
        Me.lbCrusSxDw = New SytaVan.NTSLabel
        Me.pnCruscottiDxDw = New SytaVan.NTSPanel
        Me.ceCrusDxDw = New SytaVan.NTSXXCRUS
        Me.lbCrusDxDw = New SytaVan.NTSLabel
        Me.pnCruscottiSxUp = New SytaVan.NTSPanel
        Me.ceCrusSxUp = New SytaVan.NTSXXCRUS
        Me.lbCrusSxUp = New SytaVan.NTSLabel
        Me.pnCruscottiDxUp = New SytaVan.NTSPanel
        Me.ceCrusDxUp = New SytaVan.NTSXXCRUS
        Me.lbCrusDxUp = New SytaVan.NTSLabel
        Me.NtsTabPage11 = New SytaVan.NTSTabPage
        Me.pnDati11 = New SytaVan.NTSPanel
        Me.pnGrafici = New SytaVan.NTSPanel
        Me.pnGraficiBottomSx = New SytaVan.NTSPanel
        Me.ceGraphBottomSx = New SytaVan.NTSXXCHAR
        Me.lbGrafBottomSx = New SytaVan.NTSLabel
        Me.pnGraficiBottomDx = New SytaVan.NTSPanel
        Me.ceGraphBottomDx = New SytaVan.NTSXXCHAR
        Me.lbGrafBottomDx = New SytaVan.NTSLabel
        Me.pnGraficiTopSx = New SytaVan.NTSPanel
        Me.ceGraphTopSx = New SytaVan.NTSXXCHAR
        Me.lbGrafTopSx = New SytaVan.NTSLabel
        Me.pnGraficiTopDx = New SytaVan.NTSPanel
        Me.ceGraphTopDx = New SytaVan.NTSXXCHAR
        Me.lbGrafTopDx = New SytaVan.NTSLabel
        Me.splitterMain = New SytaVan.NTSSplitter
        Me.tmTimer = New System.Windows.Forms.Timer(Me.components)
        CType(Me.dttSmartArt, System.ComponentModel.ISupportInitialize).BeginInit()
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
        CType(Me.pnDati3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnDati3.SuspendLayout()
        CType(Me.pnProposte, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnProposte.SuspendLayout()
        CType(Me.pnPropBottom, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnPropBottom.SuspendLayout()
        CType(Me.grProp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grvProp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnPropTop, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnPropTop.SuspendLayout()
        Me.NtsTabPage4.SuspendLayout()
        CType(Me.pnDati4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnDati4.SuspendLayout()
        CType(Me.pnLavorazioni, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnLavorazioni.SuspendLayout()
        CType(Me.pnLavBottom, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnLavBottom.SuspendLayout()
        CType(Me.grLav, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grvLav, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnLavTop, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnLavTop.SuspendLayout()
        Me.NtsTabPage5.SuspendLayout()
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
        Me.NTSTabpageA.SuspendLayout()
        CType(Me.pnDatiA, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnDatiA.SuspendLayout()
        CType(Me.pnAgenda, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnAgenda.SuspendLayout()
        Me.NTSTabpageB.SuspendLayout()
        CType(Me.pnDatiB, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnDatiB.SuspendLayout()
        CType(Me.pnPosta, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnPosta.SuspendLayout()
        Me.NTSTabPageC.SuspendLayout()
        CType(Me.pnDatiC, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnDatiC.SuspendLayout()
        CType(Me.pnOfferte, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnOfferte.SuspendLayout()
        CType(Me.pnOfferteBottom, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnOfferteBottom.SuspendLayout()
        CType(Me.grOff, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grvOff, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnOfferteTop, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnOfferteTop.SuspendLayout()
        Me.NtsTabPage9.SuspendLayout()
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
        CType(Me.pnMainTop, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnMainTop.SuspendLayout()
        CType(Me.pnMainBottom, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnMainBottom.SuspendLayout()
        CType(Me.tsKonsBottom, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tsKonsBottom.SuspendLayout()
        Me.NtsTabPage6.SuspendLayout()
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
        Me.NtsTabPage7.SuspendLayout()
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
        Me.NtsTabPage8.SuspendLayout()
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
        Me.NtsTabPage10.SuspendLayout()
        CType(Me.pnDati10, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnDati10.SuspendLayout()
        CType(Me.pnCruscotti, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnCruscotti.SuspendLayout()
        CType(Me.pnCruscottiSxDw, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnCruscottiSxDw.SuspendLayout()
        CType(Me.pnCruscottiDxDw, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnCruscottiDxDw.SuspendLayout()
        CType(Me.pnCruscottiSxUp, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnCruscottiSxUp.SuspendLayout()
        CType(Me.pnCruscottiDxUp, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnCruscottiDxUp.SuspendLayout()
        Me.NtsTabPage11.SuspendLayout()
        CType(Me.pnDati11, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnDati11.SuspendLayout()
        CType(Me.pnGrafici, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnGrafici.SuspendLayout()
        CType(Me.pnGraficiBottomSx, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnGraficiBottomSx.SuspendLayout()
        CType(Me.pnGraficiBottomDx, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnGraficiBottomDx.SuspendLayout()
        CType(Me.pnGraficiTopSx, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnGraficiTopSx.SuspendLayout()
        CType(Me.pnGraficiTopDx, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnGraficiTopDx.SuspendLayout()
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
        Me.NtsBarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.tlbGuida, Me.tlbEsci, Me.tlbConto, Me.tlbContoApriAnagra, Me.tlbContoDcst, Me.tlbArticoli, Me.tlbArtiApriArtico, Me.tlbOrdini, Me.tlbOrdApriDoc, Me.tlbOrdProdFattibili, Me.tlbOrdProdVisImpegni, Me.tlbContoOrdDaEva, Me.tlbOrdProdVisFlusso, Me.tlbOrdProdDettEvasione, Me.tlbContoOrdRecent, Me.tlbArtiVisOrdDaEva, Me.tlbArtiVisImpDaEva, Me.tlbMagaz, Me.tlbMagApriDoc, Me.tlbMagVisFlusso, Me.tlbContoNoteDaEva, Me.tlbArtiNoteDaEva, Me.tlbContoVendAcqRecent, Me.tlbArtAcqRecent, Me.tlbArtVendRecent, Me.tlbProposte, Me.tlbPropApriProp, Me.tlbContoProposte, Me.tlbArtProposte, Me.tlbContoScadenze, Me.tlbScadenze, Me.tlbScadApri, Me.tlbScadApriCG, Me.tlbScadApriCGpag, Me.tlbScadVisFlusso, Me.tlbOrdProdVisLavor, Me.tlbLavoraz, Me.tlbLavApriDoc, Me.tlbLavImpegni, Me.tlbArtListini, Me.tlbContoListini, Me.tlbArtSconti, Me.tlbContoSconti, Me.tlbContoNuovaAnagra, Me.tlbArtiNuovoArtico, Me.tlbOrdNuovoDoc, Me.tlbMagNuovoDoc, Me.tlbPropNuovoProp, Me.tlbMagNuovaFattDiff, Me.tlbScadApriNuovaCG, Me.tlbCruscotti, Me.tlbImpostazioneCruscotto, Me.tlbStampaCruscotto, Me.tlbAggiornaCruscotti, Me.tlbResettaCruscotto, Me.tlbStrumenti, Me.tlbNoModal, Me.tlbOfferte, Me.tlbOffApriDoc, Me.tlbOffNuovoDoc, Me.tlbOffProdVisFlusso, Me.tlbRicaricaGriglia, Me.tlbArtAbilitadragDrop, Me.tlbMagAbilitaModificheDoc, Me.tlbOrdAbilitadragDrop, Me.tlbOffGeneraIC, Me.tlbContoOffRecent, Me.tlbOffLocalizza, Me.tlbOrdLocalizza, Me.tlbContoLocalizza, Me.tlbContoGlobale, Me.tlbContoVisOrganig, Me.tlbContoVisDestdiv, Me.tlbSkype, Me.tlbOrdEvadi, Me.tlbMagEvadi, Me.tlbPropEvadiProp, Me.tlbMagFattura, Me.tlbContoVisContratti, Me.tlbOrdStessoOrdine, Me.tlbMagStessoDoc})
        Me.NtsBarManager1.MaxItemId = 98
        '
        'tlbMain
        '
        Me.tlbMain.BarName = "tlbMain"
        Me.tlbMain.DockCol = 0
        Me.tlbMain.DockRow = 0
        Me.tlbMain.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.tlbMain.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.None, False, Me.tlbConto, True), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.None, False, Me.tlbArticoli, False), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.None, False, Me.tlbOfferte, False), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.None, False, Me.tlbOrdini, False), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.None, False, Me.tlbLavoraz, False), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.None, False, Me.tlbMagaz, False), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.None, False, Me.tlbProposte, False), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.None, False, Me.tlbScadenze, False), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.None, False, Me.tlbCruscotti, False), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbRicaricaGriglia, True), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbStrumenti), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbGuida), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbEsci)})
        Me.tlbMain.OptionsBar.AllowQuickCustomization = False
        Me.tlbMain.OptionsBar.DisableClose = True
        Me.tlbMain.OptionsBar.DrawDragBorder = False
        Me.tlbMain.OptionsBar.UseWholeRow = True
        Me.tlbMain.Text = "tlbMain"
        '
        'tlbConto
        '
        Me.tlbConto.Caption = "Cli/forn"
        Me.tlbConto.GlyphPath = ""
        Me.tlbConto.Id = 15
        Me.tlbConto.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.tlbContoApriAnagra), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbContoNuovaAnagra), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbContoDcst), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbContoGlobale, True), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbContoVisOrganig, True), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbContoVisDestdiv), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbContoOrdDaEva, True), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbContoNoteDaEva), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbContoOrdRecent, True), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbContoVendAcqRecent), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbContoOffRecent), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbContoProposte, True), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbContoScadenze), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbContoListini, True), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbContoSconti), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbContoVisContratti), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbContoLocalizza, True), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbSkype)})
        Me.tlbConto.Name = "tlbConto"
        Me.tlbConto.Visible = False
        '
        'tlbContoApriAnagra
        '
        Me.tlbContoApriAnagra.Caption = "Apri anagrafica"
        Me.tlbContoApriAnagra.GlyphPath = ""
        Me.tlbContoApriAnagra.Id = 16
        Me.tlbContoApriAnagra.Name = "tlbContoApriAnagra"
        Me.tlbContoApriAnagra.Visible = True
        '
        'tlbContoNuovaAnagra
        '
        Me.tlbContoNuovaAnagra.Caption = "Nuova anagrafica"
        Me.tlbContoNuovaAnagra.GlyphPath = ""
        Me.tlbContoNuovaAnagra.Id = 56
        Me.tlbContoNuovaAnagra.Name = "tlbContoNuovaAnagra"
        Me.tlbContoNuovaAnagra.NTSIsCheckBox = False
        Me.tlbContoNuovaAnagra.Visible = True
        '
        'tlbContoDcst
        '
        Me.tlbContoDcst.Caption = "Sintesi e statistiche"
        Me.tlbContoDcst.GlyphPath = ""
        Me.tlbContoDcst.Id = 17
        Me.tlbContoDcst.Name = "tlbContoDcst"
        Me.tlbContoDcst.NTSIsCheckBox = False
        Me.tlbContoDcst.Visible = True
        '
        'tlbContoGlobale
        '
        Me.tlbContoGlobale.Caption = "Situazione globale"
        Me.tlbContoGlobale.GlyphPath = ""
        Me.tlbContoGlobale.Id = 86
        Me.tlbContoGlobale.Name = "tlbContoGlobale"
        Me.tlbContoGlobale.NTSIsCheckBox = False
        Me.tlbContoGlobale.Visible = True
        '
        'tlbContoVisOrganig
        '
        Me.tlbContoVisOrganig.Caption = "Visual. organizzazione"
        Me.tlbContoVisOrganig.GlyphPath = ""
        Me.tlbContoVisOrganig.Id = 87
        Me.tlbContoVisOrganig.Name = "tlbContoVisOrganig"
        Me.tlbContoVisOrganig.NTSIsCheckBox = False
        Me.tlbContoVisOrganig.Visible = True
        '
        'tlbContoVisDestdiv
        '
        Me.tlbContoVisDestdiv.Caption = "Visual. destinazioni"
        Me.tlbContoVisDestdiv.GlyphPath = ""
        Me.tlbContoVisDestdiv.Id = 88
        Me.tlbContoVisDestdiv.Name = "tlbContoVisDestdiv"
        Me.tlbContoVisDestdiv.NTSIsCheckBox = False
        Me.tlbContoVisDestdiv.Visible = True
        '
        'tlbContoOrdDaEva
        '
        Me.tlbContoOrdDaEva.Caption = "Ordini/impegni da evadere"
        Me.tlbContoOrdDaEva.GlyphPath = ""
        Me.tlbContoOrdDaEva.Id = 24
        Me.tlbContoOrdDaEva.Name = "tlbContoOrdDaEva"
        Me.tlbContoOrdDaEva.NTSIsCheckBox = False
        Me.tlbContoOrdDaEva.Visible = True
        '
        'tlbContoNoteDaEva
        '
        Me.tlbContoNoteDaEva.Caption = "Note di prelievo da evadere"
        Me.tlbContoNoteDaEva.GlyphPath = ""
        Me.tlbContoNoteDaEva.Id = 33
        Me.tlbContoNoteDaEva.Name = "tlbContoNoteDaEva"
        Me.tlbContoNoteDaEva.NTSIsCheckBox = False
        Me.tlbContoNoteDaEva.Visible = True
        '
        'tlbContoOrdRecent
        '
        Me.tlbContoOrdRecent.Caption = "Ordini/impegni recenti"
        Me.tlbContoOrdRecent.GlyphPath = ""
        Me.tlbContoOrdRecent.Id = 27
        Me.tlbContoOrdRecent.Name = "tlbContoOrdRecent"
        Me.tlbContoOrdRecent.NTSIsCheckBox = False
        Me.tlbContoOrdRecent.Visible = True
        '
        'tlbContoVendAcqRecent
        '
        Me.tlbContoVendAcqRecent.Caption = "Vendite/acquisti recenti"
        Me.tlbContoVendAcqRecent.GlyphPath = ""
        Me.tlbContoVendAcqRecent.Id = 35
        Me.tlbContoVendAcqRecent.Name = "tlbContoVendAcqRecent"
        Me.tlbContoVendAcqRecent.NTSIsCheckBox = False
        Me.tlbContoVendAcqRecent.Visible = True
        '
        'tlbContoOffRecent
        '
        Me.tlbContoOffRecent.Caption = "Offerte recenti"
        Me.tlbContoOffRecent.GlyphPath = ""
        Me.tlbContoOffRecent.Id = 82
        Me.tlbContoOffRecent.Name = "tlbContoOffRecent"
        Me.tlbContoOffRecent.NTSIsCheckBox = False
        Me.tlbContoOffRecent.Visible = True
        '
        'tlbContoProposte
        '
        Me.tlbContoProposte.Caption = "Proposte d'ordine"
        Me.tlbContoProposte.GlyphPath = ""
        Me.tlbContoProposte.Id = 40
        Me.tlbContoProposte.Name = "tlbContoProposte"
        Me.tlbContoProposte.NTSIsCheckBox = False
        Me.tlbContoProposte.Visible = True
        '
        'tlbContoScadenze
        '
        Me.tlbContoScadenze.Caption = "Scadenze aperte"
        Me.tlbContoScadenze.GlyphPath = ""
        Me.tlbContoScadenze.Id = 42
        Me.tlbContoScadenze.Name = "tlbContoScadenze"
        Me.tlbContoScadenze.NTSIsCheckBox = False
        Me.tlbContoScadenze.Visible = True
        '
        'tlbContoListini
        '
        Me.tlbContoListini.Caption = "Listini specifici in vigore"
        Me.tlbContoListini.GlyphPath = ""
        Me.tlbContoListini.Id = 53
        Me.tlbContoListini.Name = "tlbContoListini"
        Me.tlbContoListini.NTSIsCheckBox = False
        Me.tlbContoListini.Visible = True
        '
        'tlbContoSconti
        '
        Me.tlbContoSconti.Caption = "Sconti specifici in vigore"
        Me.tlbContoSconti.GlyphPath = ""
        Me.tlbContoSconti.Id = 55
        Me.tlbContoSconti.Name = "tlbContoSconti"
        Me.tlbContoSconti.NTSIsCheckBox = False
        Me.tlbContoSconti.Visible = True
        '
        'tlbContoVisContratti
        '
        Me.tlbContoVisContratti.Caption = "Visualizza contratti"
        Me.tlbContoVisContratti.GlyphPath = ""
        Me.tlbContoVisContratti.Id = 94
        Me.tlbContoVisContratti.Name = "tlbContoVisContratti"
        Me.tlbContoVisContratti.Visible = True
        '
        'tlbContoLocalizza
        '
        Me.tlbContoLocalizza.Caption = "Localizza con Google"
        Me.tlbContoLocalizza.GlyphPath = ""
        Me.tlbContoLocalizza.Id = 85
        Me.tlbContoLocalizza.Name = "tlbContoLocalizza"
        Me.tlbContoLocalizza.NTSIsCheckBox = False
        Me.tlbContoLocalizza.Visible = True
        '
        'tlbSkype
        '
        Me.tlbSkype.Caption = "Chiama con Skype"
        Me.tlbSkype.GlyphPath = ""
        Me.tlbSkype.Id = 89
        Me.tlbSkype.Name = "tlbSkype"
        Me.tlbSkype.Visible = True
        '
        'tlbArticoli
        '
        Me.tlbArticoli.Caption = "Articoli"
        Me.tlbArticoli.GlyphPath = ""
        Me.tlbArticoli.Id = 18
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
        InitializeComponentPart6()
        InitializeComponentPart7()
        InitializeComponentPart8()
        InitializeComponentPart9()
        InitializeComponentPart10()
        InitializeComponentPart11()
        InitializeComponentPart12()
        InitializeComponentPart13()
    End Sub

#End Region

End Class
