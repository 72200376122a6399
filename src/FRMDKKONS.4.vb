' Declares the controls that this part of a form class derived from FRM__CHIL exposes: toolbar
' buttons, menu items and a sub-item, grid columns, and a tab page with panels, labels and four
' NTSXXCHAR controls whose names pair them as top and bottom, left and right. Every field is
' Public WithEvents, so a method of the class with a Handles clause naming one is bound to that
' object's events, and assigning a new object to the field moves that binding to it. No object is
' created or assigned here, so each field stays Nothing until it is set, and using its members
' before then fails.
Partial Public Class FRMDKKONS
    Inherits SytaVan.FRM__CHIL
    Public WithEvents cmdOffSelez As SytaVan.NTSButton
    Public WithEvents tlbOfferte As SytaVan.NTSBarSubItem
    Public WithEvents tlbOffApriDoc As SytaVan.NTSBarMenuItem
    Public WithEvents tlbOffNuovoDoc As SytaVan.NTSBarMenuItem
    Public WithEvents tlbOffProdVisFlusso As SytaVan.NTSBarMenuItem
    Public WithEvents otd_chiuso As SytaVan.NTSGridColumn
    Public WithEvents otd_annull As SytaVan.NTSGridColumn
    Public WithEvents oxx_descage As SytaVan.NTSGridColumn
    Public WithEvents oxx_agente As SytaVan.NTSGridColumn
    Public WithEvents tlbRicaricaGriglia As SytaVan.NTSBarButtonItem

    Public WithEvents ar_forn As SytaVan.NTSGridColumn
    Public WithEvents xx_forn As SytaVan.NTSGridColumn
    Public WithEvents ar_rrfence As SytaVan.NTSGridColumn
    Public WithEvents xx_polriord As SytaVan.NTSGridColumn
    Public WithEvents xx_osel As SytaVan.NTSGridColumn
    Public WithEvents GridColumn120 As SytaVan.NTSGridColumn
    Public WithEvents GridColumn121 As SytaVan.NTSGridColumn
    Public WithEvents GridColumn122 As SytaVan.NTSGridColumn
    Public WithEvents GridColumn123 As SytaVan.NTSGridColumn
    Public WithEvents xx_asel As SytaVan.NTSGridColumn
    Public WithEvents xx_aqtaord As SytaVan.NTSGridColumn
    Public WithEvents xx_aforn As SytaVan.NTSGridColumn
    Public WithEvents xx_adesforn As SytaVan.NTSGridColumn
    Public WithEvents tlbArtAbilitadragDrop As SytaVan.NTSBarMenuItem
    Public WithEvents xx_adatcons As SytaVan.NTSGridColumn
    Public WithEvents tlbMagAbilitaModificheDoc As SytaVan.NTSBarMenuItem
    Public WithEvents tlbOrdAbilitadragDrop As SytaVan.NTSBarMenuItem
    Public WithEvents tlbOffGeneraIC As SytaVan.NTSBarMenuItem
    Public WithEvents tlbContoOffRecent As SytaVan.NTSBarMenuItem
    Public WithEvents tlbContoLocalizza As SytaVan.NTSBarMenuItem
    Public WithEvents tlbOffLocalizza As SytaVan.NTSBarMenuItem
    Public WithEvents tlbOrdLocalizza As SytaVan.NTSBarMenuItem
    Public WithEvents tlbContoGlobale As SytaVan.NTSBarMenuItem
    Public WithEvents NtsTabPage11 As SytaVan.NTSTabPage
    Public WithEvents pnDati11 As SytaVan.NTSPanel
    Public WithEvents pnGrafici As SytaVan.NTSPanel
    Public WithEvents pnGraficiBottomSx As SytaVan.NTSPanel
    Public WithEvents lbGrafBottomSx As SytaVan.NTSLabel
    Public WithEvents pnGraficiBottomDx As SytaVan.NTSPanel
    Public WithEvents lbGrafBottomDx As SytaVan.NTSLabel
    Public WithEvents pnGraficiTopSx As SytaVan.NTSPanel
    Public WithEvents lbGrafTopSx As SytaVan.NTSLabel
    Public WithEvents pnGraficiTopDx As SytaVan.NTSPanel
    Public WithEvents lbGrafTopDx As SytaVan.NTSLabel
    Public WithEvents ceGraphTopSx As SytaVan.NTSXXCHAR
    Public WithEvents ceGraphBottomSx As SytaVan.NTSXXCHAR
    Public WithEvents ceGraphBottomDx As SytaVan.NTSXXCHAR
    Public WithEvents ceGraphTopDx As SytaVan.NTSXXCHAR
    Public WithEvents tm_vistato As SytaVan.NTSGridColumn
    Public WithEvents tlbContoVisOrganig As SytaVan.NTSBarMenuItem
    Public WithEvents tlbContoVisDestdiv As SytaVan.NTSBarMenuItem
    Public WithEvents xx_descr2 As SytaVan.NTSGridColumn
    Public WithEvents xx_blocco As SytaVan.NTSGridColumn
    Public WithEvents tlbSkype As SytaVan.NTSBarButtonItem
    Public WithEvents tlbOrdEvadi As SytaVan.NTSBarButtonItem
    Public WithEvents tlbMagEvadi As SytaVan.NTSBarButtonItem
End Class
