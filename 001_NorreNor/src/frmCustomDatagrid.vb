' A pop-up grid that shows one of three lists, chosen by DataFor, and closes on a row
' double-click. The caller sets DataFor and fills the matching list before the form loads, since
' Load reads both. After the form closes, the caller can read SelectedObjectMaster, but that is
' set only in master mode.
Imports Common

Public Class frmCustomDatagrid
    Inherits Syncfusion.WinForms.Controls.SfForm

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()
        Me.Style.TitleBar.Height = 26
        Me.Style.TitleBar.BackColor = Color.White
        Me.Style.TitleBar.IconBackColor = Color.FromArgb(15, 161, 212)
        Me.BackColor = Color.White
        Me.Style.TitleBar.ForeColor = System.Drawing.ColorTranslator.FromHtml("#343434")
        Me.Style.TitleBar.CloseButtonForeColor = System.Drawing.Color.DarkGray
        Me.Style.TitleBar.MaximizeButtonForeColor = System.Drawing.Color.DarkGray
        Me.Style.TitleBar.MinimizeButtonForeColor = System.Drawing.Color.DarkGray
        Me.Style.TitleBar.HelpButtonForeColor = System.Drawing.Color.DarkGray
        Me.Style.TitleBar.IconHorizontalAlignment = HorizontalAlignment.Left
        ' Title-bar font copies Me.Font on the next line, so this assignment must come first.
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 11, FontStyle.Regular, GraphicsUnit.Point, 0)
        Me.Style.TitleBar.Font = Me.Font
        Me.Style.TitleBar.TextHorizontalAlignment = HorizontalAlignment.Center
        Me.Style.TitleBar.TextVerticalAlignment = System.Windows.Forms.VisualStyles.VerticalAlignment.Center
    End Sub

    Public Property SelectedObjectMaster As VoucherMasteData
    ''' <summary>
    ''' Mode switch read by Load and double-click: 1 shows masters, 3 shows details, and any other
    ''' value, including the default 0, shows payments.
    ''' </summary>
    Public Property DataFor As Integer = 0
    Public Property listCustomVoucherDetailsData As New SerializableList(Of VoucherDetailsData)
    Public Property listCustomDataData_VMaster As New SerializableList(Of VoucherMasteData)
    Public Property listCustomDataData_VPayment As New SerializableList(Of VoucherMasterPaymentData)

    Private Sub frmCustomDatagrid_Load(sender As Object, e As EventArgs) Handles Me.Load
        If DataFor = 1 Then
            ' Columns are hidden by index, so this depends on the designer's column order.
            sfDataGrid1.Columns(3).Visible = False
            sfDataGrid1.Columns(4).Visible = False
            sfDataGrid1.Columns(5).Visible = False
            sfDataGrid1.DataSource = listCustomDataData_VMaster
            ' Title-bar buttons are turned on here only when there is no row to double-click,
            ' which is otherwise the way the form closes.
            If listCustomDataData_VMaster Is Nothing OrElse listCustomDataData_VMaster.Count = 0 Then ControlBox = True
            Me.Style.TitleBar.BackColor = Color.Chocolate
            Me.Style.TitleBar.ForeColor = Color.White
        ElseIf DataFor = 3 Then
            ' Mode 3 hides columns 0 through 5, leaving only columns at index 6 or above visible.
            sfDataGrid1.Columns(3).Visible = False
            sfDataGrid1.Columns(0).Visible = False
            sfDataGrid1.Columns(1).Visible = False
            sfDataGrid1.Columns(2).Visible = False
            sfDataGrid1.Columns(4).Visible = False
            sfDataGrid1.Columns(5).Visible = False
            sfDataGrid1.DataSource = listCustomVoucherDetailsData
            If listCustomVoucherDetailsData Is Nothing OrElse listCustomVoucherDetailsData.Count = 0 Then ControlBox = True
            Me.Style.TitleBar.BackColor = Color.Chocolate
            Me.Style.TitleBar.ForeColor = Color.White
        Else
            sfDataGrid1.Columns(0).Visible = False
            sfDataGrid1.Columns(1).Visible = False
            sfDataGrid1.Columns(2).Visible = False
            sfDataGrid1.DataSource = listCustomDataData_VPayment
            ' Payment mode turns on the buttons whatever the list count.
            Me.ControlBox = True
            Me.Text = "الدفعات"
            Me.Style.TitleBar.BackColor = Color.DarkKhaki
            Me.Style.TitleBar.ForeColor = Color.White
        End If

    End Sub

    Private Sub sfDataGrid1_CellDoubleClick(sender As Object, e As Syncfusion.WinForms.DataGrid.Events.CellClickEventArgs) Handles sfDataGrid1.CellDoubleClick
        If DataFor = 1 Then
            ' TryCast yields Nothing if no master row is selected, so callers must check for
            ' Nothing; in other modes the property is left unchanged.
            SelectedObjectMaster = TryCast(sfDataGrid1.SelectedItem, VoucherMasteData)
        End If
        ' Closes in every mode, whether or not anything was selected.
        Me.Close()
    End Sub
End Class
