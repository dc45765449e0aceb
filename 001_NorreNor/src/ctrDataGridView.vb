' Extends a Bunifu data grid so that clicking its top-left header cell opens a modal frmClonedGrid
' holding a copy of the grid, and selects whichever row index that form reports when it closes.
' Clone builds the copy as a plain DataGridView with the same columns, editing and selection
' settings, and data source. While the form is open, its cell click, mouse-up and value-changed
' events are replayed on this grid and followed by a redraw, so this grid's own subscribers react
' as if the user had acted here.
Imports System.Windows.Forms
Imports Common
Public Class ctrDataGridView
    Inherits Bunifu.UI.WinForms.BunifuDataGridView
    Implements ICloneable


    ''' <summary>
    ''' Designer constructor: runs the parameterless constructor first, then registers the grid with
    ''' the container, which then owns it.
    ''' </summary>
    Public Sub New(ByVal Container As System.ComponentModel.IContainer)
        MyClass.New()

        'Required for Windows.Forms Class Composition Designer support
        Container.Add(Me)
    End Sub


    ''' <summary>
    ''' Returns a standard DataGridView rather than this Bunifu type; on any exception it passes the
    ''' error to ErrorHandlercls.WriteError and returns Nothing.
    ''' </summary>
    Public Function Clone() As Object Implements ICloneable.Clone


        Try
            Dim clonedObj As New System.Windows.Forms.DataGridView
            For i = 0 To MyBase.Columns.Count - 1
                Dim objClonedColoumn As System.Windows.Forms.DataGridViewColumn
                ' Columns are copied in their original order, so a column index in the copy refers
                ' to the same column here.
                objClonedColoumn = CType(MyBase.Columns(i).Clone, System.Windows.Forms.DataGridViewColumn)
                objClonedColoumn.Resizable = DataGridViewTriState.True
                objClonedColoumn.ReadOnly = MyBase.Columns(i).ReadOnly
                clonedObj.Columns.Add(CType(objClonedColoumn.Clone, System.Windows.Forms.DataGridViewColumn))
            Next
            ' Scroll bars and Fill sizing are set outright rather than copied, so the copy
            ' stretches to its container whatever this grid's layout.
            clonedObj.ScrollBars = ScrollBars.Both
            clonedObj.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill
            ' Turning off auto-generation keeps binding from adding columns beyond the copied
            ' ones.
            clonedObj.AutoGenerateColumns = False
            clonedObj.AllowUserToAddRows = MyBase.AllowUserToAddRows
            clonedObj.AllowUserToDeleteRows = MyBase.AllowUserToDeleteRows
            clonedObj.AllowUserToOrderColumns = MyBase.AllowUserToOrderColumns
            clonedObj.AllowUserToResizeRows = MyBase.AllowUserToResizeRows
            clonedObj.MultiSelect = MyBase.MultiSelect
            clonedObj.SelectionMode = MyBase.SelectionMode
            ' Both grids are bound to the same data source object, so the copy shows the same
            ' rows.
            clonedObj.DataSource() = MyBase.DataSource
            Return clonedObj
        Catch ex As Exception
            ErrorHandlercls.WriteError(ex)
        End Try
        Return Nothing
    End Function

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        Me.RightToLeft = Windows.Forms.RightToLeft.Inherit
        InitializeComponent()
        ' The arrow text marks the header cell that opens the copy.
        MyBase.TopLeftHeaderCell.Value = "→←"
        MyBase.TopLeftHeaderCell.Style.ForeColor = Color.IndianRed
        MyBase.TopLeftHeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
        MyBase.TopLeftHeaderCell.Style.Font = New Font("Tahoma", 9, FontStyle.Bold, GraphicsUnit.Point)
        MyBase.ColumnHeadersDefaultCellStyle.BackColor = Color.White

    End Sub

    Private WithEvents _frmClonedGrid As frmClonedGrid


    Public Property objScreenTypeEnum As Common.Globals.ScreenTypeEnum = Common.Globals.ScreenTypeEnum.Search
    Public Property strLogicalName As String
    Public Property objScreenParam() As Object
        Get
            Return _objScreenParam
        End Get
        Set(ByVal value As Object)
            _objScreenParam = value
        End Set
    End Property
    Public Property objParentForm() As Windows.Forms.Form
    Public Property blnGridHaveSelectedItem As Boolean = False

    Public Property intCourtId As Long?
    Public Property blnIsModle As Boolean = False

    Private Shared objCurrentObject As Object
    Private Shared intCountForNonParentCaseProfile As Integer = 0     ' life time variable
    Private _objScreenParam As Object


    Private _frmMdiForm As Windows.Forms.Form
    Public Event evFormClosed()


    Private Sub ctrDataGridView_CellMouseClick(sender As Object, e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles Me.CellMouseClick
        Try


            ' The top-left cell has row and column index -1; a column header click also gives row
            ' -1 but a column of 0 or more, so only this cell matches.
            If e.RowIndex = TopLeftHeaderCell.RowIndex AndAlso e.ColumnIndex = TopLeftHeaderCell.ColumnIndex Then
                ' A fresh form on each click; the WithEvents field connects the handlers below to
                ' it.
                _frmClonedGrid = New frmClonedGrid
                _frmClonedGrid.FillPanel(Clone, Me)
                _frmClonedGrid.ShowDialog()
                ' ShowDialog blocks until the form closes, so the selected index is read only
                ' afterwards; with no value, the selection stays unchanged.
                If _frmClonedGrid.intSelectedIndex.HasValue Then GridUtilCls.SelectForDisplay(Me, _frmClonedGrid.intSelectedIndex.Value, True)
            End If
        Catch ex As Exception

        End Try
    End Sub
    Private Sub ctrDataGridView_DoubleClick(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Me.CellDoubleClick
        Dim intRowNo As Integer
        Try
            intRowNo = e.RowIndex
        Catch ex As Exception
            Exit Sub
        End Try

        If Not e.RowIndex = -1 And blnGridHaveSelectedItem Then

        End If
    End Sub
    Private Sub InitializeScreenOpener()
        Me.ColumnHeadersHeight = 30


    End Sub

    Private Sub OpenCaseProfile()

    End Sub

    Private Sub OpenMotionEdit()

    End Sub

    Private Sub OpenCaseHearing()

    End Sub


    ''' <summary>
    ''' Only raises evFormClosed to the host.
    ''' </summary>
    Public Sub frmOpenScreen()

        RaiseEvent evFormClosed()
    End Sub

    ''' <summary>
    ''' The event arguments carry the copy's indexes, which match this grid's because the column
    ''' order is the same.
    ''' </summary>
    Private Sub _frmClonedGrid_evCellMouseClick(e As DataGridViewCellMouseEventArgs) Handles _frmClonedGrid.evCellMouseClick
        MyBase.OnCellMouseClick(e)
        MyBase.RefreshEdit()
        MyBase.Refresh()
    End Sub

    Private Sub _frmClonedGrid_evCellMouseUp(e As DataGridViewCellMouseEventArgs) Handles _frmClonedGrid.evCellMouseUp
        MyBase.OnCellMouseUp(e)
        MyBase.RefreshEdit()
        MyBase.Refresh()
    End Sub

    ''' <summary>
    ''' A value edited in the copy raises CellValueChanged here, then the grid is redrawn.
    ''' </summary>
    Private Sub _frmClonedGrid_evCellValueChanged(e As DataGridViewCellEventArgs) Handles _frmClonedGrid.evCellValueChanged
        MyBase.OnCellValueChanged(e)
        MyBase.RefreshEdit()
        MyBase.Refresh()
    End Sub
End Class
