''' <summary>
''' Holds one plan row as DBColumn properties on top of BaseData. arrGetPK names intSubscriptionCode
''' as the key, and the constructor sets it to 0. blnCompareTwoObjects matches two records when
''' office code, plan code, end date, start date and seat code agree as text. The other record's
''' values are trimmed, and dates use their default string form. blnEqualsBPK instead compares
''' subscription code, office code and active flag, trimming both sides. An empty Long? converts to
''' an empty string, so two empty codes count as equal. Both methods return False for any argument
''' that is not a Plan_M_Data.
''' </summary>
Public Class Plan_M_Data
    Inherits BaseData

    Private _strSeatCode As String
    Private _intF_DashBoard As Long?
    Private _strLastUpdatedBy As String

    Sub New()
        intSubscriptionCode = 0
    End Sub

    <DBColumn()>
    Public Property strSeatCode As String
        Set(value As String)
            Me._strSeatCode = value
        End Set
        Get
            Return Me._strSeatCode
        End Get
    End Property

    <DBColumn()>
    Public Property intF_Base As Long?
    <DBColumn()>
    Public Property intF_Work As Long?
    <DBColumn()>
    Public Property intF_CustomField As Long?
    <DBColumn()>
    Public Property intF_Company As Long?
    <DBColumn()>
    Public Property intF_Income As Long?
    <DBColumn()>
    Public Property intF_Outcome As Long?

    <DBColumn()>
    Public Property intF_Collect As Long?
    <DBColumn()>
    Public Property intF_Payroll As Long?
    <DBColumn()>
    Public Property intF_Accounting As Long?
    <DBColumn()>
    Public Property intF_DocSearch As Long?


    <DBColumn()>
    Public Property dtmStartDate As Date
    <DBColumn()>
    Public Property dtmEndDate As Date
    <DBColumn()>
    Public Property intPlanCode As Long?
    <DBColumn()>
    Public Property strOfficeCode As String


    <DBColumn()>
    Public Property strOpr As String
    <DBColumn()>
    Public Property strError As String

    <DBColumn()>
    Public Property intActive As Long?

    <DBColumn()>
    Public Property intSubscriptionCode As Long?


    Private _arrGetPK() As String = {"intSubscriptionCode"}


    <DBColumn()>
    Public Property dtmLastUpdatedDate As Date
    Public Overrides Function blnCompareTwoObjects(ByVal other As BaseData) As Boolean
        If TypeOf other Is Plan_M_Data Then
            Dim iobjOther As Plan_M_Data = CType(other, Plan_M_Data)

            If Not BaseData.strCheckNothing(iobjOther.strOfficeCode).Trim = BaseData.strCheckNothing(strOfficeCode) Then
                Return False
            End If
            If Not BaseData.strCheckNothing(iobjOther.intPlanCode.ToString).Trim = BaseData.strCheckNothing(intPlanCode.ToString) Then
                Return False
            End If
            If Not BaseData.strCheckNothing(iobjOther.dtmEndDate.ToString).Trim = BaseData.strCheckNothing(dtmEndDate.ToString) Then
                Return False
            End If
            If Not BaseData.strCheckNothing(iobjOther.dtmStartDate.ToString).Trim = BaseData.strCheckNothing(dtmStartDate.ToString) Then
                Return False
            End If
            If Not BaseData.strCheckNothing(iobjOther.strSeatCode).Trim = BaseData.strCheckNothing(strSeatCode) Then
                Return False
            End If

            Return True
        Else
            Return False
        End If
    End Function
    Public Overrides Function blnEqualsBPK(ByVal iobjOther As BaseData) As Boolean
        If TypeOf iobjOther Is Plan_M_Data Then
            Dim other As Plan_M_Data = CType(iobjOther, Plan_M_Data)

            If Not (String.Equals(other.intSubscriptionCode.ToString, Me.intSubscriptionCode.ToString)) Then
                Return False
            End If

            If Not (String.Equals(BaseData.strCheckNothing(other.strOfficeCode).Trim, BaseData.strCheckNothing(Me.strOfficeCode).Trim)) Then
                Return False
            End If

            If Not (String.Equals(BaseData.strCheckNothing(other.intActive).Trim, BaseData.strCheckNothing(Me.intActive.ToString).Trim)) Then
                Return False
            End If

            Return True
        Else
            Return False
        End If
    End Function
    Public Overrides ReadOnly Property arrGetPK() As String()
        Get
            Return _arrGetPK
        End Get
    End Property
End Class
