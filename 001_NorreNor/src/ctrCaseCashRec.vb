''' <summary>
''' The cash receipts tab of the general money screen (FEIsFee 3); TotalCashRec is the sum of its rows.
''' </summary>
Public Class ctrCaseCashRec
    Inherits ctrCaseMoney

    Public Sub New()
        MyBase.New(3)
    End Sub

    Public Property TotalCashRec As Double?
        Get
            Return dblTotal
        End Get
        Set(ByVal value As Double?)
            dblTotal = value
        End Set
    End Property
End Class
