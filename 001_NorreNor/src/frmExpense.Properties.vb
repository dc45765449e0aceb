' frmExpense's voucher type and number, set by its openers.
Partial Public Class frmExpense

    ''' <summary>The voucher type the opener sets.</summary>
    Public Property intInvoiceType As Nullable(Of Common.Globals.VoucherTypes)
        Get
            Return _intInvoiceType
        End Get
        Set(ByVal value As Nullable(Of Common.Globals.VoucherTypes))
            _intInvoiceType = value
        End Set
    End Property

    ''' <summary>The voucher number the opener sends in lookup mode.</summary>
    Public Property strSendVoucherNo As String
        Get
            Return _strSendVoucherNo
        End Get
        Set(ByVal value As String)
            _strSendVoucherNo = value
        End Set
    End Property

End Class
