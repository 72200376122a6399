' Declares one part of a child form class built on FRM__CHIL. The constructor sets the inherited
' Moduli*_P values, and Dispose frees the designer component container before handing off to the
' base class. The fields declare WithEvents controls for a tabbed layout with account, article and
' order panels and grids. They also hold paired BindingSource and ArrayList stores for each data
' set the form shows.
Imports SytaVan.CLN__STD
Imports SytaVan.CLN_SQL
Imports SytaVan.wruoli

Partial Public Class FRMDKKONS_F
    Inherits SytaVan.FRM__CHIL

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()

        ' The constructor assigns six inherited module values and nothing else;
        ' DebuggerNonUserCode makes the debugger step over it.
        Moduli_P = 0
        ModuliExt_P = 0

        ' ModuliSup_P is the only one of the six given a nonzero value here; the other five start
        ' at zero.
        ModuliSup_P = 512
        ModuliSupExt_P = 0
        ModuliPtn_P = 0
        ModuliPtnExt_P = 0

    End Sub

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' components stays Nothing when the designer created no components, so the check avoids a
        ' NullReferenceException during disposal.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call runs whether or not disposing is True, so the base form always gets to
        ' release its own resources.
        MyBase.Dispose(disposing)
    End Sub

    ''' <summary>
    ''' With WithEvents, any handler bound through a Handles clause follows the field: assigning a
    ''' new control instance detaches the old one's events and attaches the new one's.
    ''' </summary>
    Public WithEvents tsKonsTop As NTSTabControl
    Public WithEvents NtsTabPage1 As NTSTabPage
    Public WithEvents pnDati1 As NTSPanel
    Public WithEvents NtsTabPage2 As NTSTabPage
    Public WithEvents pnDati2 As NTSPanel
    Public WithEvents pnConto As NTSPanel
    Public WithEvents pnContoGrid As NTSPanel
    Public WithEvents pnContoTop As NTSPanel
    Public WithEvents grConto As NTSGrid
    Public WithEvents grvConto As NTSGridView
    Public WithEvents cmdContoSucc As NTSButton
    Public WithEvents cmdContoPrec As NTSButton
    Public WithEvents cmdContoSelez As NTSButton
    Public WithEvents an_conto As NTSGridColumn
    Public WithEvents an_descr1 As NTSGridColumn
    Public WithEvents an_descr2 As NTSGridColumn
    Public WithEvents an_citta As NTSGridColumn
    Public WithEvents an_agente As NTSGridColumn
    Public WithEvents xx_agente As NTSGridColumn
    Public WithEvents an_zona As NTSGridColumn
    Public WithEvents xx_zona As NTSGridColumn
    Public WithEvents an_note2 As NTSGridColumn
    Public WithEvents NtsTabPage3 As NTSTabPage
    Public WithEvents pnDati5 As NTSPanel
    Public WithEvents pnDati6 As NTSPanel
    Public WithEvents pnDati7 As NTSPanel
    Public WithEvents pnDati8 As NTSPanel
    Public WithEvents an_prov As NTSGridColumn
    Public WithEvents an_telef As NTSGridColumn
    Public WithEvents an_faxtlx As NTSGridColumn
    Public WithEvents an_email As NTSGridColumn
    Public WithEvents lbContoPosiz As NTSLabel
    Public WithEvents pnArticoli As NTSPanel
    Public WithEvents pnArticoliBottom As NTSPanel
    Public WithEvents grArti As NTSGrid
    Public WithEvents grvArti As NTSGridView
    Public WithEvents ar_codart As NTSGridColumn
    Public WithEvents ar_descr As NTSGridColumn
    Public WithEvents ar_desint As NTSGridColumn
    Public WithEvents xx_magaz As NTSGridColumn
    Public WithEvents xx_desmaga As NTSGridColumn
    Public WithEvents xx_esist As NTSGridColumn
    Public WithEvents xx_ordin As NTSGridColumn
    Public WithEvents xx_impeg As NTSGridColumn
    Public WithEvents xx_dispon As NTSGridColumn
    Public WithEvents xx_disponnet As NTSGridColumn
    Public WithEvents pnArticoliTop As NTSPanel
    Public WithEvents lbArtiPosiz As NTSLabel
    Public WithEvents cmdArtiSucc As NTSButton
    Public WithEvents cmdArtiPrec As NTSButton
    Public WithEvents cmdArtiSelez As NTSButton
    Public WithEvents lbArtiSoloMagaz As NTSLabel
    Public WithEvents pnArtiMagaz As NTSPanel
    Public WithEvents edMagazSolo As NTSTextBoxStr
    Public WithEvents opMagazSolo As NTSRadioButton
    Public WithEvents opMagazTutti As NTSRadioButton
    Public WithEvents opMagazIgnora As NTSRadioButton
    Public WithEvents xx_scomin As NTSGridColumn
    Public WithEvents xx_scomax As NTSGridColumn
    Public WithEvents cmdArticoAggiorna As NTSButton
    Public WithEvents cbTestEsist As NTSComboBox
    Public WithEvents tlbContoDcst As NTSBarMenuItem
    Public WithEvents tlbArticoli As NTSBarSubItem
    Public WithEvents tlbArtiApriArtico As NTSBarMenuItem
    Public WithEvents pnOrdini As NTSPanel
    Public WithEvents pnOrdiniBottom As NTSPanel

    ''' <summary>
    ''' nuovo is Protected, so derived forms can read and set it; it starts as False.
    ''' </summary>
    Protected nuovo As Boolean

    ''' <summary>
    ''' Each BindingSource and its ArrayList are created at construction, so neither is Nothing when
    ''' the form first uses them.
    ''' </summary>
    Private dcConto As New BindingSource
    Private arConto As New ArrayList

    Private dcArti As New BindingSource
    Private arArti As New ArrayList
    Private dcOrd As New BindingSource
    Private arOrd As New ArrayList

    ''' <summary>
    ''' nDays starts at zero until the form's code assigns it.
    ''' </summary>
    Private nDays As Integer = 0

    Private strTsPageEntered As String = ""

    Private dcMag As New BindingSource
    Private arMag As New ArrayList
    Private dcScad As New BindingSource
    Private arScad As New ArrayList
    Private dcList As New BindingSource
    Private arList As New ArrayList
    Private dcSco As New BindingSource
    Private arSco As New ArrayList

    ''' <summary>
    ''' bUsaMailIntegrata is False until something sets it, so any path that depends on it stays off
    ''' by default.
    ''' </summary>
    Private bUsaMailIntegrata As Boolean = False
End Class
