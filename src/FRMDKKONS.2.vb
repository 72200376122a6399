' Declares the fields and controls of a child form built on FRM__CHIL. The form carries private
' integer module values, public BindingSource and ArrayList pairs, and designer controls: two tab
' controls, a splitter with top and bottom panels, and two grids (grConto and grArti) that each
' have their own button set and position label. Option Strict Off permits late binding and
' implicit narrowing conversions anywhere in this part of the class.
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
    ''' <summary>
    ''' These module integers all start at zero except ModuliSup_P, which starts at 512. They are
    ''' Private, so only code within FRMDKKONS, including its other partial parts, can read or
    ''' change them.
    ''' </summary>
    Private ModuliExt_P As Integer = 0
    Private ModuliSup_P As Integer = 512
    Private ModuliSupExt_P As Integer = 0
    Private ModuliPtn_P As Integer = 0
    Private ModuliPtnExt_P As Integer = 0
    ''' <summary>
    ''' Each dc field is paired with an ar field of the same suffix. Both are created by their
    ''' initialisers, so none of them is Nothing once construction finishes, and being Public lets
    ''' other code rebind or refill them.
    ''' </summary>
    Public dcConto As BindingSource = New BindingSource
    Public arConto As ArrayList = New ArrayList
    Public dcArti As BindingSource = New BindingSource
    Public arArti As ArrayList = New ArrayList
    Public dcOrd As BindingSource = New BindingSource
    Public arOrd As ArrayList = New ArrayList
    ''' <summary>
    ''' nDays starts at zero and strTsPageEntered starts empty until code assigns them.
    ''' </summary>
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
    ''' <summary>
    ''' bUsaMailIntegrata stays False unless other code sets it.
    ''' </summary>
    Public bUsaMailIntegrata As Boolean = False
    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        ' VB runs the field initialisers above only after this base constructor call returns, so
        ' FRM__CHIL's constructor cannot yet see the new BindingSource and ArrayList objects.
        MyBase.New()
    End Sub
    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Managed components are released only on an explicit Dispose call, not when the finaliser
        ' path passes False.
        If disposing Then
            ' This guard skips disposal when no component container exists, so a form with no
            ' designer components disposes without error.
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' The base form is disposed on both paths, after this form's own components, whatever the
        ' value of disposing.
        MyBase.Dispose(disposing)
    End Sub
    'Required by the Windows Form Designer
    ''' <summary>
    ''' Each WithEvents field reattaches its Handles clauses when assigned: putting a new control
    ''' here moves the event handlers from the old control to the new one, and setting it to Nothing
    ''' detaches them.
    ''' </summary>
    Public WithEvents tsKonsTop As SytaVan.NTSTabControl
    Public WithEvents NtsTabPage1 As SytaVan.NTSTabPage
    Public WithEvents pnDati1 As SytaVan.NTSPanel
    Public WithEvents NtsTabPage2 As SytaVan.NTSTabPage
    Public WithEvents pnDati2 As SytaVan.NTSPanel
    Public WithEvents NtsTabPage3 As SytaVan.NTSTabPage
    Public WithEvents pnDati3 As SytaVan.NTSPanel
    Public WithEvents pnConto As SytaVan.NTSPanel
    Public WithEvents NtsTabPage4 As SytaVan.NTSTabPage
    Public WithEvents pnDati4 As SytaVan.NTSPanel
    Public WithEvents pnContoGrid As SytaVan.NTSPanel
    Public WithEvents pnContoTop As SytaVan.NTSPanel
    ''' <summary>
    ''' grConto is shown through grvConto, and the an_ and xx_ column fields declared after it are
    ''' its columns; cmdContoSucc, cmdContoPrec and cmdContoSelez go with this grid.
    ''' </summary>
    Public WithEvents grConto As SytaVan.NTSGrid
    Public WithEvents grvConto As SytaVan.NTSGridView
    Public WithEvents cmdContoSucc As SytaVan.NTSButton
    Public WithEvents cmdContoPrec As SytaVan.NTSButton
    Public WithEvents cmdContoSelez As SytaVan.NTSButton
    Public WithEvents an_conto As SytaVan.NTSGridColumn
    Public WithEvents an_descr1 As SytaVan.NTSGridColumn
    Public WithEvents an_descr2 As SytaVan.NTSGridColumn
    Public WithEvents an_citta As SytaVan.NTSGridColumn
    Public WithEvents an_agente As SytaVan.NTSGridColumn
    Public WithEvents xx_agente As SytaVan.NTSGridColumn
    Public WithEvents an_zona As SytaVan.NTSGridColumn
    Public WithEvents xx_zona As SytaVan.NTSGridColumn
    Public WithEvents an_note2 As SytaVan.NTSGridColumn
    ''' <summary>
    ''' splitterMain divides pnMainTop from pnMainBottom, and tsKonsTop and tsKonsBottom are the two
    ''' tab controls laid out around it.
    ''' </summary>
    Public WithEvents splitterMain As SytaVan.NTSSplitter
    Public WithEvents pnMainBottom As SytaVan.NTSPanel
    Public WithEvents pnMainTop As SytaVan.NTSPanel
    ''' <summary>
    ''' tsKonsBottom owns tab pages 5 through 8. Each page has a matching pnDati panel.
    ''' </summary>
    Public WithEvents tsKonsBottom As SytaVan.NTSTabControl
    Public WithEvents NtsTabPage5 As SytaVan.NTSTabPage
    Public WithEvents NtsTabPage6 As SytaVan.NTSTabPage
    Public WithEvents NtsTabPage8 As SytaVan.NTSTabPage
    Public WithEvents NtsTabPage7 As SytaVan.NTSTabPage
    Public WithEvents pnDati5 As SytaVan.NTSPanel
    Public WithEvents pnDati6 As SytaVan.NTSPanel
    Public WithEvents pnDati7 As SytaVan.NTSPanel
    Public WithEvents pnDati8 As SytaVan.NTSPanel
    Public WithEvents an_prov As SytaVan.NTSGridColumn
    Public WithEvents an_telef As SytaVan.NTSGridColumn
    Public WithEvents an_faxtlx As SytaVan.NTSGridColumn
    Public WithEvents an_email As SytaVan.NTSGridColumn
    ''' <summary>
    ''' lbContoPosiz is the position label for the conto grid, and lbArtiPosiz plays the same role
    ''' for the articles grid.
    ''' </summary>
    Public WithEvents lbContoPosiz As SytaVan.NTSLabel
    Public WithEvents pnArticoli As SytaVan.NTSPanel
    Public WithEvents pnArticoliBottom As SytaVan.NTSPanel
    ''' <summary>
    ''' grArti is shown through grvArti and follows the same layout as the conto grid: ar_ and xx_
    ''' columns, a top panel with labels, and Succ, Prec and Selez buttons.
    ''' </summary>
    Public WithEvents grArti As SytaVan.NTSGrid
    Public WithEvents grvArti As SytaVan.NTSGridView
    Public WithEvents ar_codart As SytaVan.NTSGridColumn
    Public WithEvents ar_descr As SytaVan.NTSGridColumn
    Public WithEvents ar_desint As SytaVan.NTSGridColumn
    Public WithEvents xx_fase As SytaVan.NTSGridColumn
    Public WithEvents xx_desfase As SytaVan.NTSGridColumn
    Public WithEvents xx_magaz As SytaVan.NTSGridColumn
    Public WithEvents xx_desmaga As SytaVan.NTSGridColumn
    Public WithEvents xx_esist As SytaVan.NTSGridColumn
    Public WithEvents xx_ordin As SytaVan.NTSGridColumn
    Public WithEvents xx_impeg As SytaVan.NTSGridColumn
    Public WithEvents xx_prenot As SytaVan.NTSGridColumn
    Public WithEvents xx_dispon As SytaVan.NTSGridColumn
    Public WithEvents xx_disponnet As SytaVan.NTSGridColumn
    Public WithEvents pnArticoliTop As SytaVan.NTSPanel
    Public WithEvents lbArticoli As SytaVan.NTSLabel
    Public WithEvents lbArtiPosiz As SytaVan.NTSLabel
    Public WithEvents cmdArtiSucc As SytaVan.NTSButton
    Public WithEvents cmdArtiPrec As SytaVan.NTSButton
    Public WithEvents cmdArtiSelez As SytaVan.NTSButton
End Class
