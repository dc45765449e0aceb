' Stand-in for Syncfusion.WinForms.DataGrid (SfDataGrid, its columns, styles, events and selection
' controller) and Syncfusion.Data (RecordEntry, the grid's view) (Syncfusion is not served by a registry
' here): a WinForms DataGridView that shows its DataSource with the columns given (MappingName is the bound
' property, HeaderText the caption), raises CellDoubleClick and CellCheckBoxClick with the grid's own event
' arguments (row 0 is the header row, records start at 1), and offers View.Records/AddNew/CommitNew over
' the bound list. Looks are plain properties; a column's header colours go to its header cell.
Imports System.Collections
Imports System.ComponentModel
Imports System.Drawing
Imports System.Windows.Forms

Namespace Syncfusion.Data
    Public Enum NewItemPlaceholderPosition
        None
        AtBeginning
        AtEnd
    End Enum

    Public Class RecordEntry
        Public Sub New(data As Object)
            Me.Data = data
        End Sub
        Public ReadOnly Property Data As Object
    End Class

    ''' <summary>The records of a grid's bound list; Clear empties the list itself.</summary>
    Public Class RecordsList
        Implements IEnumerable
        Private ReadOnly _view As CollectionView
        Friend Sub New(view As CollectionView)
            _view = view
        End Sub
        Public Sub Clear()
            Dim list = _view.SourceList()
            If TypeOf list Is DataView Then
                CType(list, DataView).Table.Clear()
            ElseIf list IsNot Nothing Then
                CObj(list).Clear() ' late bound, so a list's own Clear runs
            End If
            _view.Rebind()
        End Sub
        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Dim items As New List(Of RecordEntry)
            Dim list = _view.SourceList()
            If list IsNot Nothing Then
                For Each item In list
                    items.Add(New RecordEntry(item))
                Next
            End If
            Return items.GetEnumerator()
        End Function
    End Class

    ''' <summary>The view of a grid over its bound list.</summary>
    Public Class CollectionView
        Private ReadOnly _grid As DataGridView
        Public Sub New(grid As DataGridView)
            _grid = grid
            Records = New RecordsList(Me)
        End Sub
        Public ReadOnly Property Records As RecordsList

        Friend Function SourceList() As IList
            Dim ds = _grid.DataSource
            If TypeOf ds Is IListSource Then Return CType(ds, IListSource).GetList()
            Return TryCast(ds, IList)
        End Function

        Friend Sub Rebind()
            Dim ds = _grid.DataSource
            _grid.DataSource = Nothing
            _grid.DataSource = ds
        End Sub

        ''' <summary>Adds a new item of the list's item type to the bound list and returns it.</summary>
        Public Function AddNew() As Object
            Dim list = SourceList()
            If list Is Nothing Then Return Nothing
            If TypeOf list Is IBindingList AndAlso CType(list, IBindingList).AllowNew Then Return CType(list, IBindingList).AddNew()
            Dim itemType As Type = Nothing
            For Each i In list.GetType().GetInterfaces()
                If i.IsGenericType AndAlso i.GetGenericTypeDefinition() Is GetType(IList(Of )) Then itemType = i.GetGenericArguments()(0)
            Next
            If itemType Is Nothing Then Return Nothing
            Dim item = Activator.CreateInstance(itemType)
            CObj(list).Add(item) ' late bound, so a list's own Add runs
            Return item
        End Function

        Public Sub CommitNew()
            Rebind()
        End Sub
    End Class
End Namespace

Namespace Syncfusion.WinForms.DataGrid.Enums
    Public Enum AutoSizeColumnsMode
        None
        Fill
    End Enum

    Public Enum GridSelectionMode
        None
        [Single]
        Multiple
        Extended
    End Enum

    Public Enum NavigationMode
        Cell
        Row
    End Enum
End Namespace

Namespace Syncfusion.WinForms.DataGrid.Styles
    Public Class GridFontInfo
        Public Sub New()
        End Sub
        Public Sub New(font As Font)
            Facename = font.Name
            Bold = font.Bold
        End Sub
        Public Property Bold As Boolean
        Public Property Facename As String
    End Class

    Public Class HeaderCellStyle
        Private ReadOnly _cell As DataGridViewCellStyle
        Public Sub New(cell As DataGridViewCellStyle)
            _cell = cell
        End Sub
        Public Property BackColor As Color
            Get
                Return _cell.BackColor
            End Get
            Set(value As Color)
                _cell.BackColor = value
            End Set
        End Property
        Public Property TextColor As Color
            Get
                Return _cell.ForeColor
            End Get
            Set(value As Color)
                _cell.ForeColor = value
            End Set
        End Property
        Public Property FilterIconColor As Color
        Public ReadOnly Property Font As New GridFontInfo
    End Class

    Public Class CheckBoxStyleInfo
        Public Property CheckedBorderColor As Color
        Public Property UncheckedBorderColor As Color
    End Class

    Public Class GroupDropAreaItemStyleInfo
        Public Property BackColor As Color
        Public Property Font As GridFontInfo
        Public Property TextColor As Color
    End Class

    Public Class GroupDropAreaStyleInfo
        Public Property BackColor As Color
        Public Property TextColor As Color
    End Class

    Public Class RowHeaderStyleInfo
        Public Property SelectionMarkerColor As Color
    End Class

    Public Class DataGridStyle
        Public ReadOnly Property CheckBoxStyle As New CheckBoxStyleInfo
        Public ReadOnly Property GroupDropAreaItemStyle As New GroupDropAreaItemStyleInfo
        Public ReadOnly Property GroupDropAreaStyle As New GroupDropAreaStyleInfo
        Public ReadOnly Property RowHeaderStyle As New RowHeaderStyleInfo
    End Class
End Namespace

Namespace Syncfusion.WinForms.DataGrid.Events
    Public Class CellClickEventArgs
        Inherits EventArgs
        Public Sub New(rowIndex As Integer, column As GridColumn, record As Object)
            Me.RowIndex = rowIndex
            Me.Column = column
            Me.Record = record
        End Sub
        Public ReadOnly Property RowIndex As Integer
        Public ReadOnly Property Column As GridColumn
        Public ReadOnly Property Record As Object
    End Class

    Public Class CellCheckBoxClickEventArgs
        Inherits CancelEventArgs
        Public Sub New(rowIndex As Integer, column As GridColumn, record As Object, newValue As CheckState)
            Me.RowIndex = rowIndex
            Me.Column = column
            Me.Record = record
            Me.NewValue = newValue
        End Sub
        Public ReadOnly Property RowIndex As Integer
        Public ReadOnly Property Column As GridColumn
        Public ReadOnly Property Record As Object
        Public ReadOnly Property NewValue As CheckState
    End Class

    Public Delegate Sub CellClickEventHandler(sender As Object, e As CellClickEventArgs)
    Public Delegate Sub CellCheckBoxClickEventHandler(sender As Object, e As CellCheckBoxClickEventArgs)
End Namespace

Namespace Syncfusion.WinForms.DataGrid.Interactivity
    Public Class RowSelectionController
        Private ReadOnly _grid As SfDataGrid
        Public Sub New(grid As SfDataGrid)
            _grid = grid
        End Sub
        ''' <summary>Ctrl+A selects every row.</summary>
        Protected Overridable Sub HandleKeyOperations(args As KeyEventArgs)
            If args.Control AndAlso args.KeyCode = Keys.A Then _grid.SelectAll()
        End Sub
    End Class
End Namespace

Namespace Syncfusion.WinForms.DataGrid
    ''' <summary>A grid column bound to the property named by MappingName.</summary>
    Public MustInherit Class GridColumn
        Inherits DataGridViewColumn

        Protected Sub New(template As DataGridViewCell)
            MyBase.New(template)
            HeaderStyle = New Styles.HeaderCellStyle(HeaderCell.Style)
        End Sub

        Public Property MappingName As String
            Get
                Return DataPropertyName
            End Get
            Set(value As String)
                DataPropertyName = value
                Name = value
            End Set
        End Property
        Public Overridable Property AllowEditing As Boolean
            Get
                Return Not [ReadOnly]
            End Get
            Set(value As Boolean)
                [ReadOnly] = Not value
            End Set
        End Property
        Public Property AllowResizing As Boolean
            Get
                Return Resizable <> DataGridViewTriState.False
            End Get
            Set(value As Boolean)
                Resizable = If(value, DataGridViewTriState.True, DataGridViewTriState.False)
            End Set
        End Property
        Public Property NullDisplayText As String
            Get
                Return Convert.ToString(DefaultCellStyle.NullValue)
            End Get
            Set(value As String)
                DefaultCellStyle.NullValue = value
            End Set
        End Property
        Public Property AllowDragging As Boolean
        Public Property AllowFiltering As Boolean
        Public Property AllowGrouping As Boolean
        Public Property ShowToolTip As Boolean
        Public ReadOnly Property HeaderStyle As Styles.HeaderCellStyle
    End Class

    Public Class GridTextColumn
        Inherits GridColumn
        Public Sub New()
            MyBase.New(New DataGridViewTextBoxCell())
        End Sub
    End Class

    Public Class GridNumericColumn
        Inherits GridColumn
        Private _mode As Syncfusion.WinForms.Input.Enums.FormatMode
        Public Sub New()
            MyBase.New(New DataGridViewTextBoxCell())
            DefaultCellStyle.Format = "N2"
        End Sub
        Public Property FormatMode As Syncfusion.WinForms.Input.Enums.FormatMode
            Get
                Return _mode
            End Get
            Set(value As Syncfusion.WinForms.Input.Enums.FormatMode)
                _mode = value
                DefaultCellStyle.Format = If(value = Input.Enums.FormatMode.Currency, "C2", If(value = Input.Enums.FormatMode.Percent, "P2", "N2"))
            End Set
        End Property
    End Class

    Public Class GridDateTimeColumn
        Inherits GridColumn
        Public Sub New()
            MyBase.New(New DataGridViewTextBoxCell())
        End Sub
        Public Property Format As String
            Get
                Return DefaultCellStyle.Format
            End Get
            Set(value As String)
                DefaultCellStyle.Format = value
            End Set
        End Property
        Public Property MaxDateTime As DateTime = DateTime.MaxValue
    End Class

    ''' <summary>A check-box column; its clicks go through SfDataGrid.CellCheckBoxClick, which sets the value.</summary>
    Public Class GridCheckBoxColumn
        Inherits GridColumn
        Public Sub New()
            MyBase.New(New DataGridViewCheckBoxCell())
            [ReadOnly] = True
        End Sub
        Public Overrides Property AllowEditing As Boolean
        Public Property AllowCheckBoxOnHeader As Boolean
        Public Property TrueValue As Object = True
        Public Property FalseValue As Object = False
        Friend Property HeaderState As CheckState
    End Class

    Public Class GroupPanelInfo
        Public Property GroupDropAreaText As String
        Public Property Margin As Padding
        Public Property RightToLeft As RightToLeft
    End Class

    Public Class SelectedNodeEntriesList
        Private ReadOnly _grid As DataGridView
        Friend Sub New(grid As DataGridView)
            _grid = grid
        End Sub
        Public Sub Clear()
            _grid.ClearSelection()
        End Sub
    End Class

    Public Class SfDataGrid
        Inherits DataGridView

        Public Shadows Event CellDoubleClick As Events.CellClickEventHandler
        Public Event CellCheckBoxClick As Events.CellCheckBoxClickEventHandler

        Private _autoSize As Enums.AutoSizeColumnsMode
        Private _selection As Enums.GridSelectionMode = Enums.GridSelectionMode.Single

        Public Sub New()
            AllowUserToAddRows = False
            AllowUserToDeleteRows = False
            RowHeadersVisible = False
            EnableHeadersVisualStyles = False
            BackgroundColor = SystemColors.Window
            ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
            MyBase.SelectionMode = DataGridViewSelectionMode.FullRowSelect
            MultiSelect = False
            View = New Syncfusion.Data.CollectionView(Me)
            SelectedNodeEntries = New SelectedNodeEntriesList(Me)
        End Sub

        Public ReadOnly Property View As Syncfusion.Data.CollectionView
        Public ReadOnly Property SelectedNodeEntries As SelectedNodeEntriesList
        Public ReadOnly Property Style As New Styles.DataGridStyle
        Public ReadOnly Property GroupPanel As New GroupPanelInfo

        Public Property AllowEditing As Boolean
            Get
                Return Not [ReadOnly]
            End Get
            Set(value As Boolean)
                [ReadOnly] = Not value
            End Set
        End Property
        Public Property AllowResizingColumns As Boolean
            Get
                Return AllowUserToResizeColumns
            End Get
            Set(value As Boolean)
                AllowUserToResizeColumns = value
            End Set
        End Property
        Public Property AllowDraggingColumns As Boolean
            Get
                Return AllowUserToOrderColumns
            End Get
            Set(value As Boolean)
                AllowUserToOrderColumns = value
            End Set
        End Property
        Public Property RowHeight As Integer
            Get
                Return RowTemplate.Height
            End Get
            Set(value As Integer)
                RowTemplate.Height = value
            End Set
        End Property
        Public Property HeaderRowHeight As Integer
            Get
                Return ColumnHeadersHeight
            End Get
            Set(value As Integer)
                ColumnHeadersHeight = Math.Max(4, value)
            End Set
        End Property

        Public Shadows Property AutoSizeColumnsMode As Enums.AutoSizeColumnsMode
            Get
                Return _autoSize
            End Get
            Set(value As Enums.AutoSizeColumnsMode)
                _autoSize = value
                MyBase.AutoSizeColumnsMode = If(value = Enums.AutoSizeColumnsMode.Fill, DataGridViewAutoSizeColumnsMode.Fill, DataGridViewAutoSizeColumnsMode.None)
            End Set
        End Property

        Public Shadows Property SelectionMode As Enums.GridSelectionMode
            Get
                Return _selection
            End Get
            Set(value As Enums.GridSelectionMode)
                _selection = value
                MultiSelect = (value = Enums.GridSelectionMode.Multiple OrElse value = Enums.GridSelectionMode.Extended)
            End Set
        End Property

        Public Property NavigationMode As Enums.NavigationMode
        Public Property AllowFiltering As Boolean
        Public Property AutoExpandGroups As Boolean
        Public Property AutoFitGroupDropAreaItem As Boolean
        Public Property EnableDataVirtualization As Boolean
        Public Property ExpanderColumnWidth As Double
        Public Property NewItemPlaceholderPosition As Syncfusion.Data.NewItemPlaceholderPosition
        Public Property ShowBusyIndicator As Boolean
        Public Property ShowGroupDropArea As Boolean
        Public Property ShowToolTip As Boolean

        ''' <summary>The bound item of the current row (or Nothing).</summary>
        Public ReadOnly Property SelectedItem As Object
            Get
                Return If(CurrentRow Is Nothing, Nothing, CurrentRow.DataBoundItem)
            End Get
        End Property

        ''' <summary>A value the cell cannot show is left as it is, without the WinForms error dialog.</summary>
        Protected Overrides Sub OnDataError(displayErrorDialogIfNoHandler As Boolean, e As DataGridViewDataErrorEventArgs)
            MyBase.OnDataError(False, e)
        End Sub

        Private Function ColumnAt(index As Integer) As GridColumn
            Return If(index >= 0 AndAlso index < Columns.Count, TryCast(Columns(index), GridColumn), Nothing)
        End Function

        Protected Overrides Sub OnCellDoubleClick(e As DataGridViewCellEventArgs)
            MyBase.OnCellDoubleClick(e)
            Dim record = If(e.RowIndex >= 0, Rows(e.RowIndex).DataBoundItem, Nothing)
            RaiseEvent CellDoubleClick(Me, New Events.CellClickEventArgs(e.RowIndex + 1, ColumnAt(e.ColumnIndex), record))
        End Sub

        Protected Overrides Sub OnCellContentClick(e As DataGridViewCellEventArgs)
            MyBase.OnCellContentClick(e)
            Dim col = TryCast(ColumnAt(e.ColumnIndex), GridCheckBoxColumn)
            If col Is Nothing OrElse e.RowIndex < 0 Then Return
            Dim cell = Rows(e.RowIndex).Cells(e.ColumnIndex)
            Dim wasChecked = cell.Value IsNot Nothing AndAlso (Equals(cell.Value, True) OrElse Equals(cell.Value, col.TrueValue))
            Dim args As New Events.CellCheckBoxClickEventArgs(e.RowIndex + 1, col, Rows(e.RowIndex).DataBoundItem,
                                                              If(wasChecked, CheckState.Unchecked, CheckState.Checked))
            RaiseEvent CellCheckBoxClick(Me, args)
            If Not args.Cancel Then
                Try
                    ' A column of other values than True/False (1L/0L for a Long? member) writes its TrueValue or FalseValue.
                    Dim value As Object = If(args.NewValue = CheckState.Checked, col.TrueValue, col.FalseValue)
                    cell.Value = If(TypeOf value Is String, args.NewValue = CheckState.Checked, value)
                Catch ex As Exception
                End Try
            End If
            InvalidateRow(e.RowIndex)
        End Sub

        Protected Overrides Sub OnColumnHeaderMouseClick(e As DataGridViewCellMouseEventArgs)
            MyBase.OnColumnHeaderMouseClick(e)
            Dim col = TryCast(ColumnAt(e.ColumnIndex), GridCheckBoxColumn)
            If col Is Nothing OrElse Not col.AllowCheckBoxOnHeader Then Return
            Dim args As New Events.CellCheckBoxClickEventArgs(0, col, Nothing,
                                                              If(col.HeaderState = CheckState.Checked, CheckState.Unchecked, CheckState.Checked))
            RaiseEvent CellCheckBoxClick(Me, args)
            If Not args.Cancel Then col.HeaderState = args.NewValue
            Refresh()
        End Sub
    End Class
End Namespace
