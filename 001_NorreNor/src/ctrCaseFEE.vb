''' <summary>
''' The fees tab of the case money screens (FEIsFee 1); TotalFees is the sum of its rows.
''' </summary>
Public Class ctrCaseFEE
    Inherits ctrCaseMoney

    Public Sub New()
        MyBase.New(1)
    End Sub

    Public Property TotalFees As Double?
        Get
            Return dblTotal
        End Get
        Set(ByVal value As Double?)
            dblTotal = value
        End Set
    End Property
    ' Set by the screens' designers only.
    Public Property TotalExpens As Double?
    Public Property TotalCollect As Double?
    Public Property TotalCollect_Recived As Double?
    Public Property TotalCollect_Not_Recived As Double?
End Class
