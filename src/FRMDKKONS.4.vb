Partial Public Class FRMDKKONS
    Inherits SytaVan.FRM__CHIL
    ''' <summary>
    ''' WithEvents wires any Handles clauses to whatever object the field currently holds. Assigning
    ''' a new control moves those handlers to it, and assigning Nothing detaches them. Swapping the
    ''' instance shown on the form without reassigning the field leaves its events unhandled.
    ''' </summary>
    Public WithEvents cmdOffSelez As SytaVan.SOLNONEXButton
    Public WithEvents tlbOfferte As SytaVan.SOLNONEXBarSubItem
    Public WithEvents tlbOffApriDoc As SytaVan.SOLNONEXBarMenuItem
    Public WithEvents tlbOffNuovoDoc As SytaVan.SOLNONEXBarMenuItem
    Public WithEvents tlbOffProdVisFlusso As SytaVan.SOLNONEXBarMenuItem
    Public WithEvents otd_chiuso As SytaVan.SOLNONEXGridColumn
    Public WithEvents otd_annull As SytaVan.SOLNONEXGridColumn
    Public WithEvents oxx_descage As SytaVan.SOLNONEXGridColumn
    Public WithEvents oxx_agente As SytaVan.SOLNONEXGridColumn
    ''' <summary>
    ''' These fields are Public, so code outside this form can reach them. Renaming or retyping one
    ''' can break callers, not just this class.
    ''' </summary>
    Public WithEvents tlbRicaricaGriglia As SytaVan.SOLNONEXBarButtonItem

    Public WithEvents ar_forn As SytaVan.SOLNONEXGridColumn
    Public WithEvents xx_forn As SytaVan.SOLNONEXGridColumn
    Public WithEvents ar_rrfence As SytaVan.SOLNONEXGridColumn
    Public WithEvents xx_polriord As SytaVan.SOLNONEXGridColumn
    Public WithEvents xx_osel As SytaVan.SOLNONEXGridColumn
    Public WithEvents GridColumn120 As SytaVan.SOLNONEXGridColumn
    Public WithEvents GridColumn121 As SytaVan.SOLNONEXGridColumn
    Public WithEvents GridColumn122 As SytaVan.SOLNONEXGridColumn
    Public WithEvents GridColumn123 As SytaVan.SOLNONEXGridColumn
    Public WithEvents xx_asel As SytaVan.SOLNONEXGridColumn
    Public WithEvents xx_aqtaord As SytaVan.SOLNONEXGridColumn
    Public WithEvents xx_aforn As SytaVan.SOLNONEXGridColumn
    Public WithEvents xx_adesforn As SytaVan.SOLNONEXGridColumn
    Public WithEvents tlbArtAbilitadragDrop As SytaVan.SOLNONEXBarMenuItem
    Public WithEvents xx_adatcons As SytaVan.SOLNONEXGridColumn
    Public WithEvents tlbMagAbilitaModificheDoc As SytaVan.SOLNONEXBarMenuItem
    Public WithEvents tlbOrdAbilitadragDrop As SytaVan.SOLNONEXBarMenuItem
    Public WithEvents tlbOffGeneraIC As SytaVan.SOLNONEXBarMenuItem
    Public WithEvents tlbContoOffRecent As SytaVan.SOLNONEXBarMenuItem
    Public WithEvents tlbContoLocalizza As SytaVan.SOLNONEXBarMenuItem
    Public WithEvents tlbOffLocalizza As SytaVan.SOLNONEXBarMenuItem
    Public WithEvents tlbOrdLocalizza As SytaVan.SOLNONEXBarMenuItem
    Public WithEvents tlbContoGlobale As SytaVan.SOLNONEXBarMenuItem
    Public WithEvents SolnonexTabPage11 As SytaVan.SOLNONEXTabPage
    Public WithEvents pnDati11 As SytaVan.SOLNONEXPanel
    Public WithEvents pnGrafici As SytaVan.SOLNONEXPanel
    Public WithEvents pnGraficiBottomSx As SytaVan.SOLNONEXPanel
    Public WithEvents lbGrafBottomSx As SytaVan.SOLNONEXLabel
    Public WithEvents pnGraficiBottomDx As SytaVan.SOLNONEXPanel
    Public WithEvents lbGrafBottomDx As SytaVan.SOLNONEXLabel
    Public WithEvents pnGraficiTopSx As SytaVan.SOLNONEXPanel
    Public WithEvents lbGrafTopSx As SytaVan.SOLNONEXLabel
    Public WithEvents pnGraficiTopDx As SytaVan.SOLNONEXPanel
    Public WithEvents lbGrafTopDx As SytaVan.SOLNONEXLabel
    ''' <summary>
    ''' Each chart field must stay of type NTSXXCHAR. Changing the declared type changes which
    ''' events a Handles clause can bind to.
    ''' </summary>
    Public WithEvents ceGraphTopSx As SytaVan.NTSXXCHAR
    Public WithEvents ceGraphBottomSx As SytaVan.NTSXXCHAR
    Public WithEvents ceGraphBottomDx As SytaVan.NTSXXCHAR
    Public WithEvents ceGraphTopDx As SytaVan.NTSXXCHAR
    Public WithEvents tm_vistato As SytaVan.SOLNONEXGridColumn
    Public WithEvents tlbContoVisOrganig As SytaVan.SOLNONEXBarMenuItem
    Public WithEvents tlbContoVisDestdiv As SytaVan.SOLNONEXBarMenuItem
    Public WithEvents xx_descr2 As SytaVan.SOLNONEXGridColumn
    Public WithEvents xx_blocco As SytaVan.SOLNONEXGridColumn
    Public WithEvents tlbSkype As SytaVan.SOLNONEXBarButtonItem
    Public WithEvents tlbOrdEvadi As SytaVan.SOLNONEXBarButtonItem
    Public WithEvents tlbMagEvadi As SytaVan.SOLNONEXBarButtonItem
End Class
