Imports Common

''' <summary>
''' The line editor of the voucher screens: a service of the voucher type's category with its quantity and
''' price, added to the voucher (strVoucherNo) or removed from it through VoucherCls.Sql_VoucherDetail_Trans,
''' and the lines in a grid. Each change raises evExpMoneySaveClick, so the screen reads its totals again.
''' </summary>
Public Class ctrVoucherDetail
    Inherits UserControl

    Public Event evExpMoneySaveClick(ByVal sender As Object, ByVal e As EventArgs)

    Public Property lstVcherDetails As SerializableList(Of VoucherDetailsData)
    ''' <summary>The voucher type the lines belong to, set by InitiateExpens.</summary>
    Public Property intVoucherType As Globals.VoucherTypes?
    ''' <summary>The voucher the lines are added to; the screen sets it once the voucher is made.</summary>
    Public Property strVoucherNo As String

    Private lstServices As SerializableList(Of LookupData)

    Friend WithEvents cboService As New ctrComboBox With {.Name = "cboService", .Width = 220}
    Friend txtQuantity As New TextBox With {.Name = "txtQuantity", .Width = 60, .Text = "1"}
    Friend txtPrice As New TextBox With {.Name = "txtPrice", .Width = 90, .Text = "0"}
    Friend WithEvents btnAddLine As New Button With {.Name = "btnAddLine", .Text = "إضافة", .AutoSize = True}
    Friend WithEvents btnDeleteLine As New Button With {.Name = "btnDeleteLine", .Text = "حذف", .AutoSize = True}

    Private dgvDetails As New DataGridView With {.Name = "dgvDetails", .Dock = DockStyle.Fill, .AutoGenerateColumns = False, .ReadOnly = True,
        .AllowUserToAddRows = False, .AllowUserToDeleteRows = False, .RowHeadersVisible = False,
        .SelectionMode = DataGridViewSelectionMode.FullRowSelect, .AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill,
        .BackgroundColor = Color.White}

    Public Sub New()
        RightToLeft = RightToLeft.Yes
        dgvDetails.Columns.Add(New DataGridViewTextBoxColumn With {.DataPropertyName = "strServiceName", .HeaderText = "الخدمة"})
        dgvDetails.Columns.Add(New DataGridViewTextBoxColumn With {.DataPropertyName = "strCalculateType", .HeaderText = "الاحتساب"})
        dgvDetails.Columns.Add(New DataGridViewTextBoxColumn With {.DataPropertyName = "intHours", .HeaderText = "الكمية"})
        dgvDetails.Columns.Add(New DataGridViewTextBoxColumn With {.DataPropertyName = "dblAmount", .HeaderText = "القيمة"})
        Dim pnlLine As New FlowLayoutPanel With {.Dock = DockStyle.Top, .Height = 38, .WrapContents = False}
        pnlLine.Controls.Add(New Label With {.Text = "الخدمة:", .AutoSize = True, .Margin = New Padding(3, 9, 3, 0)})
        pnlLine.Controls.Add(cboService)
        pnlLine.Controls.Add(New Label With {.Text = "الكمية:", .AutoSize = True, .Margin = New Padding(3, 9, 3, 0)})
        pnlLine.Controls.Add(txtQuantity)
        pnlLine.Controls.Add(New Label With {.Text = "السعر:", .AutoSize = True, .Margin = New Padding(3, 9, 3, 0)})
        pnlLine.Controls.Add(txtPrice)
        pnlLine.Controls.Add(btnAddLine)
        pnlLine.Controls.Add(btnDeleteLine)
        Controls.Add(dgvDetails)
        Controls.Add(pnlLine)
    End Sub

    Public Sub Bind(ByVal lstData As SerializableList(Of VoucherDetailsData))
        lstVcherDetails = lstData
        dgvDetails.DataSource = Nothing
        dgvDetails.DataSource = lstVcherDetails
    End Sub

    ''' <summary>Lists the services of the type's category: sales the income services, a collection notice
    ''' the collecting ones, the others the expenses.</summary>
    Public Sub InitiateExpens(ByVal enmVoucherType As Globals.VoucherTypes?)
        intVoucherType = enmVoucherType
        Dim intCategory As Long = Globals.ServicesCategory.Expenses
        If enmVoucherType = Globals.VoucherTypes.SaleInvoice Then intCategory = Globals.ServicesCategory.IncomeServices
        If enmVoucherType = Globals.VoucherTypes.InvoiceNote Then intCategory = Globals.ServicesCategory.Collecting
        lstServices = DAL.VoucherCls.Sql_Srv_By_Category_Lookup(New LookupData With {.intFirstParam = intCategory})
        cboService.DisplayMember = "strLookupText"
        cboService.ValueMember = "intLookupId"
        cboService.DataSource = lstServices
    End Sub

    Private Function ServiceOf(ByVal objCode As Object) As LookupData
        If lstServices Is Nothing OrElse objCode Is Nothing Then Return Nothing
        Return lstServices.FirstOrDefault(Function(s) s.intLookupId = CLng(objCode))
    End Function

    ''' <summary>A service chosen brings its own price.</summary>
    Private Sub cboService_cboLookUpIndexChanged(sender As Object, e As EventArgs) Handles cboService.cboLookUpIndexChanged
        Dim objService As LookupData = ServiceOf(cboService.SelectedValue)
        If objService IsNot Nothing Then txtPrice.Text = If(objService.dblValue, 0).ToString()
    End Sub

    Private Sub btnAddLine_Click(sender As Object, e As EventArgs) Handles btnAddLine.Click
        Dim objService As LookupData = ServiceOf(cboService.SelectedValue)
        Dim dblQuantity, dblPrice As Double
        If objService Is Nothing OrElse Not Double.TryParse(txtQuantity.Text, dblQuantity) OrElse Not Double.TryParse(txtPrice.Text, dblPrice) Then
            MessageShowCls.ShowError(Dalvatra.RequiredField)
            Exit Sub
        End If
        SaveLine(New VoucherDetailsData With {.strOpr = "Add", .strVoucherNo = strVoucherNo, .intService_Code = objService.intLookupId,
                 .intCalculateType = CLng(If(objService.objLookupExtraValue, 1)), .intHours = CLng(dblQuantity), .dblAmount = dblQuantity * dblPrice})
    End Sub

    Private Sub btnDeleteLine_Click(sender As Object, e As EventArgs) Handles btnDeleteLine.Click
        If dgvDetails.CurrentRow Is Nothing Then Exit Sub
        Dim objLine As VoucherDetailsData = CType(dgvDetails.CurrentRow.DataBoundItem, VoucherDetailsData)
        SaveLine(New VoucherDetailsData With {.strOpr = "Delete", .strVoucherNo = strVoucherNo, .intItem_Code = objLine.intItem_Code})
    End Sub

    Private Sub SaveLine(ByVal objLine As VoucherDetailsData)
        Dim lst As SerializableList(Of VoucherDetailsData) = DAL.VoucherCls.Sql_VoucherDetail_Trans(objLine)
        If lst Is Nothing Then
            MessageShowCls.ShowError(Dalvatra.Operation_Not_Complete)
            Exit Sub
        End If
        Bind(lst)
        RaiseEvent evExpMoneySaveClick(Me, EventArgs.Empty)
    End Sub
End Class
