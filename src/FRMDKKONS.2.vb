Option Strict Off
Option Explicit On
Imports SytaVan.CLN__STD
Imports SytaVan.CLN_SQLSTRING
Imports SytaVan.CLS__STD
Imports SytaVan.CLS_SQLCLIENT
Partial Public Class FRMDKKONS
    Inherits FRM__CHIL
    'non utilizzo form store come parent
    Private Moduli_P As Integer = 0
    Private ModuliExt_P As Integer = 0
    ''' <summary>
    ''' Of the six module values only this one is non-zero; the other five stay 0.
    ''' </summary>
    Private ModuliSup_P As Integer = 512
    Private ModuliSupExt_P As Integer = 0
    Private ModuliPtn_P As Integer = 0
    Private ModuliPtnExt_P As Integer = 0
    ''' <summary>
    ''' Every BindingSource and ArrayList is created with the form instance, so none of them is
    ''' Nothing before first use unless code reassigns it through the public field.
    ''' </summary>
    Public dcConto As BindingSource = New BindingSource
    Public arConto As ArrayList = New ArrayList
    Public dcArti As BindingSource = New BindingSource
    Public arArti As ArrayList = New ArrayList
    Public dcOrd As BindingSource = New BindingSource
    Public arOrd As ArrayList = New ArrayList
    Public nDays As Integer = 0
    Public strTsPageEntered As String = ""
    Public dcOff As BindingSource = New BindingSource
    Public arOff As ArrayList = New ArrayList
    Public dcMag As BindingSource = New BindingSource
    Public arMag As ArrayList = New ArrayList
    Public dcProp As BindingSource = New BindingSource
    Public arProp As ArrayList = New ArrayList
    Public dcScad As BindingSource = New BindingSource
    Public arScad As ArrayList = New ArrayList
    Public dcLav As BindingSource = New BindingSource
    Public arLav As ArrayList = New ArrayList
    Public dcList As BindingSource = New BindingSource
    Public arList As ArrayList = New ArrayList
    Public dcSco As BindingSource = New BindingSource
    Public arSco As ArrayList = New ArrayList
    Public bUsaMailIntegrata As Boolean = False
    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        MyBase.New()
    End Sub
    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Owned components are released only on an explicit Dispose; during finalization they may
        ' already have been collected and must not be touched.
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' The base class is disposed on both paths, whatever the value of disposing, so its own
        ' resources are released even when components is Nothing.
        MyBase.Dispose(disposing)
    End Sub
    'Required by the Windows Form Designer
    ''' <summary>
    ''' Each WithEvents field reattaches its Handles clauses when assigned: putting a new control
    ''' here moves the event handlers from the old control to the new one, and setting it to Nothing
    ''' detaches them.
    ''' </summary>
    Public WithEvents tsKonsTop As SytaVan.SOLNONEXTabControl
    Public WithEvents SolnonexTabPage1 As SytaVan.SOLNONEXTabPage
    Public WithEvents pnDati1 As SytaVan.SOLNONEXPanel
    Public WithEvents SolnonexTabPage2 As SytaVan.SOLNONEXTabPage
    Public WithEvents pnDati2 As SytaVan.SOLNONEXPanel
    Public WithEvents SolnonexTabPage3 As SytaVan.SOLNONEXTabPage
    Public WithEvents pnDati3 As SytaVan.SOLNONEXPanel
    Public WithEvents pnConto As SytaVan.SOLNONEXPanel
    Public WithEvents SolnonexTabPage4 As SytaVan.SOLNONEXTabPage
    Public WithEvents pnDati4 As SytaVan.SOLNONEXPanel
    Public WithEvents pnContoGrid As SytaVan.SOLNONEXPanel
    Public WithEvents pnContoTop As SytaVan.SOLNONEXPanel
    Public WithEvents grConto As SytaVan.SOLNONEXGrid
    Public WithEvents grvConto As SytaVan.SOLNONEXGridView
    Public WithEvents cmdContoSucc As SytaVan.SOLNONEXButton
    Public WithEvents cmdContoPrec As SytaVan.SOLNONEXButton
    Public WithEvents cmdContoSelez As SytaVan.SOLNONEXButton
    Public WithEvents an_conto As SytaVan.SOLNONEXGridColumn
    Public WithEvents an_descr1 As SytaVan.SOLNONEXGridColumn
    Public WithEvents an_descr2 As SytaVan.SOLNONEXGridColumn
    Public WithEvents an_citta As SytaVan.SOLNONEXGridColumn
    Public WithEvents an_agente As SytaVan.SOLNONEXGridColumn
    Public WithEvents xx_agente As SytaVan.SOLNONEXGridColumn
    Public WithEvents an_zona As SytaVan.SOLNONEXGridColumn
    Public WithEvents xx_zona As SytaVan.SOLNONEXGridColumn
    Public WithEvents an_note2 As SytaVan.SOLNONEXGridColumn
    Public WithEvents splitterMain As SytaVan.SOLNONEXSplitter
    Public WithEvents pnMainBottom As SytaVan.SOLNONEXPanel
    Public WithEvents pnMainTop As SytaVan.SOLNONEXPanel
    Public WithEvents tsKonsBottom As SytaVan.SOLNONEXTabControl
    Public WithEvents SolnonexTabPage5 As SytaVan.SOLNONEXTabPage
    Public WithEvents SolnonexTabPage6 As SytaVan.SOLNONEXTabPage
    Public WithEvents SolnonexTabPage8 As SytaVan.SOLNONEXTabPage
    Public WithEvents SolnonexTabPage7 As SytaVan.SOLNONEXTabPage
    Public WithEvents pnDati5 As SytaVan.SOLNONEXPanel
    Public WithEvents pnDati6 As SytaVan.SOLNONEXPanel
    Public WithEvents pnDati7 As SytaVan.SOLNONEXPanel
    Public WithEvents pnDati8 As SytaVan.SOLNONEXPanel
    Public WithEvents an_prov As SytaVan.SOLNONEXGridColumn
    Public WithEvents an_telef As SytaVan.SOLNONEXGridColumn
    Public WithEvents an_faxtlx As SytaVan.SOLNONEXGridColumn
    Public WithEvents an_email As SytaVan.SOLNONEXGridColumn
    Public WithEvents lbContoPosiz As SytaVan.SOLNONEXLabel
    Public WithEvents pnArticoli As SytaVan.SOLNONEXPanel
    Public WithEvents pnArticoliBottom As SytaVan.SOLNONEXPanel
    Public WithEvents grArti As SytaVan.SOLNONEXGrid
    Public WithEvents grvArti As SytaVan.SOLNONEXGridView
    Public WithEvents ar_codart As SytaVan.SOLNONEXGridColumn
    Public WithEvents ar_descr As SytaVan.SOLNONEXGridColumn
    Public WithEvents ar_desint As SytaVan.SOLNONEXGridColumn
    Public WithEvents xx_fase As SytaVan.SOLNONEXGridColumn
    Public WithEvents xx_desfase As SytaVan.SOLNONEXGridColumn
    Public WithEvents xx_magaz As SytaVan.SOLNONEXGridColumn
    Public WithEvents xx_desmaga As SytaVan.SOLNONEXGridColumn
    Public WithEvents xx_esist As SytaVan.SOLNONEXGridColumn
    Public WithEvents xx_ordin As SytaVan.SOLNONEXGridColumn
    Public WithEvents xx_impeg As SytaVan.SOLNONEXGridColumn
    Public WithEvents xx_prenot As SytaVan.SOLNONEXGridColumn
    Public WithEvents xx_dispon As SytaVan.SOLNONEXGridColumn
    Public WithEvents xx_disponnet As SytaVan.SOLNONEXGridColumn
    Public WithEvents pnArticoliTop As SytaVan.SOLNONEXPanel
    Public WithEvents lbArticoli As SytaVan.SOLNONEXLabel
    Public WithEvents lbArtiPosiz As SytaVan.SOLNONEXLabel
    Public WithEvents cmdArtiSucc As SytaVan.SOLNONEXButton
    Public WithEvents cmdArtiPrec As SytaVan.SOLNONEXButton
    Public WithEvents cmdArtiSelez As SytaVan.SOLNONEXButton
End Class
