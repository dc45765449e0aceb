''' <summary>
''' Holds one subscription row as DBColumn properties. They cover connection and FTP details, user
''' and storage limits, agreed fees, cycle, dates, and party, plan and office codes. The constructor
''' sets intSubscriptionCode to 0, and arrGetPK returns it as the key. blnCompareTwoObjects matches
''' two records when office code, plan code, end date, start date and party code agree as text, with
''' the other record's values trimmed. blnEqualsBPK compares subscription code, office code and
''' active flag, trimming both sides. Empty nullable codes become empty strings and so compare
''' equal. An argument of any other type gives False.
''' </summary>
Public Class Subscription_M_Data
    Inherits BaseData

    Private _strLastUpdatedBy As String

    <DBColumn()>
    Public Property intEnsureTakeTheChanges As Long?

    <DBColumn()>
    Public Property strConnectionString As String

    <DBColumn()>
    Public Property strFTP_Password As String

    <DBColumn()>
    Public Property strFTP_UserName As String

    <DBColumn()>
    Public Property strFTP_Address As String

    <DBColumn()>
    Public Property intMaxUsers As Long?

    <DBColumn()>
    Public Property intMaxStorage As Long?

    <DBColumn()>
    Public Property intF_FTPOnline As Long?

    <DBColumn()>
    Public Property intF_DBOnline As Long?

    Sub New()
        intSubscriptionCode = 0
    End Sub

    <DBColumn()>
    Public Property dblAgreedFees As Double?

    <DBColumn()>
    Public Property intCycle As Long?

    <DBColumn()>
    Public Property dtmStartDate As Date
    <DBColumn()>
    Public Property dtmEndDate As Date


    <DBColumn()>
    Public Property intPartynCode As Long?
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
        If TypeOf other Is Subscription_M_Data Then
            Dim iobjOther As Subscription_M_Data = CType(other, Subscription_M_Data)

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
            If Not BaseData.strCheckNothing(iobjOther.intPartynCode.ToString).Trim = BaseData.strCheckNothing(intPartynCode.ToString) Then
                Return False
            End If

            Return True
        Else
            Return False
        End If
    End Function
    Public Overrides Function blnEqualsBPK(ByVal iobjOther As BaseData) As Boolean
        If TypeOf iobjOther Is Subscription_M_Data Then
            Dim other As Subscription_M_Data = CType(iobjOther, Subscription_M_Data)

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
