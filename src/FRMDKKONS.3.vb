' Declares public WithEvents fields for the form's controls. The first region holds three buttons,
' five menu items, one sub-menu and one grid column. The second region holds two sets of fields,
' each with panels, a grid (grLav, grList), its view (grvLav, grvList) and grid columns, plus four
' more buttons, two labels and further bar items for grLav. Because every field is WithEvents,
' methods of this class can bind to a control's events through a Handles clause, and assigning a
' new control to a field moves those bindings to it. No field is given a value here, so each is
' Nothing until assigned.
Partial Public Class FRMDKKONS
  Inherits FRM__CHIL

#Region " Controls "
  Public WithEvents cmdScadSucc As SytaVan.NTSButton
  Public WithEvents cmdScadPrec As SytaVan.NTSButton
  Public WithEvents cmdScadSelez As SytaVan.NTSButton
  Public WithEvents tlbContoScadenze As SytaVan.NTSBarMenuItem
  Public WithEvents tlbScadenze As SytaVan.NTSBarSubItem
  Public WithEvents tlbScadApri As SytaVan.NTSBarMenuItem
  Public WithEvents tlbScadApriCG As SytaVan.NTSBarMenuItem
  Public WithEvents tlbScadApriCGpag As SytaVan.NTSBarMenuItem
  Public WithEvents sc_flsaldato As SytaVan.NTSGridColumn
  Public WithEvents tlbScadVisFlusso As SytaVan.NTSBarMenuItem

#End Region

#Region " Form "
  Public WithEvents pnLavorazioni As SytaVan.NTSPanel
  Public WithEvents pnLavBottom As SytaVan.NTSPanel
  Public WithEvents grLav As SytaVan.NTSGrid
  Public WithEvents grvLav As SytaVan.NTSGridView

  Public WithEvents as_codcent As SytaVan.NTSGridColumn
  Public WithEvents xx_codcent As SytaVan.NTSGridColumn
  Public WithEvents at_codlavo As SytaVan.NTSGridColumn
  Public WithEvents xx_codlavo As SytaVan.NTSGridColumn
  Public WithEvents at_fase As SytaVan.NTSGridColumn
  Public WithEvents at_tempattpr As SytaVan.NTSGridColumn
  Public WithEvents at_tempesepr As SytaVan.NTSGridColumn
  Public WithEvents at_tempattees As SytaVan.NTSGridColumn
  Public WithEvents at_tempesees As SytaVan.NTSGridColumn
  Public WithEvents at_anno As SytaVan.NTSGridColumn
  Public WithEvents at_serie As SytaVan.NTSGridColumn
  Public WithEvents at_numord As SytaVan.NTSGridColumn
  Public WithEvents at_riga As SytaVan.NTSGridColumn
  Public WithEvents at_datcons As SytaVan.NTSGridColumn
  Public WithEvents xx_lavcodart As SytaVan.NTSGridColumn
  Public WithEvents xx_lavdesart As SytaVan.NTSGridColumn
  Public WithEvents xx_lavump As SytaVan.NTSGridColumn
  Public WithEvents at_qtapr As SytaVan.NTSGridColumn
  Public WithEvents pnLavTop As SytaVan.NTSPanel
  Public WithEvents cmdLavFiltroCorr As SytaVan.NTSButton
  Public WithEvents lbLavor As SytaVan.NTSLabel
  Public WithEvents lbLavPosiz As SytaVan.NTSLabel
  Public WithEvents cmdLavSucc As SytaVan.NTSButton
  Public WithEvents cmdLavPrec As SytaVan.NTSButton
  Public WithEvents cmdLavSelez As SytaVan.NTSButton
  Public WithEvents at_qtaes As SytaVan.NTSGridColumn
  Public WithEvents at_terzista As SytaVan.NTSGridColumn
  Public WithEvents tlbOrdProdVisLavor As SytaVan.NTSBarMenuItem
  Public WithEvents tlbLavoraz As SytaVan.NTSBarSubItem
  Public WithEvents tlbLavApriDoc As SytaVan.NTSBarMenuItem
  Public WithEvents tlbLavImpegni As SytaVan.NTSBarMenuItem
  Public WithEvents at_flevas As SytaVan.NTSGridColumn
  Public WithEvents at_dtminima As SytaVan.NTSGridColumn
  Public WithEvents pnListini As SytaVan.NTSPanel
  Public WithEvents pnListBottom As SytaVan.NTSPanel
  Public WithEvents grList As SytaVan.NTSGrid
  Public WithEvents grvList As SytaVan.NTSGridView

  Public WithEvents lc_conto As SytaVan.NTSGridColumn
  Public WithEvents xx_listconto As SytaVan.NTSGridColumn
  Public WithEvents lc_listino As SytaVan.NTSGridColumn
  Public WithEvents lc_codart As SytaVan.NTSGridColumn
  Public WithEvents lc_fase As SytaVan.NTSGridColumn
  Public WithEvents xx_listcodart As SytaVan.NTSGridColumn
  Public WithEvents xx_listdesfase As SytaVan.NTSGridColumn
  Public WithEvents lc_prezzo As SytaVan.NTSGridColumn
  Public WithEvents lc_daquant As SytaVan.NTSGridColumn
  Public WithEvents lc_aquant As SytaVan.NTSGridColumn
  Public WithEvents lc_datagg As SytaVan.NTSGridColumn
  Public WithEvents lc_datscad As SytaVan.NTSGridColumn
  Public WithEvents lc_codtpro As SytaVan.NTSGridColumn
  Public WithEvents xx_listtpro As SytaVan.NTSGridColumn
  Public WithEvents pnListTop As SytaVan.NTSPanel
#End Region

End Class
