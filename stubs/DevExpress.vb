' Stand-in for the DevExpress control library (grid, editors, bars, tabs, appearance), written from
' the callers in src/: only the types and members the module uses, built on plain Windows Forms
' controls. The grid hosts a DataGridView that mirrors the columns of its main view; bars become a
' ToolStrip with drop-down menus; tabs are a TabControl. Settings the designers only set are plain
' properties.
Imports System.ComponentModel
Imports System.Drawing.Drawing2D

Namespace DevExpress.Utils

    Public Enum DefaultBoolean
        [False]
        [Default]
    End Enum

    Public Enum WordWrap
        Wrap
        NoWrap
    End Enum

    Public Enum HorzAlignment
        Far
    End Enum

    Public Class AppearanceOptions
        Public Property UseBackColor As Boolean
        Public Property UseForeColor As Boolean
        Public Property UseFont As Boolean
        Public Property UseImage As Boolean
        Public Property UseTextOptions As Boolean
    End Class

    Public Class TextOptions
        Public Property WordWrap As WordWrap
        Public Property HAlignment As HorzAlignment
    End Class

    ''' <summary>
    ''' Appearance settings are only stored here, and no control of this stub reads them when
    ''' painting. In DevExpress they set the colours, gradient, text options and font the control
    ''' draws with.
    ''' </summary>
    Public Class AppearanceObject
        Public ReadOnly Property Options As New AppearanceOptions
        Public ReadOnly Property TextOptions As New TextOptions
        Public Property BackColor As Color
        Public Property ForeColor As Color
        Public Property GradientMode As LinearGradientMode
        Public Property Font As Font
    End Class

    ''' <summary>A list the designers fill with AddRange; its owner may be told of each item added.</summary>
    Public Class ItemList(Of T)
        Inherits System.Collections.ObjectModel.Collection(Of T)
        Private ReadOnly mOnAdd As Action(Of T)
        Public Sub New()
        End Sub
        Friend Sub New(ByVal onAdd As Action(Of T))
            mOnAdd = onAdd
        End Sub
        Public Sub AddRange(ByVal items As T())
            For Each i As T In items
                Add(i)
            Next
        End Sub
        Protected Overrides Sub InsertItem(ByVal index As Integer, ByVal item As T)
            MyBase.InsertItem(index, item)
            If mOnAdd IsNot Nothing Then mOnAdd(item)
        End Sub
    End Class

    ''' <summary>Type of the base form's frmPopup and frmAuto, whose Appearance the forms set.</summary>
    Public Class ToolTipController
        Inherits Component
        Public ReadOnly Property Appearance As New AppearanceObject
    End Class

End Namespace

Namespace DevExpress.LookAndFeel

    Public Enum LookAndFeelStyle
        UltraFlat
    End Enum

    Public Class UserLookAndFeel
        Public Property Style As LookAndFeelStyle
        Public Property UseDefaultLookAndFeel As Boolean
    End Class

End Namespace

Namespace DevExpress.XtraEditors.Controls

    Public Enum BorderStyles
        NoBorder
        [Default]
    End Enum

    Public Enum ButtonPredefines
        Combo
    End Enum

    Public Enum TextEditStyles
        DisableTextEditor
        HideTextEditor
    End Enum

    Public Enum CheckStyles
        Radio
    End Enum

    Public Class EditorButton
        Public Sub New()
        End Sub
        ''' <summary>
        ''' The kind is ignored and no button is ever drawn. In DevExpress this constructor makes a
        ''' button of the given predefined kind; Combo, for example, gives a drop-down arrow.
        ''' </summary>
        Public Sub New(ByVal kind As ButtonPredefines)
        End Sub
    End Class

End Namespace

Namespace DevExpress.XtraEditors.Repository

    Public Class RepositoryItem
        Inherits Component
        Implements ISupportInitialize
        Public ReadOnly Property Appearance As New DevExpress.Utils.AppearanceObject
        Public ReadOnly Property AppearanceDisabled As New DevExpress.Utils.AppearanceObject
        Public Property AutoHeight As Boolean
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class RepositoryItemTextEdit
        Inherits RepositoryItem
        Public Property MaxLength As Integer
    End Class

    Public Class RepositoryItemMemoEdit
        Inherits RepositoryItemTextEdit
    End Class

    Public Class RepositoryItemButtonEdit
        Inherits RepositoryItemTextEdit
        Public ReadOnly Property Buttons As New DevExpress.Utils.ItemList(Of DevExpress.XtraEditors.Controls.EditorButton)
        Public Property TextEditStyle As DevExpress.XtraEditors.Controls.TextEditStyles
    End Class

    Public Class RepositoryItemComboBox
        Inherits RepositoryItemButtonEdit
        Public Property DropDownRows As Integer
    End Class

    Public Class RepositoryItemCheckEdit
        Inherits RepositoryItem
        Friend Owner As CheckBox
        Private mCaption As String = ""
        ''' <summary>Text shown beside the box.</summary>
        Public Property Caption As String
            Get
                Return mCaption
            End Get
            Set(ByVal value As String)
                mCaption = value
                If Owner IsNot Nothing Then Owner.Text = value
            End Set
        End Property
        Public Property CheckStyle As DevExpress.XtraEditors.Controls.CheckStyles
    End Class

End Namespace

