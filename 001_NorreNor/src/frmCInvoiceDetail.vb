' Screen not finished yet (issue 13): the class its callers create, with the members they use.
Public Class frmCInvoiceDetail
    Inherits BaseForm

    Public Property strInvoiceNumber As String
    Public Property intMyPartyCode As Integer
    Public Property strPartyName As String
    Public Property strInvoiceStatus As String
    Public Property intIsPaid As Long?
    Public Property intInvoiceType As Long?
    ' Nothing when the lines were not changed.
    Public Property dblTotalFees As Double?

    Public Sub New()
        Name = "frmCInvoiceDetail"
    End Sub

    Private Sub frmCInvoiceDetail_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        GlobalCls.IsOpenInvoiceDetails = False
    End Sub
End Class
