' Stand-in for the host application framework's NTS controls (grid, editors, buttons, panels, tabs,
' toolbar items), written from the callers in src/: only the members the module uses, on top of the
' DevExpress stand-in (stubs/DevExpress.vb). The NTSSetParam* set-ups keep what a control needs to
' show and edit its value (check values, combo lists, formats, lengths) and a text field's lookup
' table (for the standard zoom); the captions and the grid columns' lookup tables go unused.
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraBars
Imports DevExpress.XtraTab

Namespace SytaVan

    Friend Module NTSImages
        ''' <summary>The image in this file, Nothing when there is none or it can't be read.</summary>
        Friend Function LoadImage(ByVal path As String) As Image
            If String.IsNullOrEmpty(path) OrElse Not System.IO.File.Exists(path) Then Return Nothing
            Try
                Return Image.FromFile(path)
            Catch ex As Exception
                Return Nothing
            End Try
        End Function
    End Module

    ' ---------------------------------------------------------------------------------------------
    ' Grid
    ' ---------------------------------------------------------------------------------------------

    Public Class NTSGrid
        Inherits GridControl

        ''' <summary>The data of the last drag started from the grid (its drop targets are other programs of the application).</summary>
        Public Property NTSDatiTrascinati As Object

        Public Shadows Function DoDragDrop(ByVal data As Object, ByVal allowedEffects As DragDropEffects) As DragDropEffects
            NTSDatiTrascinati = data
            ' The drag loop waits for the mouse button's release: like the modal boxes, only with a user at the screen.
            If Not CLE__APP.bInterattivo Then Return DragDropEffects.None
            Return MyBase.DoDragDrop(data, allowedEffects)
        End Function
    End Class

    ''' <summary>
    ''' Grid view of the framework: editing switched on and off as a whole (Enabled) and per column
    ''' (NTSGridColumn.Enabled), the DataRow of the focused row, cell colours from backcolor_* columns,
    ''' and the events NTSFocusedColumnChanged and NTSBeforeRowUpdate.
    ''' </summary>
    Public Class NTSGridView
        Inherits GridView
        Private mEnabled As Boolean = True
        Private mAllowUpdate As Boolean = True

        Public Event NTSFocusedColumnChanged(ByVal sender As Object, ByVal e As FocusedColumnChangedEventArgs)
        Public Event NTSBeforeRowUpdate(ByVal sender As Object, ByVal e As RowAllowEventArgs)

        Public Property NTSAllowInsert As Boolean
        Public Property NTSAllowDelete As Boolean
        Public Property MinRowHeight As Integer
        Public Property NTSMenuContext As NTSBarSubItem

        ''' <summary>Whether the cells of the view may be edited (each column also by its Enabled).</summary>
        Public Property Enabled As Boolean
            Get
                Return mEnabled
            End Get
            Set(ByVal value As Boolean)
                mEnabled = value
                UpdateEditable()
            End Set
        End Property

        Public Property NTSAllowUpdate As Boolean
            Get
                Return mAllowUpdate
            End Get
            Set(ByVal value As Boolean)
                mAllowUpdate = value
                UpdateEditable()
            End Set
        End Property

        ''' <summary>True while the view's grid has the input focus.</summary>
        Public ReadOnly Property Focused As Boolean
            Get
                Return GridControl IsNot Nothing AndAlso GridControl.ContainsFocus
            End Get
        End Property

        Public Sub NTSSetParam(ByVal oMenu As CLE__MENU, ByVal strCaption As String)
        End Sub

        ''' <summary>The DataRow of the focused row (of the row being updated while NTSBeforeRowUpdate runs), Nothing if none.</summary>
        Public Function NTSGetCurrentDataRow() As DataRow
            If mRowInUpdate IsNot Nothing Then Return mRowInUpdate
            Return GetDataRow(FocusedRowHandle)
        End Function

        ''' <summary>The column strColumn ("backcolor_&lt;field&gt;", an ARGB Integer, -1 = none) colours the cells of &lt;field&gt;.</summary>
        Public Sub AddColumnBackColor(ByVal strColumn As String)
            BackColorColumns.Add(strColumn)
            RefreshData()
        End Sub

        Protected Friend Overrides Function CanEdit(ByVal column As GridColumn) As Boolean
            Dim nc As NTSGridColumn = TryCast(column, NTSGridColumn)
            Return MyBase.CanEdit(column) AndAlso mEnabled AndAlso mAllowUpdate AndAlso (nc Is Nothing OrElse nc.Enabled)
        End Function

        Protected Friend Overrides Function ContextMenuItem() As BarSubItem
            Return NTSMenuContext
        End Function

        Protected Overrides Sub OnFocusedColumnChanged(ByVal e As FocusedColumnChangedEventArgs)
            RaiseEvent NTSFocusedColumnChanged(Me, e)
        End Sub

        Protected Overrides Sub OnBeforeRowUpdate(ByVal e As RowAllowEventArgs)
            RaiseEvent NTSBeforeRowUpdate(Me, e)
        End Sub
    End Class

    ''' <summary>Grid column of the framework: Enabled (editable) and the NTSSetParam* set-ups by kind of value.</summary>
    Public Class NTSGridColumn
        Inherits GridColumn
        Private mEnabled As Boolean = True

        Public Property NTSRepositoryComboBox As RepositoryItemComboBox
        Public Property NTSRepositoryItemCheck As RepositoryItemCheckEdit
        Public Property NTSRepositoryItemMemo As RepositoryItemMemoEdit
        Public Property NTSRepositoryItemText As RepositoryItemTextEdit
        Public Property ArtiPerFase As NTSGridColumn
        Public Property CliePerDestdiv As NTSGridColumn

        Public Property Enabled As Boolean
            Get
                Return mEnabled
            End Get
            Set(ByVal value As Boolean)
                mEnabled = value
                Changed(False)
            End Set
        End Property

        Public Sub NTSSetParamSTR(ByVal oMenu As CLE__MENU, ByVal strCaption As String, ByVal nMaxLen As Integer, ByVal bFlag As Boolean, Optional ByVal bMemo As Boolean = False)
            MaxLength = nMaxLen
            Changed(False)
        End Sub

        Public Sub NTSSetParamSTRTabe(ByVal oMenu As CLE__MENU, ByVal strCaption As String, ByVal nTabella As Integer, Optional ByVal bFlag As Boolean = False)
        End Sub

        Public Sub NTSSetParamNUM(ByVal oMenu As CLE__MENU, ByVal strCaption As String, ByVal strFormat As String, ByVal nLen As Integer, Optional ByVal dMin As Decimal = 0, Optional ByVal dMax As Decimal = 0)
            DisplayFormat = strFormat
            Changed(False)
        End Sub

        Public Sub NTSSetParamNUMTabe(ByVal oMenu As CLE__MENU, ByVal strCaption As String, ByVal nTabella As Integer)
        End Sub

        Public Sub NTSSetParamDATA(ByVal oMenu As CLE__MENU, ByVal strCaption As String, ByVal bFlag As Boolean)
            DisplayFormat = "dd/MM/yyyy"
            Changed(False)
        End Sub

        ''' <summary>Check column storing strChecked / strUnchecked.</summary>
        Public Sub NTSSetParamCHK(ByVal oMenu As CLE__MENU, ByVal strCaption As String, ByVal strChecked As String, ByVal strUnchecked As String)
            CheckedValue = strChecked
            UncheckedValue = strUnchecked
            Changed(False)
        End Sub

        ''' <summary>Combo column: shows strDisplay of the dtValues row whose strValue is the cell's value.</summary>
        Public Sub NTSSetParamCMB(ByVal oMenu As CLE__MENU, ByVal strCaption As String, ByVal dtValues As DataTable, ByVal strDisplay As String, ByVal strValue As String)
            ComboSource = dtValues
            ComboDisplay = strDisplay
            ComboValue = strValue
            Changed(False)
        End Sub
    End Class

    ' ---------------------------------------------------------------------------------------------
    ' Editors
    ' ---------------------------------------------------------------------------------------------

    ''' <summary>Text field of the framework (base of the string, number and date fields).</summary>
    Public Class NTSTextBox
        Inherits ButtonEdit
        Public Property NTSDbField As String
        Public Property NTSForzaVisZoom As Boolean
        Public Property NTSOldValue As String
        ''' <summary>Lookup table of the field's code (0 = none) and the named zoom it opens.</summary>
        Public Property NTSTabella As Integer
        Public Property NTSZoom As String = ""

        Public Sub NTSSetParamTabe(ByVal oMenu As CLE__MENU, ByVal strCaption As String, ByVal nTabella As Integer, Optional ByVal bFlag As Boolean = False)
            NTSTabella = nTabella
        End Sub

        Public Sub NTSSetParamZoom(ByVal strZoom As String)
            NTSZoom = strZoom
        End Sub
    End Class

    Public Class NTSTextBoxStr
        Inherits NTSTextBox
        Public Property TextStr As String
            Get
                Return Text
            End Get
            Set(ByVal value As String)
                Text = value
            End Set
        End Property

        Public Sub NTSSetParam(ByVal oMenu As CLE__MENU, ByVal strCaption As String, ByVal nMaxLen As Integer, Optional ByVal bFlag As Boolean = False)
            If nMaxLen > 0 Then MaxLength = nMaxLen
        End Sub
    End Class

    Public Class NTSTextBoxNum
        Inherits NTSTextBox
        Public Property NTSFormat As String = "0"

        Public Property TextDec As Decimal
            Get
                Dim d As Decimal
                Decimal.TryParse(Text, d)
                Return d
            End Get
            Set(ByVal value As Decimal)
                Text = value.ToString(NTSFormat)
            End Set
        End Property

        Public Property TextInt As Integer
            Get
                Return CInt(Math.Truncate(TextDec))
            End Get
            Set(ByVal value As Integer)
                Text = value.ToString
            End Set
        End Property
    End Class

    Public Class NTSTextBoxData
        Inherits NTSTextBox
        Public Property TextData As Date
            Get
                Dim d As Date
                If Date.TryParseExact(Text, "dd/MM/yyyy", Globalization.CultureInfo.InvariantCulture, Globalization.DateTimeStyles.None, d) Then Return d
                If Date.TryParse(Text, d) Then Return d
                Return New Date(1900, 1, 1)
            End Get
            Set(ByVal value As Date)
                Text = value.ToString("dd/MM/yyyy", Globalization.CultureInfo.InvariantCulture)
            End Set
        End Property

        Public Sub NTSSetParam(ByVal oMenu As CLE__MENU, ByVal strCaption As String, ByVal bFlag As Boolean)
        End Sub
    End Class

    ''' <summary>
    ''' Drop-down list filled from a DataSource (DataTable or DataView): shows DisplayMember, and its
    ''' SelectedValue is the ValueMember of the selected row. SelectedValueChanged is raised when the
    ''' selected value changes (not when the list is filled).
    ''' </summary>
    Public Class NTSComboBox
        Inherits ComboBoxEdit
        Private mSource As Object
        Private mDisplay As String = ""
        Private mValueMember As String = ""
        Private ReadOnly mValues As New List(Of Object)
        Private mLastValue As Object
        Private mFilling As Boolean

        Public Shadows Event SelectedValueChanged(ByVal sender As Object, ByVal e As EventArgs)

        Public Property NTSDbField As String

        Public Shadows Property DataSource As Object
            Get
                Return mSource
            End Get
            Set(ByVal value As Object)
                mSource = value
                Fill()
            End Set
        End Property

        Public Shadows Property DisplayMember As String
            Get
                Return mDisplay
            End Get
            Set(ByVal value As String)
                mDisplay = If(value, "")
                Fill()
            End Set
        End Property

        Public Shadows Property ValueMember As String
            Get
                Return mValueMember
            End Get
            Set(ByVal value As String)
                mValueMember = If(value, "")
                Fill()
            End Set
        End Property

        Public Shadows Property SelectedValue As Object
            Get
                If SelectedIndex < 0 OrElse SelectedIndex >= mValues.Count Then Return Nothing
                Return mValues(SelectedIndex)
            End Get
            Set(ByVal value As Object)
                Dim s As String = If(value Is Nothing, "", value.ToString)
                SelectedIndex = mValues.FindIndex(Function(v) If(v Is Nothing, "", v.ToString) = s)
            End Set
        End Property

        Public Sub NTSSetParam(ByVal strCaption As String)
        End Sub

        Private Sub Fill()
            mFilling = True
            Try
                Items.Clear()
                mValues.Clear()
                Dim rows As IEnumerable = Nothing
                If TypeOf mSource Is DataTable Then
                    rows = CType(mSource, DataTable).DefaultView
                ElseIf TypeOf mSource Is IEnumerable Then
                    rows = CType(mSource, IEnumerable)
                End If
                If rows IsNot Nothing Then
                    For Each r As Object In rows
                        Dim drv As DataRowView = TryCast(r, DataRowView)
                        Dim disp As Object = r
                        Dim val As Object = r
                        If drv IsNot Nothing AndAlso mDisplay <> "" AndAlso drv.Row.Table.Columns.Contains(mDisplay) Then disp = drv(mDisplay)
                        If drv IsNot Nothing AndAlso mValueMember <> "" AndAlso drv.Row.Table.Columns.Contains(mValueMember) Then val = drv(mValueMember)
                        Items.Add(If(disp Is Nothing, "", disp.ToString))
                        mValues.Add(val)
                    Next
                End If
                If Items.Count > 0 Then SelectedIndex = 0
            Finally
                mFilling = False
            End Try
            mLastValue = SelectedValue
        End Sub

        Protected Overrides Sub OnSelectedIndexChanged(ByVal e As EventArgs)
            MyBase.OnSelectedIndexChanged(e)
            If mFilling Then Return
            Dim v As Object = SelectedValue
            If Object.Equals(v, mLastValue) Then Return
            mLastValue = v
            RaiseEvent SelectedValueChanged(Me, EventArgs.Empty)
        End Sub
    End Class

    Public Class NTSCheckBox
        Inherits CheckEdit
        Public Property NTSCheckValue As String
        Public Property NTSUnCheckValue As String

        Public Sub NTSSetParam(ByVal oMenu As CLE__MENU, ByVal strCaption As String, ByVal strCheckValue As String, ByVal strUnCheckValue As String)
            NTSCheckValue = strCheckValue
            NTSUnCheckValue = strUnCheckValue
        End Sub
    End Class

    ''' <summary>Option button: checking one unchecks the other NTSRadioButtons of the same container.</summary>
    Public Class NTSRadioButton
        Inherits CheckEdit
        Public Property NTSCheckValue As String

        Public Sub NTSSetParam(ByVal oMenu As CLE__MENU, ByVal strCaption As String, ByVal strCheckValue As String)
            NTSCheckValue = strCheckValue
        End Sub

        Protected Overrides Sub OnCheckedChanged(ByVal e As EventArgs)
            If Checked AndAlso Parent IsNot Nothing Then
                For Each c As Control In Parent.Controls
                    If TypeOf c Is NTSRadioButton AndAlso c IsNot Me Then CType(c, NTSRadioButton).Checked = False
                Next
            End If
            MyBase.OnCheckedChanged(e)
        End Sub

        ' A click on the checked option leaves it checked.
        Protected Overrides Sub OnClick(ByVal e As EventArgs)
            If Not Checked Then MyBase.OnClick(e)
        End Sub
    End Class

    ' ---------------------------------------------------------------------------------------------
    ' Buttons, labels, containers
    ' ---------------------------------------------------------------------------------------------

    Public Class NTSButton
        Inherits SimpleButton
        Public Property ImageText As String
        Public Property NTSContextMenu As ContextMenuStrip

        ''' <summary>Image file of the button; a file that can't be read leaves the image as it is.</summary>
        Public WriteOnly Property ImagePath As String
            Set(ByVal value As String)
                Dim img As Image = LoadImage(value)
                If img IsNot Nothing Then Image = img
            End Set
        End Property
    End Class

    Public Class NTSLabel
        Inherits Label
        Public Property NTSDbField As String
        Public Property Tooltip As String
    End Class

    Public Class NTSPanel
        Inherits PanelControl
        Public Property NTSActiveTrasparency As Boolean
    End Class

    Public Class NTSTabControl
        Inherits XtraTabControl
    End Class

    Public Class NTSTabPage
        Inherits XtraTabPage
        Public Property Enable As Boolean
            Get
                Return Enabled
            End Get
            Set(ByVal value As Boolean)
                Enabled = value
            End Set
        End Property
    End Class

    Public Class NTSSplitter
        Inherits Splitter
    End Class

    ' ---------------------------------------------------------------------------------------------
    ' Toolbar
    ' ---------------------------------------------------------------------------------------------

    Public Class NTSBarManager
        Inherits BarManager
    End Class

    Public Class NTSBar
        Inherits Bar
        ''' <summary>Each item of the bar shows its caption as tooltip.</summary>
        Public Sub NTSSetToolTip()
            For Each t As ToolStripItem In ToolStrip.Items
                t.ToolTipText = t.Text
            Next
        End Sub
    End Class

    ''' <summary>Menu command; with NTSIsCheckBox a click flips Checked before ItemClick.</summary>
    Public Class NTSBarMenuItem
        Inherits BarCheckItem
        Public Property NTSIsCheckBox As Boolean

        Protected Overrides ReadOnly Property ToggleOnClick As Boolean
            Get
                Return NTSIsCheckBox
            End Get
        End Property
    End Class

    Public Class NTSBarSubItem
        Inherits BarSubItem
    End Class

    Public Class NTSBarButtonItem
        Inherits BarItem
    End Class

End Namespace