Namespace DevExpress.XtraEditors

    Public Class PanelControl
        Inherits Panel
        Implements ISupportInitialize
        Private mBorder As DevExpress.XtraEditors.Controls.BorderStyles = DevExpress.XtraEditors.Controls.BorderStyles.Default
        Public ReadOnly Property Appearance As New DevExpress.Utils.AppearanceObject
        Public ReadOnly Property LookAndFeel As New DevExpress.LookAndFeel.UserLookAndFeel
        Public Shadows Property BorderStyle As DevExpress.XtraEditors.Controls.BorderStyles
            Get
                Return mBorder
            End Get
            Set(ByVal value As DevExpress.XtraEditors.Controls.BorderStyles)
                mBorder = value
                MyBase.BorderStyle = If(value = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder, System.Windows.Forms.BorderStyle.None, System.Windows.Forms.BorderStyle.FixedSingle)
            End Set
        End Property
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>Push button (a Windows Forms Button, so it serves as a form's Accept/CancelButton).</summary>
    Public Class SimpleButton
        Inherits Button
        ''' <summary>
        ''' The tip is stored but never shown. A DevExpress SimpleButton shows its ToolTip when the
        ''' mouse rests over it.
        ''' </summary>
        Public Property ToolTip As String
    End Class

    ''' <summary>Text editor with buttons: a TextBox whose EditValue is its text.</summary>
    Public Class ButtonEdit
        Inherits TextBox
        ''' <summary>
        ''' Properties is kept apart from the TextBox. Its MaxLength and TextEditStyle neither limit
        ''' nor hide the text, its Buttons are not drawn, and there is no ButtonClick event. In
        ''' DevExpress these settings shape the editor itself.
        ''' </summary>
        Public ReadOnly Property Properties As New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
        ''' <summary>
        ''' Reading EditValue here always gives the text as a String. Setting DBNull throws on CStr.
        ''' A DevExpress ButtonEdit gives back the object it was set to.
        ''' </summary>
        Public Property EditValue As Object
            Get
                Return Text
            End Get
            Set(ByVal value As Object)
                Text = CStr(value)
            End Set
        End Property
    End Class

    ''' <summary>Drop-down list (a ComboBox with a fixed list).</summary>
    Public Class ComboBoxEdit
        Inherits ComboBox
        Public Sub New()
            ' The list is always fixed here, and the Properties settings never reach the ComboBox.
            ' Items come from ComboBox.Items. A DevExpress ComboBoxEdit lets text be typed unless
            ' its TextEditStyle says otherwise, and takes its items from Properties.Items.
            DropDownStyle = ComboBoxStyle.DropDownList
        End Sub
        Public ReadOnly Property Properties As New DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    End Class

    ''' <summary>Check box; Properties.Caption is its text.</summary>
    Public Class CheckEdit
        Inherits CheckBox
        Public ReadOnly Property Properties As New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
        Public Sub New()
            Properties.Owner = Me
        End Sub
        ''' <summary>
        ''' EditValue is always a Boolean here, and CBool throws on DBNull or on text that is not a
        ''' Boolean. A DevExpress CheckEdit maps EditValue through the ValueChecked and
        ''' ValueUnchecked of its Properties.
        ''' </summary>
        Public Property EditValue As Object
            Get
                Return Checked
            End Get
            Set(ByVal value As Object)
                Checked = CBool(value)
            End Set
        End Property
    End Class

End Namespace

Namespace DevExpress.XtraTab

    Public Class PageAppearance
        Public ReadOnly Property Header As New DevExpress.Utils.AppearanceObject
    End Class

    Public Class XtraTabPage
        Inherits TabPage
        Public ReadOnly Property Appearance As New PageAppearance
    End Class

    Public Class TabPageChangedEventArgs
        Inherits EventArgs
        Public Sub New(ByVal page As XtraTabPage)
            Me.Page = page
        End Sub
        Public ReadOnly Property Page As XtraTabPage
    End Class

    ''' <summary>Tab control; raises SelectedPageChanged whenever the selected page changes.</summary>
    Public Class XtraTabControl
        Inherits TabControl
        Implements ISupportInitialize
        Private mLastPage As XtraTabPage

        Public Event SelectedPageChanged(ByVal sender As Object, ByVal e As TabPageChangedEventArgs)

        Public Property SelectedTabPage As XtraTabPage
            Get
                Return TryCast(SelectedTab, XtraTabPage)
            End Get
            Set(ByVal value As XtraTabPage)
                If value Is Nothing Then Return
                SelectedTab = value
                CheckPageChanged()
            End Set
        End Property

        Public Property SelectedTabPageIndex As Integer
            Get
                Return SelectedIndex
            End Get
            Set(ByVal value As Integer)
                SelectedIndex = value
                CheckPageChanged()
            End Set
        End Property

        Protected Overrides Sub OnControlAdded(ByVal e As ControlEventArgs)
            MyBase.OnControlAdded(e)
            If mLastPage Is Nothing AndAlso TabCount > 0 Then mLastPage = TryCast(TabPages(0), XtraTabPage)
        End Sub

        Protected Overrides Sub OnSelectedIndexChanged(ByVal e As EventArgs)
            MyBase.OnSelectedIndexChanged(e)
            CheckPageChanged()
        End Sub

        Private Sub CheckPageChanged()
            Dim page As XtraTabPage = SelectedTabPage
            If page Is mLastPage OrElse page Is Nothing Then Return
            mLastPage = page
            RaiseEvent SelectedPageChanged(Me, New TabPageChangedEventArgs(page))
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace

Namespace DevExpress.XtraBars

    Public Enum BarLinkUserDefines
        None
    End Enum

    Public Enum BarItemPaintStyle
        CaptionInMenu
    End Enum

    Public Enum BarDockStyle
        Top
    End Enum

    Public Class BarShortcut
        Public Sub New(ByVal key As Keys)
            Me.Key = key
        End Sub
        Public ReadOnly Property Key As Keys
    End Class

    Public Class ItemClickEventArgs
        Inherits EventArgs
        Public Sub New(ByVal item As BarItem)
            Me.Item = item
        End Sub
        Public ReadOnly Property Item As BarItem
    End Class

    Public Class LinkPersistInfo
        Public Sub New(ByVal item As BarItem)
            Me.New(item, False)
        End Sub
        Public Sub New(ByVal item As BarItem, ByVal beginGroup As Boolean)
            Me.Item = item
            Me.BeginGroup = beginGroup
        End Sub
        ''' <summary>
        ''' userDefines and visible are ignored, so the link is always shown. In DevExpress a False
        ''' visible adds the link hidden.
        ''' </summary>
        Public Sub New(ByVal userDefines As BarLinkUserDefines, ByVal visible As Boolean, ByVal item As BarItem, ByVal beginGroup As Boolean)
            Me.New(item, beginGroup)
        End Sub
        Public ReadOnly Property Item As BarItem
        Public ReadOnly Property BeginGroup As Boolean
    End Class

    ''' <summary>
    ''' A command of a bar or menu. Each place that shows it holds a ToolStripItem that follows its
    ''' Caption, Glyph, Enabled and Visible; clicking that (or PerformClick) raises ItemClick.
    ''' </summary>
    Public Class BarItem
        Inherits Component
        Private mCaption As String = ""
        Private mGlyph As Image
        Private mEnabled As Boolean = True
        Private mVisible As Boolean = True
        Protected ReadOnly mUi As New List(Of ToolStripItem)

        Public Event ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs)

        Public Property Id As Integer
        Public Property Name As String
        Public Property ItemShortcut As BarShortcut
        ''' <summary>
        ''' PaintStyle is not applied, so a link on a bar shows both caption and glyph. In
        ''' DevExpress CaptionInMenu shows only the glyph on a bar and the caption in menus.
        ''' </summary>
        Public Property PaintStyle As BarItemPaintStyle

        Public Property Caption As String
            Get
                Return mCaption
            End Get
            Set(ByVal value As String)
                mCaption = value
                RefreshUi()
            End Set
        End Property

        Public Property Glyph As Image
            Get
                Return mGlyph
            End Get
            Set(ByVal value As Image)
                mGlyph = value
                RefreshUi()
            End Set
        End Property

        Public Property Enabled As Boolean
            Get
                Return mEnabled
            End Get
            Set(ByVal value As Boolean)
                mEnabled = value
                RefreshUi()
            End Set
        End Property

        Public Property Visible As Boolean
            Get
                Return mVisible
            End Get
            Set(ByVal value As Boolean)
                mVisible = value
                RefreshUi()
            End Set
        End Property

        ''' <summary>Image file of the glyph (set on the framework's NTS items); a file that can't be read leaves the glyph as it is.</summary>
        Public WriteOnly Property GlyphPath As String
            Set(ByVal value As String)
                Dim img As Image = SytaVan.NTSImages.LoadImage(value)
                If img IsNot Nothing Then Glyph = img
            End Set
        End Property

        ''' <summary>Does what a click on the item does (nothing while it is disabled).</summary>
        Public Overridable Sub PerformClick()
            If Not mEnabled Then Return
            RaiseEvent ItemClick(Me, New ItemClickEventArgs(Me))
        End Sub

        Friend Overridable Function CreateUi(ByVal onBar As Boolean) As ToolStripItem
            Dim t As ToolStripItem
            If onBar Then t = New ToolStripButton Else t = New ToolStripMenuItem
            AddHandler t.Click, Sub(s, e) PerformClick()
            mUi.Add(t)
            UpdateUi(t)
            Return t
        End Function

        Protected Overridable Sub UpdateUi(ByVal t As ToolStripItem)
            t.Text = mCaption
            t.ToolTipText = mCaption
            t.Image = mGlyph
            t.Enabled = mEnabled
            t.Visible = mVisible
        End Sub

        Protected Sub RefreshUi()
            For Each t As ToolStripItem In mUi
                UpdateUi(t)
            Next
        End Sub
    End Class

    ''' <summary>Item with a check state; a click flips Checked before ItemClick is raised.</summary>
    Public Class BarCheckItem
        Inherits BarItem
        Private mChecked As Boolean

        ''' <summary>
        ''' Setting Checked raises no event here. The DevExpress BarCheckItem raises CheckedChanged
        ''' whenever Checked changes.
        ''' </summary>
        Public Property Checked As Boolean
            Get
                Return mChecked
            End Get
            Set(ByVal value As Boolean)
                mChecked = value
                RefreshUi()
            End Set
        End Property

        Protected Overridable ReadOnly Property ToggleOnClick As Boolean
            Get
                Return True
            End Get
        End Property

        Public Overrides Sub PerformClick()
            If Not Enabled Then Return
            If ToggleOnClick Then Checked = Not Checked
            MyBase.PerformClick()
        End Sub

        Protected Overrides Sub UpdateUi(ByVal t As ToolStripItem)
            MyBase.UpdateUi(t)
            If TypeOf t Is ToolStripMenuItem Then CType(t, ToolStripMenuItem).Checked = mChecked
            If TypeOf t Is ToolStripButton Then CType(t, ToolStripButton).Checked = mChecked
        End Sub
    End Class

    ''' <summary>Item holding other items: a drop-down on a bar, a sub-menu in a menu.</summary>
    Public Class BarSubItem
        Inherits BarItem
        ' Each link added is shown at once in the places that show the item.
        Public ReadOnly Property LinksPersistInfo As DevExpress.Utils.ItemList(Of LinkPersistInfo)

        Public Sub New()
            LinksPersistInfo = New DevExpress.Utils.ItemList(Of LinkPersistInfo)(AddressOf LinkAdded)
        End Sub

        Private Sub LinkAdded(ByVal link As LinkPersistInfo)
            For Each t As ToolStripItem In mUi
                AddLink(CType(t, ToolStripDropDownItem).DropDownItems, link, False)
            Next
        End Sub

        Friend Shared Sub AddLink(ByVal items As ToolStripItemCollection, ByVal link As LinkPersistInfo, ByVal onBar As Boolean)
            If link.Item Is Nothing Then Return
            If link.BeginGroup AndAlso items.Count > 0 Then items.Add(New ToolStripSeparator)
            items.Add(link.Item.CreateUi(onBar))
        End Sub

        Friend Overrides Function CreateUi(ByVal onBar As Boolean) As ToolStripItem
            Dim t As ToolStripDropDownItem
            If onBar Then t = New ToolStripDropDownButton Else t = New ToolStripMenuItem
            mUi.Add(t)
            UpdateUi(t)
            For Each l As LinkPersistInfo In LinksPersistInfo
                AddLink(t.DropDownItems, l, False)
            Next
            Return t
        End Function
    End Class

    Public Class BarOptions
        Public Property AllowQuickCustomization As Boolean
        Public Property DisableClose As Boolean
        Public Property DrawDragBorder As Boolean
        Public Property UseWholeRow As Boolean
    End Class

    ''' <summary>A toolbar: its links are shown on a ToolStrip placed by the bar manager.</summary>
    Public Class Bar
        Inherits Component
        Friend ReadOnly ToolStrip As New ToolStrip
        Public ReadOnly Property OptionsBar As New BarOptions
        Public ReadOnly Property LinksPersistInfo As DevExpress.Utils.ItemList(Of LinkPersistInfo)
        Public Property BarName As String
        Public Property DockCol As Integer
        Public Property DockRow As Integer
        Public Property DockStyle As BarDockStyle
        Public Property Text As String

        Public Sub New()
            ToolStrip.GripStyle = ToolStripGripStyle.Hidden
            ToolStrip.Font = Control.DefaultFont
            ToolStrip.Dock = System.Windows.Forms.DockStyle.Fill
            LinksPersistInfo = New DevExpress.Utils.ItemList(Of LinkPersistInfo)(Sub(l) BarSubItem.AddLink(ToolStrip.Items, l, True))
        End Sub
    End Class

    ''' <summary>Strip along one edge of the form; the top one carries the bars.</summary>
    Public Class BarDockControl
        Inherits Panel
    End Class

    ''' <summary>Places its bars on the form (in the top dock control) and runs item shortcuts.</summary>
    Public Class BarManager
        Inherits Component
        Implements ISupportInitialize
        Private mForm As Control

        Public Sub New()
            Bars = New DevExpress.Utils.ItemList(Of Bar)(Sub(b) PlaceBars())
            DockControls = New DevExpress.Utils.ItemList(Of BarDockControl)(AddressOf DockControlAdded)
        End Sub

        Public ReadOnly Property Bars As DevExpress.Utils.ItemList(Of Bar)
        Public ReadOnly Property DockControls As DevExpress.Utils.ItemList(Of BarDockControl)
        Public ReadOnly Property Items As New DevExpress.Utils.ItemList(Of BarItem)
        Public Property AllowCustomization As Boolean
        Public Property MaxItemId As Integer

        Public Property Form As Control
            Get
                Return mForm
            End Get
            Set(ByVal value As Control)
                If mForm IsNot Nothing Then RemoveHandler mForm.KeyDown, AddressOf FormKeyDown
                mForm = value
                If mForm IsNot Nothing Then AddHandler mForm.KeyDown, AddressOf FormKeyDown
                PlaceBars()
            End Set
        End Property

        ' The designers add the dock controls in the order top, bottom, left, right.
        Private Sub DockControlAdded(ByVal d As BarDockControl)
            Dim docks As DockStyle() = {DockStyle.Top, DockStyle.Bottom, DockStyle.Left, DockStyle.Right}
            d.Dock = docks(Math.Min(DockControls.Count - 1, 3))
            d.Size = New Size(0, 0)
            PlaceBars()
        End Sub

        Private Sub PlaceBars()
            Dim target As Control = mForm
            For Each d As BarDockControl In DockControls
                If d.Dock = DockStyle.Top Then target = d
            Next
            If target Is Nothing Then Return
            For Each b As Bar In Bars
                If b.ToolStrip.Parent Is Nothing OrElse (b.ToolStrip.Parent IsNot target AndAlso TypeOf target Is BarDockControl) Then
                    If TypeOf target Is BarDockControl Then target.Height = Math.Max(b.ToolStrip.PreferredSize.Height, 25) Else b.ToolStrip.Dock = DockStyle.Top
                    target.Controls.Add(b.ToolStrip)
                End If
            Next
        End Sub

        ' Item shortcuts (e.g. F7) work when the form previews its keys.
        Private Sub FormKeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
            ' Only the KeyDown of the control set as Form is watched, so a shortcut runs only when
            ' that control receives the key. Only the first enabled item with that key runs. A
            ' DevExpress BarManager catches item shortcuts for the whole form on its own.
            For Each i As BarItem In Items
                If i.ItemShortcut IsNot Nothing AndAlso i.ItemShortcut.Key = e.KeyData AndAlso i.Enabled Then
                    e.Handled = True
                    i.PerformClick()
                    Return
                End If
            Next
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace

Namespace DevExpress.XtraGrid.Columns

    Public Class OptionsColumn
        Private ReadOnly mColumn As GridColumn
        Private mAllowEdit As Boolean = True
        Private mReadOnly As Boolean
        Private mAllowSort As DevExpress.Utils.DefaultBoolean = DevExpress.Utils.DefaultBoolean.Default
        Friend Sub New(ByVal column As GridColumn)
            mColumn = column
        End Sub
        Public Property AllowEdit As Boolean
            Get
                Return mAllowEdit
            End Get
            Set(ByVal value As Boolean)
                mAllowEdit = value
                mColumn.Changed(False)
            End Set
        End Property
        Public Property [ReadOnly] As Boolean
            Get
                Return mReadOnly
            End Get
            Set(ByVal value As Boolean)
                mReadOnly = value
                mColumn.Changed(False)
            End Set
        End Property
        Public Property AllowSort As DevExpress.Utils.DefaultBoolean
            Get
                Return mAllowSort
            End Get
            Set(ByVal value As DevExpress.Utils.DefaultBoolean)
                mAllowSort = value
                mColumn.Changed(False)
            End Set
        End Property
    End Class

    Public Class OptionsColumnFilter
        Public Property AllowFilter As Boolean
    End Class

    ''' <summary>
    ''' A column of a grid view: the data field it shows (FieldName), its header, visibility, order
    ''' and width. Changes show at once in the grid.
    ''' </summary>
    Public Class GridColumn
        Inherits Component
        Private mView As DevExpress.XtraGrid.Views.Grid.GridView
        Private mName As String = ""
        Private mCaption As String = ""
        Private mFieldName As String = ""
        Private mVisible As Boolean = True
        Private mVisibleIndex As Integer = -1
        Private mWidth As Integer = 75

        ' Editor settings the NTS column set-up gives (check values, combo list, format, length).
        Friend CheckedValue As Object
        Friend UncheckedValue As Object
        Friend ComboSource As DataTable
        Friend ComboDisplay As String = ""
        Friend ComboValue As String = ""
        Friend DisplayFormat As String = ""
        Friend MaxLength As Integer

        Public Sub New()
            OptionsColumn = New OptionsColumn(Me)
        End Sub

        Public ReadOnly Property AppearanceCell As New DevExpress.Utils.AppearanceObject
        Public ReadOnly Property OptionsColumn As OptionsColumn
        Public ReadOnly Property OptionsFilter As New OptionsColumnFilter
        Public Property FilterMode As DevExpress.XtraGrid.ColumnFilterMode
        Public Property CustomizationCaption As String

        Public Property Name As String
            Get
                Return mName
            End Get
            Set(ByVal value As String)
                mName = value
                Changed(False)
            End Set
        End Property

        Public Property Caption As String
            Get
                Return mCaption
            End Get
            Set(ByVal value As String)
                mCaption = value
                Changed(False)
            End Set
        End Property

        Public Property FieldName As String
            Get
                Return mFieldName
            End Get
            Set(ByVal value As String)
                mFieldName = value
                Changed(True)
            End Set
        End Property

        Public Property Visible As Boolean
            Get
                Return mVisible
            End Get
            Set(ByVal value As Boolean)
                If value = mVisible Then Return
                mVisible = value
                Changed(True)
            End Set
        End Property

        Public Property VisibleIndex As Integer
            Get
                Return mVisibleIndex
            End Get
            Set(ByVal value As Integer)
                If value = mVisibleIndex Then Return
                mVisibleIndex = value
                Changed(True)
            End Set
        End Property

        Public Property Width As Integer
            Get
                Return mWidth
            End Get
            Set(ByVal value As Integer)
                mWidth = value
                Changed(False)
            End Set
        End Property

        Friend Sub SetView(ByVal view As DevExpress.XtraGrid.Views.Grid.GridView)
            mView = view
        End Sub

        ''' <summary>Shows a change in the grid: order/visibility changes rebuild its columns.</summary>
        Friend Sub Changed(ByVal layout As Boolean)
            If mView IsNot Nothing Then mView.ColumnChanged(Me, layout)
        End Sub
    End Class

    ''' <summary>The columns of a view (a CollectionBase: FRMDKKONS_F casts it to one to enumerate it).</summary>
    Public Class GridColumnCollection
        Inherits CollectionBase
        Private ReadOnly mView As DevExpress.XtraGrid.Views.Grid.GridView
        Friend Sub New(ByVal view As DevExpress.XtraGrid.Views.Grid.GridView)
            mView = view
        End Sub
        ''' <summary>The column with this FieldName (or Name), Nothing if none.</summary>
        Default Public ReadOnly Property Item(ByVal fieldName As String) As GridColumn
            Get
                For Each c As GridColumn In List
                    If String.Equals(c.FieldName, fieldName, StringComparison.OrdinalIgnoreCase) Then Return c
                Next
                For Each c As GridColumn In List
                    If String.Equals(c.Name, fieldName, StringComparison.OrdinalIgnoreCase) Then Return c
                Next
                Return Nothing
            End Get
        End Property
        Public Sub AddRange(ByVal columns As GridColumn())
            For Each c As GridColumn In columns
                List.Add(c)
            Next
        End Sub
        Public Function Contains(ByVal column As GridColumn) As Boolean
            Return List.Contains(column)
        End Function
        Protected Overrides Sub OnInsertComplete(ByVal index As Integer, ByVal value As Object)
            CType(value, GridColumn).SetView(mView)
            mView.ColumnChanged(CType(value, GridColumn), True)
        End Sub
    End Class

