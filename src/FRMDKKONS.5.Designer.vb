Imports SytaVan.CLN__STR
Imports DevExpress.XtraEditors
Imports SytaVan.CLS__CPADB

Partial Class FRMDKKONS
    Inherits FRM__CHIL

    Public WithEvents lbCrusSxDw As NTSLabel
    Public WithEvents pnCruscottiDxDw As NTSPanel
    Public WithEvents ceCrusDxDw As NTSXXCRUS
    Public WithEvents lbCrusDxDw As NTSLabel
    Public WithEvents pnCruscottiSxUp As NTSPanel
    Public WithEvents ceCrusSxUp As NTSXXCRUS
    Public WithEvents lbCrusSxUp As NTSLabel
    Public WithEvents pnCruscottiDxUp As NTSPanel
    Public WithEvents ceCrusDxUp As NTSXXCRUS
    Public WithEvents lbCrusDxUp As NTSLabel
    Public WithEvents tlbStampaCruscotto As NTSBarMenuItem
    Public WithEvents tlbAggiornaCruscotti As NTSBarMenuItem
    Public WithEvents tmTimer As System.Windows.Forms.Timer
    Public WithEvents NTSTabpageB As NTSTabPage
    Public WithEvents NTSTabpageA As NTSTabPage
    Public WithEvents pnDatiB As NTSPanel
    Public WithEvents pnDatiA As NTSPanel
    Public WithEvents pnAgenda As NTSPanel
    Public WithEvents pnPosta As NTSPanel
    Public WithEvents ceXxcmai As NTSXXCMAI
    Public WithEvents tlbResettaCruscotto As NTSBarMenuItem
    Public WithEvents ckRbEmesseNoScad As NTSCheckBox
    Public WithEvents tlbStrumenti As NTSBarSubItem
    Public WithEvents tlbNoModal As NTSBarMenuItem
    Public WithEvents sc_codincdiff As NTSGridColumn
    Public WithEvents sc_dtsaldato As NTSGridColumn
    Public WithEvents NTSTabPageC As NTSTabPage
    Public WithEvents pnDatiC As NTSPanel
    Public WithEvents pnOfferte As NTSPanel
    Public WithEvents pnOfferteBottom As NTSPanel
    Public WithEvents grOff As NTSGrid
    Public WithEvents grvOff As NTSGridView
    Public WithEvents otd_vers As NTSGridColumn
    Public WithEvents otd_anno As NTSGridColumn
    Public WithEvents otd_serie As NTSGridColumn
    Public WithEvents otd_numord As NTSGridColumn
    Public WithEvents omo_riga As NTSGridColumn
    Public WithEvents otd_codlead As NTSGridColumn
    Public WithEvents oxx_conto As NTSGridColumn
    Public WithEvents omo_codart As NTSGridColumn
    Public WithEvents omo_descr As NTSGridColumn
    Public WithEvents omo_fase As NTSGridColumn
    Public WithEvents oxx_ordfase As NTSGridColumn
    Public WithEvents omo_datcons As NTSGridColumn
    Public WithEvents omo_consggconf As NTSGridColumn
    Public WithEvents omo_unmis As NTSGridColumn
    Public WithEvents omo_colli As NTSGridColumn
    Public WithEvents omo_ump As NTSGridColumn
    Public WithEvents omo_quant As NTSGridColumn
    Public WithEvents oxx_ordprznet As NTSGridColumn
    Public WithEvents omo_confermato As NTSGridColumn
    Public WithEvents omo_flevas As NTSGridColumn
    Public WithEvents omo_abband As NTSGridColumn
    Public WithEvents otd_tipobf As NTSGridColumn
    Public WithEvents oxx_tipobf As NTSGridColumn
    Public WithEvents otd_datord As NTSGridColumn
    Public WithEvents omo_valore As NTSGridColumn
    Public WithEvents omo_datconf As NTSGridColumn
    Public WithEvents omo_prezzo As NTSGridColumn
    Public WithEvents omo_scont1 As NTSGridColumn
    Public WithEvents omo_scont2 As NTSGridColumn
    Public WithEvents omo_scont3 As NTSGridColumn
    Public WithEvents otd_opnomeinc As NTSGridColumn
    Public WithEvents otd_note As NTSGridColumn
    Public WithEvents pnOfferteTop As NTSPanel
    Public WithEvents cmdOffFiltroCorr As NTSButton
    Public WithEvents lbOfferte As NTSLabel
    Public WithEvents lbOffPosiz As NTSLabel
    Public WithEvents cmdOffSucc As NTSButton
    Public WithEvents cmdOffPrec As NTSButton

End Class
