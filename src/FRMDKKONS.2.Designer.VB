Imports SytaVan.CLN__STD
Partial Class FRMDKKONS
    Inherits FRM__CHIL
#Region " Codice generato da Progettazione Windows Form "

    Public WithEvents grMag As SytaVan.NTSGrid
    Public WithEvents grvMag As SytaVan.NTSGridView
    Public WithEvents tm_tipork As SytaVan.NTSGridColumn
    Public WithEvents tm_anno As SytaVan.NTSGridColumn
    Public WithEvents tm_serie As SytaVan.NTSGridColumn
    Public WithEvents tm_numdoc As SytaVan.NTSGridColumn
    Public WithEvents mm_riga As SytaVan.NTSGridColumn
    Public WithEvents tm_conto As SytaVan.NTSGridColumn
    Public WithEvents xx_magconto As SytaVan.NTSGridColumn
    Public WithEvents mm_codart As SytaVan.NTSGridColumn
    Public WithEvents mm_descr As SytaVan.NTSGridColumn
    Public WithEvents mm_fase As SytaVan.NTSGridColumn
    Public WithEvents xx_magfase As SytaVan.NTSGridColumn
    Public WithEvents mm_unmis As SytaVan.NTSGridColumn
    Public WithEvents mm_colli As SytaVan.NTSGridColumn
    Public WithEvents mm_ump As SytaVan.NTSGridColumn
    Public WithEvents mm_quant As SytaVan.NTSGridColumn
    Public WithEvents xx_magprznet As SytaVan.NTSGridColumn
    Public WithEvents tm_tipobf As SytaVan.NTSGridColumn
    Public WithEvents xx_magtipobf As SytaVan.NTSGridColumn
    Public WithEvents tm_datdoc As SytaVan.NTSGridColumn
    Public WithEvents mm_valore As SytaVan.NTSGridColumn
    Public WithEvents mm_prezzo As SytaVan.NTSGridColumn
    Public WithEvents mm_scont1 As SytaVan.NTSGridColumn
    Public WithEvents mm_scont2 As SytaVan.NTSGridColumn
    Public WithEvents mm_scont3 As SytaVan.NTSGridColumn
    Public WithEvents mm_magaz As SytaVan.NTSGridColumn
    Public WithEvents xx_magmagaz As SytaVan.NTSGridColumn
    Public WithEvents mm_magaz2 As SytaVan.NTSGridColumn
    Public WithEvents pnMagazTop As SytaVan.NTSPanel
    Public WithEvents cmdMagFiltroCorr As SytaVan.NTSButton
    Public WithEvents lbMagaz As SytaVan.NTSLabel
    Public WithEvents lbMagPosiz As SytaVan.NTSLabel
    Public WithEvents cmdMagSucc As SytaVan.NTSButton
    Public WithEvents cmdMagPrec As SytaVan.NTSButton
    Public WithEvents cmdMagSelez As SytaVan.NTSButton
    Public WithEvents tlbMagaz As SytaVan.NTSBarSubItem
    Public WithEvents mm_causale As SytaVan.NTSGridColumn
    Public WithEvents xx_magcausale As SytaVan.NTSGridColumn
    Public WithEvents mm_causale2 As SytaVan.NTSGridColumn
    Public WithEvents tlbMagApriDoc As SytaVan.NTSBarMenuItem
    Public WithEvents tlbMagVisFlusso As SytaVan.NTSBarMenuItem
    Public WithEvents tlbContoNoteDaEva As SytaVan.NTSBarMenuItem
    Public WithEvents tlbArtiNoteDaEva As SytaVan.NTSBarMenuItem
    Public WithEvents tlbContoVendAcqRecent As SytaVan.NTSBarMenuItem
    Public WithEvents tlbArtAcqRecent As SytaVan.NTSBarMenuItem
    Public WithEvents tlbOrdProdVisFlusso As SytaVan.NTSBarMenuItem
    Public WithEvents tlbOrdProdDettEvasione As SytaVan.NTSBarMenuItem
    Public WithEvents tlbContoOrdRecent As SytaVan.NTSBarMenuItem
    Public WithEvents tlbArtiVisOrdDaEva As SytaVan.NTSBarMenuItem
    Public WithEvents tlbArtiVisImpDaEva As SytaVan.NTSBarMenuItem
    Public WithEvents cmdArtiFiltroCorr As SytaVan.NTSButton
    Public WithEvents cmdContoFiltroCorr As SytaVan.NTSButton
    Public WithEvents cmdOrdFiltroCorr As SytaVan.NTSButton
    Public WithEvents pnMagaz As SytaVan.NTSPanel
    Public WithEvents pnMagazBottom As SytaVan.NTSPanel
#End Region
End Class