End Namespace

Namespace DevExpress.XtraGrid.Views.Base

    Public Enum ShowFilterPanelMode
        Never
    End Enum

    ''' <summary>Arguments of a row update (the row is the view's NTSGetCurrentDataRow while it is raised).</summary>
    Public Class RowAllowEventArgs
        Inherits EventArgs
    End Class

    Public Class FocusedColumnChangedEventArgs
        Inherits EventArgs
        Public Sub New(ByVal focusedColumn As DevExpress.XtraGrid.Columns.GridColumn)
            Me.FocusedColumn = focusedColumn
        End Sub
        Public ReadOnly Property FocusedColumn As DevExpress.XtraGrid.Columns.GridColumn
    End Class

    Public Class RowCellCustomDrawEventArgs
        Inherits EventArgs
    End Class

    Public Class BaseView
        Inherits Component
        Implements ISupportInitialize
        Private mInit As Integer

        Public Property Name As String
        Public Property GridControl As DevExpress.XtraGrid.GridControl

        Friend ReadOnly Property Initializing As Boolean
            Get
                Return mInit > 0 OrElse (GridControl IsNot Nothing AndAlso GridControl.Initializing)
            End Get
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            mInit += 1
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            mInit -= 1
            If Not Initializing AndAlso GridControl IsNot Nothing AndAlso GridControl.MainView Is Me Then GridControl.SyncColumns()
        End Sub
    End Class

End Namespace

Namespace DevExpress.XtraGrid.Views.Grid

    Public Enum NewItemRowPosition
        Bottom
    End Enum

    Public Enum GroupFooterShowMode
        Hidden
        VisibleIfExpanded
    End Enum

    ''' <summary>
    ''' None of these view options is read by this grid. So there is never a group panel, filter
    ''' panel or new-item row, and columns keep their own Width. In DevExpress these options control
    ''' those parts, and ColumnAutoWidth stretches the columns to fill the view.
    ''' </summary>
    Public Class GridOptionsView
        Public Property ColumnAutoWidth As Boolean
        Public Property NewItemRowPosition As NewItemRowPosition
        Public Property ShowFilterPanelMode As DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode
        Public Property ShowGroupPanel As Boolean
    End Class

    Public Class GridOptionsFilter
        Public Property AllowFilterEditor As Boolean
    End Class

    Public Class GridOptionsNavigation
        Public Property EnterMoveNextColumn As Boolean
        Public Property UseTabKey As Boolean
    End Class

    Public Class GridOptionsSelection
        Public Property EnableAppearanceFocusedRow As Boolean
    End Class

    Public Class GridOptionsCustomization
        Public Property AllowRowSizing As Boolean
    End Class

    ''' <summary>
    ''' A view of rows in columns. The rows are those of the grid's data source in the view's own order
    ''' (a sort by a column header sorts the view, not the data source); a row handle is the row's index in
    ''' the view; the focused row is the data source's current row.
    ''' </summary>
    Public Class GridView
        Inherits DevExpress.XtraGrid.Views.Base.BaseView
        Private mFocusedColumn As DevExpress.XtraGrid.Columns.GridColumn
        ' The row whose update is being raised; the current row while handlers run.
        Protected mRowInUpdate As DataRow
        ' backcolor_<field> columns that give the back colour of the cells of <field>.
        Friend ReadOnly BackColorColumns As New HashSet(Of String)(StringComparer.OrdinalIgnoreCase)

        ' The module's handlers of this event are empty: it is declared for them and never raised.
        Public Event CustomDrawCell(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.RowCellCustomDrawEventArgs)

        Public Sub New()
            Columns = New DevExpress.XtraGrid.Columns.GridColumnCollection(Me)
        End Sub

        Public ReadOnly Property Columns As DevExpress.XtraGrid.Columns.GridColumnCollection
        Public Property ActiveFilterEnabled As Boolean
        Public ReadOnly Property OptionsView As New GridOptionsView
        Public ReadOnly Property OptionsNavigation As New GridOptionsNavigation
        Public ReadOnly Property OptionsCustomization As New GridOptionsCustomization
        Public ReadOnly Property OptionsFilter As New GridOptionsFilter
        Public ReadOnly Property OptionsSelection As New GridOptionsSelection
        Public Property GroupFooterShowMode As GroupFooterShowMode
        Public Property RowHeight As Integer

        Friend Function VisibleColumns() As List(Of DevExpress.XtraGrid.Columns.GridColumn)
            ' A visible column whose VisibleIndex is below zero is still shown here, after the
            ' others. In DevExpress a negative VisibleIndex hides the column, and Visible and
            ' VisibleIndex change together.
            Return Columns.Cast(Of DevExpress.XtraGrid.Columns.GridColumn)().Where(Function(c) c.Visible).OrderBy(Function(c) If(c.VisibleIndex < 0, Integer.MaxValue, c.VisibleIndex)).ToList()
        End Function

        ''' <summary>The focused column: the one last focused, else the first visible one.</summary>
        Public Property FocusedColumn As DevExpress.XtraGrid.Columns.GridColumn
            Get
                If mFocusedColumn IsNot Nothing AndAlso mFocusedColumn.Visible AndAlso Columns.Contains(mFocusedColumn) Then Return mFocusedColumn
                Return VisibleColumns().FirstOrDefault()
            End Get
            Set(ByVal value As DevExpress.XtraGrid.Columns.GridColumn)
                ChangeFocusedColumn(value)
                If GridControl IsNot Nothing Then GridControl.ShowFocusedCell()
            End Set
        End Property

        Friend Sub ChangeFocusedColumn(ByVal column As DevExpress.XtraGrid.Columns.GridColumn)
            Dim prev As DevExpress.XtraGrid.Columns.GridColumn = FocusedColumn
            mFocusedColumn = column
            If column IsNot prev Then OnFocusedColumnChanged(New DevExpress.XtraGrid.Views.Base.FocusedColumnChangedEventArgs(column))
        End Sub

        Protected Overridable Sub OnFocusedColumnChanged(ByVal e As DevExpress.XtraGrid.Views.Base.FocusedColumnChangedEventArgs)
        End Sub

        Protected Overridable Sub OnBeforeRowUpdate(ByVal e As DevExpress.XtraGrid.Views.Base.RowAllowEventArgs)
        End Sub

        ''' <summary>Whether the user may edit the cells of this column.</summary>
        Protected Friend Overridable Function CanEdit(ByVal column As DevExpress.XtraGrid.Columns.GridColumn) As Boolean
            Return column.OptionsColumn.AllowEdit AndAlso Not column.OptionsColumn.ReadOnly
        End Function

        ''' <summary>Sub-menu shown on a right click in the grid (none here).</summary>
        Protected Friend Overridable Function ContextMenuItem() As DevExpress.XtraBars.BarSubItem
            Return Nothing
        End Function

        Friend Sub ColumnChanged(ByVal column As DevExpress.XtraGrid.Columns.GridColumn, ByVal layout As Boolean)
            If Initializing OrElse GridControl Is Nothing OrElse GridControl.MainView IsNot Me Then Return
            If layout Then GridControl.SyncColumns() Else GridControl.RefreshColumn(column)
        End Sub

        ''' <summary>Applies a change of what may be edited to the grid's columns.</summary>
        Protected Sub UpdateEditable()
            If Not Initializing AndAlso GridControl IsNot Nothing AndAlso GridControl.MainView Is Me Then GridControl.RefreshColumns()
        End Sub

        Public ReadOnly Property RowCount As Integer
            Get
                If GridControl Is Nothing OrElse GridControl.Shown Is Nothing Then Return 0
                Return GridControl.Shown.Count
            End Get
        End Property

        ''' <summary>Row handle of the data source's current row, -1 when there is none.</summary>
        Public Property FocusedRowHandle As Integer
            Get
                ' When there is no row this gives -1. DevExpress returns
                ' GridControl.InvalidRowHandle in that case.
                If RowCount = 0 Then Return -1
                Return DevExpress.XtraGrid.GridControl.IndexOf(GridControl.Shown, TryCast(GridControl.List.Current, DataRowView))
            End Get
            Set(ByVal value As Integer)
                If value >= 0 AndAlso value < RowCount Then GridControl.List.Position = DevExpress.XtraGrid.GridControl.IndexOf(GridControl.List, GridControl.Shown(value))
            End Set
        End Property

        ''' <summary>The DataRow shown at this row handle, Nothing if none.</summary>
        Public Function GetDataRow(ByVal rowHandle As Integer) As DataRow
            If rowHandle < 0 OrElse rowHandle >= RowCount Then Return Nothing
            Return GridControl.Shown(rowHandle).Row
        End Function

        ''' <summary>The columns the view's rows are sorted by.</summary>
        Public ReadOnly Property SortedColumns As System.Collections.ObjectModel.ReadOnlyCollection(Of DevExpress.XtraGrid.Columns.GridColumn)
            Get
                Dim res As New List(Of DevExpress.XtraGrid.Columns.GridColumn)
                Dim sort As String = ""
                If GridControl IsNot Nothing AndAlso GridControl.Shown IsNot Nothing Then sort = GridControl.Shown.Sort
                For Each part As String In If(sort, "").Split(","c)
                    Dim field As String = part.Trim.Split(" "c)(0).Trim("["c, "]"c)
                    If field = "" Then Continue For
                    Dim c As DevExpress.XtraGrid.Columns.GridColumn = Columns(field)
                    If c IsNot Nothing Then res.Add(c)
                Next
                Return res.AsReadOnly
            End Get
        End Property

        ''' <summary>Shows again the values of the rows (after code changed them).</summary>
        Public Sub RefreshData()
            ' This only repaints the hosted grid. The DevExpress RefreshData reloads the rows from
            ' the data source.
            If GridControl IsNot Nothing Then GridControl.InnerGrid.Invalidate()
        End Sub

        ''' <summary>
        ''' Does what a user typing or ticking in a cell does: focuses the cell, and when the column
        ''' may be edited writes the value and commits the row. Returns False when it may not.
        ''' </summary>
        Public Function EditCell(ByVal rowHandle As Integer, ByVal fieldName As String, ByVal value As Object) As Boolean
            Dim c As DevExpress.XtraGrid.Columns.GridColumn = Columns(fieldName)
            If c Is Nothing OrElse GetDataRow(rowHandle) Is Nothing Then Return False
            FocusedRowHandle = rowHandle
            FocusedColumn = c
            If Not CanEdit(c) Then Return False
            GetDataRow(rowHandle)(c.FieldName) = If(value, DBNull.Value)
            RowEdited(rowHandle)
            Return True
        End Function

        ''' <summary>Commits an edited row and raises the update for it when it changed.</summary>
        Friend Sub RowEdited(ByVal rowHandle As Integer)
            If rowHandle < 0 OrElse rowHandle >= RowCount Then Return
            Dim drv As DataRowView = GridControl.Shown(rowHandle)
            If drv.IsEdit Then drv.EndEdit()
            If drv.Row.RowState = DataRowState.Unchanged OrElse drv.Row.RowState = DataRowState.Detached Then Return
            mRowInUpdate = drv.Row
            Try
                ' The update is raised after EndEdit has already committed the row, and the
                ' arguments carry no Allow, so a handler cannot refuse the update. DevExpress
                ' raises BeforeRowUpdate before the row is posted, and setting Allow to False
                ' keeps the row from being posted.
                OnBeforeRowUpdate(New DevExpress.XtraGrid.Views.Base.RowAllowEventArgs)
            Finally
                mRowInUpdate = Nothing
            End Try
        End Sub
    End Class

