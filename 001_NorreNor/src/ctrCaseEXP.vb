''' <summary>
''' The expenses tab of the case money screens (FEIsFee 0); TotalExpens is the sum of its rows.
''' </summary>
Public Class ctrCaseEXP
    Inherits ctrCaseMoney

    Public Sub New()
        MyBase.New(0)
    End Sub

    Public Property TotalExpens As Double?
        Get
            Return dblTotal
        End Get
        Set(ByVal value As Double?)
            dblTotal = value
        End Set
    End Property
    ' Set by the screens' designers only.
    Public Property TotalCollect As Double?
    Public Property TotalCollect_Recived As Double?
    Public Property TotalCollect_Not_Recived As Double?
End Class
