''' <summary>
''' The collections tab of the general money screen (FEIsFee 2); TotalCollect is the sum of its rows.
''' </summary>
Public Class ctrCaseCollect
    Inherits ctrCaseMoney

    Public Sub New()
        MyBase.New(2)
    End Sub

    Public Property TotalCollect As Double?
        Get
            Return dblTotal
        End Get
        Set(ByVal value As Double?)
            dblTotal = value
        End Set
    End Property
End Class
