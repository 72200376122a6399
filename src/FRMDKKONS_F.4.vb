' Declares part of a child form that derives from SytaVan.FRM__CHIL. It holds the WithEvents
' fields for the form's toolbar items, grid columns, tab pages, reload buttons, timer and check
' box, plus six read-only properties. Because every control field is declared WithEvents, handlers
' elsewhere in the class can bind to these objects' events through Handles clauses, and assigning
' a new object to a field moves those bindings to it. The properties only read values that the
' class keeps in its _P fields, so outside callers can see them but never change them.
#Region "Imports"

Imports System.Windows.Forms
Imports System.ComponentModel
Imports DevExpress.XtraBars
Imports SytaVan.CNRicercaDocumento
Imports SytaVan.CNTableEventi
Imports SytaVan.CNDatiFattAccompagnatorie
Imports SytaVan.CNDatiFattImmediata
Imports SytaVan.CNDatiOrdine
Imports SytaVan.CNCessioneOrd
Imports SytaVan.CNGeneraOrd
Imports SytaVan.CNApriCManuale
Imports SytaVan.CNApriConsumo
Imports SytaVan.CNApriConsVeloce
Imports SytaVan.CNApriAnag
Imports SytaVan.CNApriPrev
Imports SytaVan.CNApriPrevVeloce
Imports SytaVan.CNApriLav
Imports SytaVan.CNApriDettLav
Imports SytaVan.CNApriImpTimp
Imports SytaVan.CNApriDocEvasi
Imports SytaVan.CNAltriDati
Imports SytaVan.CNAutoParam

#End Region

Partial Public Class FRMDKKONS_F

    Inherits SytaVan.FRM__CHIL

#Region " Windows Form Designer generated variables "
    ''' <summary>
    ''' Each WithEvents field is Nothing until the form's initialisation code assigns it, so any
    ''' handler or property that touches one must run only after the controls have been created.
    ''' </summary>
    Public WithEvents tlbMagNuovaFattDiff As NTSBarMenuItem
    Public WithEvents tlbScadApriNuovaCG As NTSBarMenuItem

    ''' <summary>
    ''' A System.Windows.Forms.Timer raises Tick on the UI thread, so its handler can read and
    ''' update these controls directly without marshalling calls.
    ''' </summary>
    Public WithEvents tmTimer As System.Windows.Forms.Timer
    Public WithEvents ckRbEmesseNoScad As NTSCheckBox
    Public WithEvents tlbStrumenti As NTSBarSubItem
    Public WithEvents tlbNoModal As NTSBarMenuItem
    Public WithEvents sc_codincdiff As NTSGridColumn
    Public WithEvents sc_dtsaldato As NTSGridColumn
    Public WithEvents oxx_descage As NTSGridColumn
    Public WithEvents tlbRicaricaGriglia As NTSBarButtonItem
    Public WithEvents ar_forn As NTSGridColumn
    Public WithEvents xx_forn As NTSGridColumn
    Public WithEvents xx_osel As NTSGridColumn
    ''' <summary>
    ''' GridColumn120 to GridColumn123 keep generic names, and Handles clauses and other code refer
    ''' to fields by name, so renaming one means updating every such reference in the class.
    ''' </summary>
    Public WithEvents GridColumn120 As NTSGridColumn
    Public WithEvents GridColumn121 As NTSGridColumn
    Public WithEvents GridColumn122 As NTSGridColumn
    Public WithEvents GridColumn123 As NTSGridColumn
    Public WithEvents xx_asel As NTSGridColumn
    Public WithEvents xx_aqtaord As NTSGridColumn
    Public WithEvents xx_aforn As NTSGridColumn
    Public WithEvents xx_adesforn As NTSGridColumn
    Public WithEvents xx_adatcons As NTSGridColumn
    Public WithEvents tlbMagAbilitaModificheDoc As NTSBarMenuItem
    Public WithEvents tlbOrdAbilitadragDrop As NTSBarMenuItem
    Public WithEvents tlbContoLocalizza As NTSBarMenuItem
    Public WithEvents tlbOrdLocalizza As NTSBarMenuItem
    Public WithEvents tlbContoGlobale As NTSBarMenuItem
    Public WithEvents tm_vistato As NTSGridColumn
    ''' <summary>
    ''' Each tab page declared here pairs with a cmdRicarica button, but no button is numbered 3.
    ''' Check the button numbering before you assume a button exists for every index.
    ''' </summary>
    Public WithEvents NtsTabPage4 As NTSTabPage
    Public WithEvents NtsTabPage5 As NTSTabPage
    Public WithEvents NtsTabPage6 As NTSTabPage
    Public WithEvents NtsTabPage7 As NTSTabPage
    Public WithEvents cmdRicarica1 As NTSButton
    Public WithEvents cmdRicarica2 As NTSButton
    Public WithEvents cmdRicarica4 As NTSButton
    Public WithEvents cmdRicarica5 As NTSButton
    Public WithEvents cmdRicarica6 As NTSButton
    Public WithEvents cmdRicarica7 As NTSButton
    Public WithEvents tlbContoVisDestdiv As NTSBarMenuItem
    Public WithEvents xx_descr2 As NTSGridColumn
    Public WithEvents xx_blocco As NTSGridColumn
    Public WithEvents lc_coddest As NTSGridColumn
    Public WithEvents xx_coddest As NTSGridColumn
#End Region

#Region " Property "

    ''' <summary>
    ''' Each of the six properties returns its _P field unchanged. None has a setter, so only code
    ''' inside the class can change the underlying value, and every read reflects the value at that
    ''' moment.
    ''' </summary>
    Public ReadOnly Property Moduli() As Integer
        Get
            Return Moduli_P
        End Get
    End Property

    Public ReadOnly Property ModuliExt() As Integer
        Get
            Return ModuliExt_P
        End Get
    End Property

    Public ReadOnly Property ModuliSup() As Integer
        Get
            Return ModuliSup_P
        End Get
    End Property

    Public ReadOnly Property ModuliSupExt() As Integer
        Get
            Return ModuliSupExt_P
        End Get
    End Property

    Public ReadOnly Property ModuliPtn() As Integer
        Get
            Return ModuliPtn_P
        End Get
    End Property

    Public ReadOnly Property ModuliPtnExt() As Integer
        Get
            Return ModuliPtnExt_P
        End Get
    End Property

#End Region

#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' In DevExpress XtraBars a BarManager works with four BarDockControls that host its bars along
    ''' the top, bottom, left and right edges of the form. tlbMain is one of the bars this manager
    ''' places there.
    ''' </summary>
    Public WithEvents NtsBarManager1 As SytaVan.NTSBarManager
    Public WithEvents tlbMain As SytaVan.NTSBar
    Public WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Public WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Public WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Public WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
    Public WithEvents tlbGuida As NTSBarButtonItem
    Public WithEvents tlbEsci As NTSBarButtonItem
    Public WithEvents tlbConto As NTSBarSubItem
    Public WithEvents tlbContoApriAnagra As NTSBarButtonItem

#End Region

End Class
