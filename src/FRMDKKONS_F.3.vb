' Declares, as Public WithEvents fields of the form class, the controls of two sections: a
' movement grid's columns plus a filter bar and toolbar items, and a second grid with its own
' panels, columns, filter bar and submenu. WithEvents lets any method of the class bind to these
' controls' events through a Handles clause. Public lets code holding a form reference reach each
' control directly. Nothing is created or assigned here, so each field stays Nothing until the
' class sets it.
Imports System.Math
Imports System.Data.SqlClient
Imports SytaVan.CReport
Imports SytaVan.System.Enum
Imports SytaVan.CConversione
Imports SytaVan.CMarcaturaIDLogic
Imports SytaVan.CCalcoliDocumento
Imports SytaVan.CInstruction
Imports SytaVan.CModuloCalati
Imports SytaVan.CConfigTabManager
Imports SytaVan.CKeyDescrPair
Imports SytaVan.NTSCForm
Imports SytaVan.CAPPPROGRESSIVI__CORE

Partial Public Class FRMDKKONS_F
    Inherits FRM__CHIL

#Region " Campi form "

    '01/08/2008 - aggiunto i campi classe funzione utile
#Region "MAGAZZINO"
#Region "Dettaglio"
    ''' <summary>
    ''' Detail columns of the MAGAZZINO grid. Several mm_ or tm_ columns come paired with an xx_
    ''' column sharing their suffix, as in mm_magaz and xx_magmagaz.
    ''' </summary>
    Public WithEvents mm_ump As SytaVan.NTSGridColumn
    Public WithEvents mm_quant As SytaVan.NTSGridColumn
    Public WithEvents xx_magprznet As SytaVan.NTSGridColumn

    Public WithEvents tm_tipobf As SytaVan.NTSGridColumn
    Public WithEvents xx_magtipobf As SytaVan.NTSGridColumn

    Public WithEvents tm_datdoc As SytaVan.NTSGridColumn
    Public WithEvents mm_valore As SytaVan.NTSGridColumn
    Public WithEvents mm_prezzo As SytaVan.NTSGridColumn 'add 22/05/2009
    Public WithEvents mm_scont1 As SytaVan.NTSGridColumn
    Public WithEvents mm_scont2 As SytaVan.NTSGridColumn
    Public WithEvents mm_magaz As SytaVan.NTSGridColumn
    Public WithEvents xx_magmagaz As SytaVan.NTSGridColumn
    Public WithEvents mm_magaz2 As SytaVan.NTSGridColumn
#End Region
#Region "Filtro"
    ''' <summary>
    ''' Filter bar for the MAGAZZINO section: a panel holding the position label between the
    ''' previous and next buttons, plus the FiltroCorr and Selez buttons. tlbMagaz is a bar subitem,
    ''' so it can open a submenu rather than act as a single command.
    ''' </summary>
    Public WithEvents pnMagazTop As SytaVan.NTSPanel
    Public WithEvents cmdMagFiltroCorr As SytaVan.NTSButton
    Public WithEvents lbMagPosiz As SytaVan.NTSLabel
    Public WithEvents cmdMagSucc As SytaVan.NTSButton
    Public WithEvents cmdMagPrec As SytaVan.NTSButton
    Public WithEvents cmdMagSelez As SytaVan.NTSButton
    Public WithEvents tlbMagaz As SytaVan.NTSBarSubItem
#End Region

    Public WithEvents mm_causale As SytaVan.NTSGridColumn
    Public WithEvents xx_magcausale As SytaVan.NTSGridColumn
    Public WithEvents mm_causale2 As SytaVan.NTSGridColumn
    Public WithEvents tlbMagApriDoc As SytaVan.NTSBarMenuItem
    Public WithEvents tlbMagVisFlusso As SytaVan.NTSBarMenuItem
#End Region

#Region "ARTICOLI"
    ''' <summary>
    ''' Bar menu items for the ARTICOLI section, grouped here with no grid or panel of their own.
    ''' </summary>
    Public WithEvents tlbContoVendAcqRecent As SytaVan.NTSBarMenuItem
    Public WithEvents tlbArtAcqRecent As SytaVan.NTSBarMenuItem
    Public WithEvents tlbArtVendRecent As SytaVan.NTSBarMenuItem

