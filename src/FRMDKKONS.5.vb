Imports SytaVan.CLN__STD
Imports SytaVan.CLN__STD_Vuota
Imports SytaVan.CLN_PERMESSI
Imports System.Windows.Forms

Imports System.Math
Imports System.Data.OleDb


Imports DevExpress.XtraBars
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.Utils

Imports BEBatch
Imports SytaVan.CLS_DATA_CONNECTION

Partial Public Class FRMDKKONS
    Inherits FRM__CHIL

  ''' <summary>
  ''' WithEvents binds any Handles clause on these fields to whatever object the field currently
  ''' holds. Assigning a new item moves those handlers to it, and while the field is Nothing they
  ''' never run.
  ''' </summary>
  Public WithEvents tlbPropEvadiProp As NTSBarButtonItem

  ''' <summary>
  ''' Grid columns are WithEvents fields too, so replacing a column object re-targets its
  ''' Handles-bound handlers in the same way.
  ''' </summary>
  Public WithEvents xx_msel As NTSGridColumn
  ''' <summary>
  ''' Each column sits in its own field, so a handler bound with Handles to one of them never fires
  ''' for the others; a handler meant to cover several columns must list each field.
  ''' </summary>
  Public WithEvents xx_psel As NTSGridColumn
  Public WithEvents xx_sel As NTSGridColumn
  Public WithEvents tlbMagFattura As NTSBarButtonItem

  Public WithEvents so_scont4 As NTSGridColumn
  Public WithEvents so_scont5 As NTSGridColumn
  Public WithEvents so_scont6 As NTSGridColumn
  Public WithEvents tm_flfatt As NTSGridColumn
  Public WithEvents lc_coddest As NTSGridColumn
  Public WithEvents xx_coddest As NTSGridColumn
  Public WithEvents tm_scorpo As NTSGridColumn
  Public WithEvents tm_valuta As NTSGridColumn
  Public WithEvents so_coddest As NTSGridColumn
  Public WithEvents xx_sconcoddest As NTSGridColumn
  Public WithEvents GridColumn1_314_35 As NTSGridColumn
  Public WithEvents mm_nprflevas As NTSGridColumn

  ''' <summary>
  ''' These fields are Public, so code outside the form can reach them by name, and renaming or
  ''' removing one breaks any such reference.
  ''' </summary>
  Public WithEvents an_codfis As NTSGridColumn
  Public WithEvents an_pariva As NTSGridColumn
  Public WithEvents xx_errorecfpi As NTSGridColumn
  Public WithEvents tlbContoVisContratti As NTSBarButtonItem
  Public WithEvents tlbOrdStessoOrdine As NTSBarButtonItem
  Public WithEvents tlbMagStessoDoc As NTSBarButtonItem

    ''' <summary>
    ''' Each Moduli property is read-only and just returns its matching _P member, so outside
    ''' callers can read the value but only code that can assign the _P member can change it.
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

#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' The designer-region fields are also Public and WithEvents, so outside code can reach the bar
    ''' manager, the toolbar and its items, and any Handles-bound handler follows the instance the
    ''' field holds.
    ''' </summary>
    Public WithEvents NtsBarManager1 As NTSBarManager
    Public WithEvents tlbMain As NTSBar
    ''' <summary>
    ''' In DevExpress XtraBars the four BarDockControl objects are the top, bottom, left and right
    ''' edge areas where a bar manager docks bars, one field per edge.
    ''' </summary>
    Public WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Public WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Public WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Public WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
    Public WithEvents tlbGuida As NTSBarButtonItem
    Public WithEvents tlbEsci As NTSBarButtonItem
    Public WithEvents tlbConto As NTSBarSubItem
    Public WithEvents tlbContoApriAnagra As NTSBarButtonItem
    Public WithEvents cePlan As NTSXXPLAN

#End Region

End Class
