Imports Common

''' <summary>
''' The lines of a client invoice (strInvoiceNumber): the client's fees not yet billed are added to it and removed
''' from it (while it is not paid) through InvoiceMasterCls; "موافق" hands the lines' total back (dblTotalFees),
''' closing otherwise leaves it Nothing.
''' </summary>
Partial Public Class frmCInvoiceDetail

    Public Property strInvoiceNumber As String
    Public Property intMyPartyCode As Integer
    Public Property strPartyName As String
    Public Property strInvoiceStatus As String
    Public Property intIsPaid As Long?
    Public Property intInvoiceType As Long?
    ' Nothing when the lines were not changed.
    Public Property dblTotalFees As Double?

    Private lstLines As SerializableList(Of InvoiceDetailsData)

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub frmCInvoiceDetail_Load(sender As Object, e As EventArgs) Handles Me.Load
        lblTitleLabel.Text = strInvoiceNumber & " - " & strPartyName & " - " & strInvoiceStatus
        btnAddItem.Enabled = intIsPaid.GetValueOrDefault() <> 1
        btnRemoveItem.Enabled = btnAddItem.Enabled
        SaveLine("Select", Nothing)
    End Sub

    ''' <summary>Runs the line operation on the invoice and shows its lines and the fees still to bill.</summary>
    Private Sub SaveLine(ByVal strOpr As String, ByVal intFeeCode As Long?)
        lstLines = DAL.InvoiceMasterCls.Sql_InvoicDetail_Trans(New InvoiceDetailsData With {.strOpr = strOpr, .strInvoiceNo = strInvoiceNumber,
            .intCode = intFeeCode, .intCreatedBy = GlobalCls.lstLoginInfo(0).intUserCode, .intLastUpdatedBy = GlobalCls.lstLoginInfo(0).intUserCode})
        If lstLines Is Nothing Then
            MessageShowCls.ShowError(Dalvatra.Operation_Not_Complete)
            lstLines = New SerializableList(Of InvoiceDetailsData)
        End If
        dgvLines.DataSource = lstLines
        dgvFees.DataSource = DAL.InvoiceMasterCls.Sql_CaseMoneyRecored_Get_Items(New CaseFinFeesData With {.strOpr = "Select",
            .intPartyCode = intMyPartyCode, .intInvoiveType = intInvoiceType})
        lblTotal.Text = lstLines.Sum(Function(l) l.dblValue.GetValueOrDefault())
    End Sub

    Private Sub btnAddItem_Click(sender As Object, e As EventArgs) Handles btnAddItem.Click
        If dgvFees.CurrentRow Is Nothing Then Exit Sub
        SaveLine("Add", CType(dgvFees.CurrentRow.DataBoundItem, CaseFinFeesData).intCode)
    End Sub

    Private Sub btnRemoveItem_Click(sender As Object, e As EventArgs) Handles btnRemoveItem.Click
        If dgvLines.CurrentRow Is Nothing Then Exit Sub
        SaveLine("Delete", CType(dgvLines.CurrentRow.DataBoundItem, InvoiceDetailsData).intCode)
    End Sub

    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click
        dblTotalFees = Val(lblTotal.Text)
        Close()
    End Sub

    Private Sub frmCInvoiceDetail_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        GlobalCls.IsOpenInvoiceDetails = False
    End Sub
End Class
