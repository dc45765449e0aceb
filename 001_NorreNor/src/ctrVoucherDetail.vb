Imports Common

''' <summary>
''' The lines of a voucher (services, amounts, notes) in a grid, for the voucher screens.
''' </summary>
Public Class ctrVoucherDetail
    Inherits UserControl

    Public Property lstVcherDetails As SerializableList(Of VoucherDetailsData)
    ''' <summary>The voucher type the lines belong to, set by InitiateExpens.</summary>
    Public Property intVoucherType As Globals.VoucherTypes?

    Private dgvDetails As New DataGridView With {.Dock = DockStyle.Fill, .AutoGenerateColumns = False, .ReadOnly = True,
        .AllowUserToAddRows = False, .AllowUserToDeleteRows = False, .RowHeadersVisible = False,
        .SelectionMode = DataGridViewSelectionMode.FullRowSelect, .AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill,
        .BackgroundColor = Color.White}

    Public Sub New()
        RightToLeft = RightToLeft.Yes
        dgvDetails.Columns.Add(New DataGridViewTextBoxColumn With {.DataPropertyName = "strServiceName", .HeaderText = "الخدمة"})
        dgvDetails.Columns.Add(New DataGridViewTextBoxColumn With {.DataPropertyName = "dblAmount", .HeaderText = "القيمة"})
        dgvDetails.Columns.Add(New DataGridViewTextBoxColumn With {.DataPropertyName = "strNote", .HeaderText = "ملاحظات"})
        Controls.Add(dgvDetails)
    End Sub

    Public Sub Bind(ByVal lstData As SerializableList(Of VoucherDetailsData))
        lstVcherDetails = lstData
        dgvDetails.DataSource = Nothing
        dgvDetails.DataSource = lstVcherDetails
    End Sub

    Public Sub InitiateExpens(ByVal enmVoucherType As Globals.VoucherTypes?)
        intVoucherType = enmVoucherType
    End Sub
End Class