#End Region

#Region "SCADENZE"
#Region "Principale"
    ''' <summary>
    ''' grScad is the grid control and grvScad its view, declared as a pair inside pnScadenze, with
    ''' pnScadBottom as a second panel of the section.
    ''' </summary>
    Public WithEvents pnScadenze As SytaVan.NTSPanel
    Public WithEvents pnScadBottom As SytaVan.NTSPanel
    Public WithEvents grScad As SytaVan.NTSGrid
    Public WithEvents grvScad As SytaVan.NTSGridView
#End Region
#Region "Dettaglio"
    ''' <summary>
    ''' Detail columns of the SCADENZE section, using the same pairing of sc_ columns with xx_
    ''' columns as the MAGAZZINO grid.
    ''' </summary>
    Public WithEvents sc_conto As SytaVan.NTSGridColumn
    Public WithEvents xx_scadconto As SytaVan.NTSGridColumn
    Public WithEvents sc_datsca As SytaVan.NTSGridColumn
    Public WithEvents sc_importo As SytaVan.NTSGridColumn
    Public WithEvents sc_tippaga As SytaVan.NTSGridColumn
    Public WithEvents sc_codpaga As SytaVan.NTSGridColumn
    Public WithEvents xx_codpaga As SytaVan.NTSGridColumn
    Public WithEvents sc_annpar As SytaVan.NTSGridColumn
    Public WithEvents sc_alfpar As SytaVan.NTSGridColumn
    Public WithEvents sc_numpar As SytaVan.NTSGridColumn
    Public WithEvents sc_numrata As SytaVan.NTSGridColumn
    Public WithEvents sc_insolu As SytaVan.NTSGridColumn
    Public WithEvents sc_abi As SytaVan.NTSGridColumn
    Public WithEvents sc_cab As SytaVan.NTSGridColumn
    Public WithEvents sc_banc1 As SytaVan.NTSGridColumn
    Public WithEvents sc_banc2 As SytaVan.NTSGridColumn
    Public WithEvents sc_controp As SytaVan.NTSGridColumn
    Public WithEvents xx_scadcontrop As SytaVan.NTSGridColumn
    Public WithEvents sc_codbanc As SytaVan.NTSGridColumn
    Public WithEvents xx_codbanc As SytaVan.NTSGridColumn
#End Region
#Region "Filtro"
    ''' <summary>
    ''' Filter bar mirroring the MAGAZZINO one, with the same name pattern (FiltroCorr, Posiz, Succ,
    ''' Prec, Selez) under the Scad prefix.
    ''' </summary>
    Public WithEvents pnScadTop As SytaVan.NTSPanel
    Public WithEvents cmdScadFiltroCorr As SytaVan.NTSButton
    Public WithEvents lbScadPosiz As SytaVan.NTSLabel
    Public WithEvents cmdScadSucc As SytaVan.NTSButton
    Public WithEvents cmdScadPrec As SytaVan.NTSButton
    Public WithEvents cmdScadSelez As SytaVan.NTSButton
    Public WithEvents tlbContoScadenze As SytaVan.NTSBarMenuItem
#End Region

    '01/08/2008 - aggiunto la dichiarazione del menu a tendina
    Public WithEvents tlbScadenze As SytaVan.NTSBarSubItem

    ''' <summary>
    ''' Bar menu items of the SCADENZE section, alongside the tlbScadenze subitem declared above.
    ''' </summary>
    Public WithEvents tlbScadApri As SytaVan.NTSBarMenuItem
    Public WithEvents tlbScadApriCG As SytaVan.NTSBarMenuItem
    Public WithEvents tlbScadApriCGpag As SytaVan.NTSBarMenuItem
#End Region

#End Region

End Class