End Namespace

Namespace DevExpress.XtraGrid

    Public Enum ColumnFilterMode
        DisplayText
    End Enum

    ''' <summary>
    ''' Grid control: shows the rows of its DataSource (a DataTable, DataView or BindingSource) in
    ''' the columns of its MainView, on a hosted DataGridView (InnerGrid) bound to a view of its own
    ''' over the same rows (Shown), which a column header sorts. Cells are coloured from
    ''' the view's backcolor_* columns; edits are committed to the DataRow and raise the view's row
    ''' update.
    ''' </summary>
    Public Class GridControl
        Inherits Control
        Implements ISupportInitialize
        Private ReadOnly mGrid As New Griglia With {.Owner = Me}
        Private mMainView As DevExpress.XtraGrid.Views.Base.BaseView
        Private mDataSource As Object
        Private mList As BindingSource
        Private mShown As DataView
        Private mInit As Integer
        Private mSyncing As Boolean
        Private mMenuOwner As DevExpress.XtraBars.BarSubItem
        Private mMenu As ContextMenuStrip

        Public Sub New()
            mGrid.Dock = DockStyle.Fill
            mGrid.AutoGenerateColumns = False
            mGrid.AllowUserToAddRows = False
            mGrid.AllowUserToDeleteRows = False
            mGrid.RowHeadersVisible = False
            mGrid.MultiSelect = False
            mGrid.SelectionMode = DataGridViewSelectionMode.CellSelect
            Controls.Add(mGrid)
            AddHandler mGrid.CellFormatting, AddressOf GridCellFormatting
            AddHandler mGrid.CellParsing, AddressOf GridCellParsing
            AddHandler mGrid.CurrentCellChanged, AddressOf GridCurrentCellChanged
            AddHandler mGrid.CellClick, AddressOf GridCellClick
            AddHandler mGrid.CellValueChanged, AddressOf GridCellValueChanged
            AddHandler mGrid.CellPainting, AddressOf GridCellPainting
            AddHandler mGrid.DataError, Sub(s, e) e.ThrowException = False
            AddHandler mGrid.MouseDown, Sub(s, e) OnMouseDown(e)
            AddHandler mGrid.MouseMove, Sub(s, e) OnMouseMove(e)
            AddHandler mGrid.MouseUp, AddressOf GridMouseUp
            AddHandler mGrid.DoubleClick, Sub(s, e) OnDoubleClick(e)
        End Sub

        ''' <summary>The DataGridView that shows the rows.</summary>
        Friend ReadOnly Property InnerGrid As DataGridView
            Get
                Return mGrid
            End Get
        End Property

        Public ReadOnly Property EmbeddedNavigator As New Control
        Public ReadOnly Property ViewCollection As New DevExpress.Utils.ItemList(Of DevExpress.XtraGrid.Views.Base.BaseView)

        Public Property MainView As DevExpress.XtraGrid.Views.Base.BaseView
            Get
                Return mMainView
            End Get
            Set(ByVal value As DevExpress.XtraGrid.Views.Base.BaseView)
                mMainView = value
                If value IsNot Nothing Then value.GridControl = Me
                SyncColumns()
            End Set
        End Property

        Public Property DataSource As Object
            Get
                Return mDataSource
            End Get
            Set(ByVal value As Object)
                mDataSource = value
                If mList IsNot Nothing Then
                    RemoveHandler mList.DataSourceChanged, AddressOf ListSourceChanged
                    RemoveHandler mList.PositionChanged, AddressOf ListPositionChanged
                End If
                If value Is Nothing Then
                    mList = Nothing
                ElseIf TypeOf value Is BindingSource Then
                    mList = CType(value, BindingSource)
                Else
                    mList = New BindingSource(value, "")
                End If
                If mList IsNot Nothing Then
                    AddHandler mList.DataSourceChanged, AddressOf ListSourceChanged
                    AddHandler mList.PositionChanged, AddressOf ListPositionChanged
                End If
                mGrid.DataSource = Nothing
                SyncColumns()
            End Set
        End Property

        ' The BindingSource now lists another table: its fields are bound anew.
        Private Sub ListSourceChanged(ByVal sender As Object, ByVal e As EventArgs)
            SyncColumns()
        End Sub

        Private Sub ListPositionChanged(ByVal sender As Object, ByVal e As EventArgs)
            ShowFocusedCell()
        End Sub

        ''' <summary>The data source; its current row is the focused row.</summary>
        Friend ReadOnly Property List As BindingSource
            Get
                Return mList
            End Get
        End Property

        ''' <summary>The rows of the data source in the order the view shows them (Nothing when it lists no DataRows).</summary>
        Friend ReadOnly Property Shown As DataView
            Get
                Return mShown
            End Get
        End Property

        ''' <summary>Index in the list of the item that holds the row of drv, -1 if none.</summary>
        Friend Shared Function IndexOf(ByVal list As IList, ByVal drv As DataRowView) As Integer
            For i As Integer = 0 To list.Count - 1
                If drv IsNot Nothing AndAlso TryCast(list(i), DataRowView)?.Row Is drv.Row Then Return i
            Next
            Return -1
        End Function

        Friend ReadOnly Property Initializing As Boolean
            Get
                Return mInit > 0
            End Get
        End Property

        Private ReadOnly Property View As DevExpress.XtraGrid.Views.Grid.GridView
            Get
                Return TryCast(mMainView, DevExpress.XtraGrid.Views.Grid.GridView)
            End Get
        End Property

        Private Function Field(ByVal name As String) As PropertyDescriptor
            If mList Is Nothing OrElse name = "" Then Return Nothing
            Return mList.GetItemProperties(Nothing).Find(name, True)
        End Function

        Private Function ColumnOf(ByVal index As Integer) As DevExpress.XtraGrid.Columns.GridColumn
            If index < 0 OrElse index >= mGrid.Columns.Count Then Return Nothing
            Return TryCast(mGrid.Columns(index).Tag, DevExpress.XtraGrid.Columns.GridColumn)
        End Function

        ''' <summary>Rebuilds the shown columns from the view (visible ones in VisibleIndex order) and binds the rows.</summary>
        Friend Sub SyncColumns()
            If mInit > 0 OrElse (mMainView IsNot Nothing AndAlso mMainView.Initializing) Then Return
            mSyncing = True
            Try
                mGrid.DataSource = Nothing
                mGrid.Columns.Clear()
                If View IsNot Nothing Then
                    Dim shown As List(Of DevExpress.XtraGrid.Columns.GridColumn) = View.VisibleColumns()
                    For Each c As DevExpress.XtraGrid.Columns.GridColumn In shown
                        mGrid.Columns.Add(MakeColumn(c))
                    Next
                    For Each c As DevExpress.XtraGrid.Columns.GridColumn In View.Columns
                        If Not shown.Contains(c) Then mGrid.Columns.Add(MakeColumn(c))
                    Next
                End If
                ' The view of a new table keeps the sort where the table has its fields.
                Dim src As DataView = If(mList Is Nothing, Nothing, TryCast(mList.List, DataView))
                If src Is Nothing Then
                    mShown = Nothing
                ElseIf mShown Is Nothing OrElse mShown.Table IsNot src.Table Then
                    Dim sort As String = If(mShown Is Nothing, "", mShown.Sort)
                    ' The source view's RowFilter and RowStateFilter are copied only when the
                    ' table changes, and its Sort is not taken. A DevExpress grid shows the rows
                    ' its data source lists at each moment, in the source's order unless a column
                    ' is sorted.
                    mShown = New DataView(src.Table, src.RowFilter, "", src.RowStateFilter)
                    Try
                        mShown.Sort = sort
                    Catch ex As IndexOutOfRangeException
                    End Try
                End If
                mGrid.DataSource = mShown
            Finally
                mSyncing = False
            End Try
            ShowFocusedCell()
        End Sub

        ''' <summary>Values of a check column (ticked, not ticked); Nothing when the column is no check column.</summary>
        Private Function CheckValues(ByVal c As DevExpress.XtraGrid.Columns.GridColumn) As Object()
            If c.CheckedValue IsNot Nothing Then Return New Object() {c.CheckedValue, c.UncheckedValue}
            Dim pd As PropertyDescriptor = Field(c.FieldName)
            If pd IsNot Nothing AndAlso pd.PropertyType Is GetType(Boolean) Then Return New Object() {True, False}
            Return Nothing
        End Function

        ''' <summary>Whether the cell of a check column shows a tick.</summary>
        Private Function IsCellChecked(ByVal rowHandle As Integer, ByVal column As DevExpress.XtraGrid.Columns.GridColumn) As Boolean
            Dim cv As Object() = CheckValues(column)
            If cv Is Nothing OrElse mShown Is Nothing OrElse rowHandle < 0 OrElse rowHandle >= mShown.Count Then Return False
            Return mShown(rowHandle)(column.FieldName).ToString = cv(0).ToString
        End Function

        Private Function MakeColumn(ByVal c As DevExpress.XtraGrid.Columns.GridColumn) As DataGridViewColumn
            Dim dc As New DataGridViewTextBoxColumn
            dc.Tag = c
            ApplyColumn(dc, c)
            Return dc
        End Function

        Private Sub ApplyColumn(ByVal dc As DataGridViewColumn, ByVal c As DevExpress.XtraGrid.Columns.GridColumn)
            Dim pd As PropertyDescriptor = Field(c.FieldName)
            dc.Name = c.Name
            If pd IsNot Nothing Then dc.DataPropertyName = pd.Name
            dc.HeaderText = c.Caption
            dc.Width = Math.Max(c.Width, 5)
            dc.Visible = c.Visible
            dc.SortMode = If(c.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False, DataGridViewColumnSortMode.NotSortable, DataGridViewColumnSortMode.Automatic)
            dc.DefaultCellStyle.Format = c.DisplayFormat
            If TypeOf dc Is DataGridViewTextBoxColumn AndAlso c.MaxLength > 0 Then CType(dc, DataGridViewTextBoxColumn).MaxInputLength = c.MaxLength
            ' Check cells are ticked by a click (CellClick), never typed into.
            dc.ReadOnly = Not View.CanEdit(c) OrElse pd Is Nothing OrElse pd.IsReadOnly OrElse CheckValues(c) IsNot Nothing
        End Sub

        ''' <summary>Shows a change of one column that keeps the layout.</summary>
        Friend Sub RefreshColumn(ByVal c As DevExpress.XtraGrid.Columns.GridColumn)
            For i As Integer = 0 To mGrid.Columns.Count - 1
                If mGrid.Columns(i).Tag Is c Then
                    ApplyColumn(mGrid.Columns(i), c)
                    mGrid.InvalidateColumn(i)
                    Return
                End If
            Next
        End Sub

        Friend Sub RefreshColumns()
            For Each dc As DataGridViewColumn In mGrid.Columns
                ApplyColumn(dc, CType(dc.Tag, DevExpress.XtraGrid.Columns.GridColumn))
            Next
        End Sub

        ''' <summary>Moves the grid's current cell to the view's focused row and column.</summary>
        Friend Sub ShowFocusedCell()
            If View Is Nothing OrElse mShown Is Nothing OrElse mGrid.Rows.Count = 0 Then Return
            Dim fc As DevExpress.XtraGrid.Columns.GridColumn = View.FocusedColumn
            Dim pos As Integer = View.FocusedRowHandle
            If fc Is Nothing OrElse pos < 0 OrElse pos >= mGrid.Rows.Count Then Return
            For Each dc As DataGridViewColumn In mGrid.Columns
                If dc.Tag Is fc AndAlso dc.Visible Then
                    If mGrid.CurrentCell IsNot Nothing AndAlso mGrid.CurrentCell.ColumnIndex = dc.Index AndAlso mGrid.CurrentCell.RowIndex = pos Then Return
                    mSyncing = True
                    Try
                        mGrid.CurrentCell = mGrid.Rows(pos).Cells(dc.Index)
                    Finally
                        mSyncing = False
                    End Try
                    Return
                End If
            Next
        End Sub

        ' A click on a cell focuses its column first, so moving the focused row shows that column's cell.
        Private Sub GridCurrentCellChanged(ByVal sender As Object, ByVal e As EventArgs)
            If mSyncing OrElse View Is Nothing OrElse mGrid.CurrentCell Is Nothing Then Return
            Dim row As Integer = mGrid.CurrentCell.RowIndex
            Dim c As DevExpress.XtraGrid.Columns.GridColumn = ColumnOf(mGrid.CurrentCell.ColumnIndex)
            If c IsNot Nothing Then View.ChangeFocusedColumn(c)
            View.FocusedRowHandle = row
        End Sub

        ' A click on a check cell the view lets edit flips its value and commits the row.
        Private Sub GridCellClick(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs)
            Dim c As DevExpress.XtraGrid.Columns.GridColumn = ColumnOf(e.ColumnIndex)
            If c Is Nothing OrElse View Is Nothing OrElse e.RowIndex < 0 OrElse CheckValues(c) Is Nothing OrElse Not View.CanEdit(c) Then Return
            Dim cv As Object() = CheckValues(c)
            View.EditCell(e.RowIndex, c.FieldName, If(IsCellChecked(e.RowIndex, c), cv(1), cv(0)))
        End Sub

        Private Sub GridCellValueChanged(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs)
            If mSyncing OrElse View Is Nothing OrElse e.RowIndex < 0 Then Return
            Dim row As Integer = e.RowIndex
            ' Committed after the grid is done with the cell.
            If IsHandleCreated Then
                BeginInvoke(New Action(Sub() View.RowEdited(row)))
            Else
                View.RowEdited(row)
            End If
        End Sub

        ''' <summary>Back colour of a cell from the view's backcolor_&lt;field&gt; column (-1 = none).</summary>
        Private Function GetCellBackColor(ByVal rowHandle As Integer, ByVal column As DevExpress.XtraGrid.Columns.GridColumn) As Color
            Dim v As DevExpress.XtraGrid.Views.Grid.GridView = View
            If v Is Nothing OrElse column Is Nothing OrElse mShown Is Nothing OrElse rowHandle < 0 OrElse rowHandle >= mShown.Count Then Return Color.Empty
            Dim drv As DataRowView = mShown(rowHandle)
            Dim name As String = "backcolor_" & column.FieldName
            If Not v.BackColorColumns.Contains(name) OrElse Not drv.Row.Table.Columns.Contains(name) Then Return Color.Empty
            Dim o As Object = drv(name)
            If o Is Nothing OrElse IsDBNull(o) OrElse CInt(o) = -1 Then Return Color.Empty
            Return Color.FromArgb(CInt(o))
        End Function

        Private Function ComboRow(ByVal c As DevExpress.XtraGrid.Columns.GridColumn, ByVal fromColumn As String, ByVal value As Object) As DataRow
            If c.ComboSource Is Nothing OrElse value Is Nothing OrElse IsDBNull(value) Then Return Nothing
            If Not c.ComboSource.Columns.Contains(fromColumn) Then Return Nothing
            For Each r As DataRow In c.ComboSource.Rows
                If r(fromColumn).ToString = value.ToString Then Return r
            Next
            Return Nothing
        End Function

        Private Sub GridCellFormatting(ByVal sender As Object, ByVal e As DataGridViewCellFormattingEventArgs)
            Dim c As DevExpress.XtraGrid.Columns.GridColumn = ColumnOf(e.ColumnIndex)
            If c Is Nothing OrElse e.RowIndex < 0 Then Return
            Dim bc As Color = GetCellBackColor(e.RowIndex, c)
            If Not bc.IsEmpty Then e.CellStyle.BackColor = bc
            Dim r As DataRow = ComboRow(c, c.ComboValue, e.Value)
            If r IsNot Nothing AndAlso c.ComboSource.Columns.Contains(c.ComboDisplay) Then
                e.Value = r(c.ComboDisplay).ToString
                e.FormattingApplied = True
            End If
        End Sub

        Private Sub GridCellParsing(ByVal sender As Object, ByVal e As DataGridViewCellParsingEventArgs)
            Dim c As DevExpress.XtraGrid.Columns.GridColumn = ColumnOf(e.ColumnIndex)
            If c Is Nothing Then Return
            Dim r As DataRow = ComboRow(c, c.ComboDisplay, e.Value)
            If r IsNot Nothing Then
                e.Value = r(c.ComboValue)
                e.ParsingApplied = True
            End If
        End Sub

        Private Sub GridCellPainting(ByVal sender As Object, ByVal e As DataGridViewCellPaintingEventArgs)
            Dim c As DevExpress.XtraGrid.Columns.GridColumn = ColumnOf(e.ColumnIndex)
            If c Is Nothing OrElse e.RowIndex < 0 OrElse CheckValues(c) Is Nothing Then Return
            ' Check cell: background and borders, then a box ticked by the stored value.
            e.Paint(e.ClipBounds, DataGridViewPaintParts.Background Or DataGridViewPaintParts.Border Or DataGridViewPaintParts.SelectionBackground Or DataGridViewPaintParts.Focus)
            Dim sz As Integer = Math.Min(13, Math.Min(e.CellBounds.Width, e.CellBounds.Height) - 2)
            If sz > 4 Then
                Dim box As New Rectangle(e.CellBounds.X + (e.CellBounds.Width - sz) \ 2, e.CellBounds.Y + (e.CellBounds.Height - sz) \ 2, sz, sz)
                ControlPaint.DrawCheckBox(e.Graphics, box, If(IsCellChecked(e.RowIndex, c), ButtonState.Checked, ButtonState.Normal) Or ButtonState.Flat)
            End If
            e.Handled = True
        End Sub

        ' Right click: the view's sub-menu (NTSMenuContext) as a context menu.
        Private Sub GridMouseUp(ByVal sender As Object, ByVal e As MouseEventArgs)
            OnMouseUp(e)
            If e.Button <> MouseButtons.Right OrElse View Is Nothing Then Return
            Dim owner As DevExpress.XtraBars.BarSubItem = View.ContextMenuItem()
            If owner Is Nothing Then Return
            If owner IsNot mMenuOwner Then
                mMenuOwner = owner
                mMenu = New ContextMenuStrip With {.Font = Control.DefaultFont}
                For Each l As DevExpress.XtraBars.LinkPersistInfo In owner.LinksPersistInfo
                    DevExpress.XtraBars.BarSubItem.AddLink(mMenu.Items, l, False)
                Next
            End If
            mMenu.Show(mGrid, e.Location)
        End Sub

        ' The hosted grid: a sort moves the shown rows under the focused one, which stays the data source's current row.
        Private Class Griglia
            Inherits DataGridView
            Friend Owner As GridControl
            Public Overrides Sub Sort(ByVal dataGridViewColumn As DataGridViewColumn, ByVal direction As ListSortDirection)
                Owner.mSyncing = True
                Try
                    MyBase.Sort(dataGridViewColumn, direction)
                Finally
                    Owner.mSyncing = False
                End Try
                Owner.ShowFocusedCell()
            End Sub
        End Class

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            mInit += 1
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            mInit -= 1
            If mInit = 0 Then SyncColumns()
        End Sub
    End Class

End Namespace
