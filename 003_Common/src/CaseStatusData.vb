''' <summary>
''' Holds one case-status record (its code, name, intCaseClosed and intCaseWinLose values, and audit
''' fields) behind properties marked DBColumn, with arrGetPK naming the intCaseStatusCode property.
''' There is no active flag: blnCompareTwoObjects checks the name and intCaseClosed, and
''' blnEqualsBPK checks the trimmed name alone. Neither reads intCaseWinLose, so statuses that
''' differ only there compare as equal. Any argument that is not a CaseStatusData, Nothing included,
''' yields False.
''' </summary>
Public Class CaseStatusData
    Inherits BaseData

    ''' <summary>
    ''' Returns the field itself, so every call on one instance yields the same array.
    ''' </summary>
    Public Overrides ReadOnly Property arrGetPK() As String()
        Get
            Return _arrGetPK

        End Get
    End Property
    Dim _arrGetPK() As String = {"intCaseStatusCode"}


    Private _intCaseStatusCode As Nullable(Of Long)
    ''' <summary>
    ''' Nullable, so an unset value is kept apart from 0 rather than defaulting to it.
    ''' </summary>
    Private _intCaseClosed As Nullable(Of Long)
    Private _intCaseWinLose As Nullable(Of Long)
    Private _strCaseStatusName As String
    Private _strOpr As String
    Private _strError As String
    Private _strLastUpdatedBy As String

    ''' <summary>
    ''' A plain Date, so it holds Date.MinValue until a value is assigned.
    ''' </summary>
    Private _dtmLastUpdatedDate As Date


    <DBColumn()>
    Property strCaseStatusName() As String
        Get
            Return _strCaseStatusName
        End Get
        Set(ByVal Value As String)
            _strCaseStatusName = Value
        End Set
    End Property
    <DBColumn()>
    Property strOpr() As String
        Get
            Return _strOpr
        End Get
        Set(ByVal Value As String)
            _strOpr = Value
        End Set
    End Property
    <DBColumn()>
    Property strError() As String
        Get
            Return _strError
        End Get
        Set(ByVal Value As String)
            _strError = Value
        End Set
    End Property
    <DBColumn()>
    Property intCaseClosed() As Nullable(Of Long)
        Get
            Return _intCaseClosed
        End Get
        Set(ByVal Value As Nullable(Of Long))
            _intCaseClosed = Value
        End Set
    End Property

    <DBColumn()>
    Property intCaseWinLose() As Nullable(Of Long)
        Get
            Return _intCaseWinLose
        End Get
        Set(ByVal Value As Nullable(Of Long))
            _intCaseWinLose = Value
        End Set
    End Property

    <DBColumn()>
    Property intCaseStatusCode() As Nullable(Of Long)
        Get
            Return _intCaseStatusCode
        End Get
        Set(ByVal Value As Nullable(Of Long))
            _intCaseStatusCode = Value
        End Set
    End Property
    <DBColumn()>
    Property strLastUpdatedBy() As String
        Get
            Return _strLastUpdatedBy
        End Get
        Set(ByVal Value As String)
            _strLastUpdatedBy = Value
        End Set
    End Property
    <DBColumn()>
    Property dtmLastUpdatedDate() As Date
        Get
            Return _dtmLastUpdatedDate
        End Get
        Set(ByVal Value As Date)
            _dtmLastUpdatedDate = Value
        End Set
    End Property


    Public Overrides Function blnCompareTwoObjects(ByVal other As BaseData) As Boolean
        If TypeOf other Is CaseStatusData Then
            Dim Obj As CaseStatusData
            Obj = DirectCast(other, CaseStatusData)
            ' Not binds looser than =, so this reads as Not (a = b). The other object's name is
            ' trimmed, but this object's is not.
            If Not (strCheckNothing(Obj.strCaseStatusName).Trim) = strCheckNothing(strCaseStatusName) Then
                Return False
            Else

                ' intCaseClosed takes the place the active flag has elsewhere. ToString on it
                ' gives an empty string when unset, so two unset values give strCheckNothing
                ' identical input, while 1 gives "1".
                If Not (strCheckNothing(Obj.intCaseClosed.ToString).Trim) = strCheckNothing(intCaseClosed.ToString) Then
                    Return False
                Else

                    Return True
                End If
            End If
        Else
            Return False
        End If
    End Function
    Public Overrides Function blnEqualsBPK(ByVal iobjOther As BaseData) As Boolean
        If TypeOf iobjOther Is CaseStatusData Then
            Dim objTemp As CaseStatusData = CType(iobjOther, CaseStatusData)

            ' Trimmed on both sides, so "Open " and "Open" match regardless of intCaseClosed.
            If Not (strCheckNothing(objTemp.strCaseStatusName).Trim = strCheckNothing(strCaseStatusName).Trim) Then
                Return False
            Else

                Return True
            End If
        Else
            Return False
        End If
    End Function
#Region "Validation"
#End Region

End Class
