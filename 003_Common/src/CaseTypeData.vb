''' <summary>
''' Holds one case-type record (its code, name, an active flag and audit fields) behind properties
''' marked DBColumn, with arrGetPK naming the intCaseTypeCode property. blnCompareTwoObjects matches
''' on name and active flag, and blnEqualsBPK on trimmed name alone. Both return False for anything
''' that is not a CaseTypeData, Nothing included.
''' </summary>
Public Class CaseTypeData
    Inherits BaseData

    ''' <summary>
    ''' Returns the field itself, so every call on one instance yields the same array object.
    ''' </summary>
    Public Overrides ReadOnly Property arrGetPK() As String()
        Get
            Return _arrGetPK

        End Get
    End Property
    ''' <summary>
    ''' A per-instance array whose single entry names the intCaseTypeCode property below.
    ''' </summary>
    Dim _arrGetPK() As String = {"intCaseTypeCode"}


    Private _intCaseTypeCode As Nullable(Of Long)
    Private _intActive As Nullable(Of Long)
    Private _strCaseTypeName As String
    Private _strOpr As String
    Private _strError As String
    Private _strLastUpdatedBy As String

    ''' <summary>
    ''' A plain Date, so it holds Date.MinValue until a value is assigned.
    ''' </summary>
    Private _dtmLastUpdatedDate As Date


    <DBColumn()>
    Property strCaseTypeName() As String
        Get
            Return _strCaseTypeName
        End Get
        Set(ByVal Value As String)
            _strCaseTypeName = Value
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
    Property intActive() As Nullable(Of Long)
        Get
            Return _intActive
        End Get
        Set(ByVal Value As Nullable(Of Long))
            _intActive = Value
        End Set
    End Property

    <DBColumn()>
    Property intCaseTypeCode() As Nullable(Of Long)
        Get
            Return _intCaseTypeCode
        End Get
        Set(ByVal Value As Nullable(Of Long))
            _intCaseTypeCode = Value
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
        If TypeOf other Is CaseTypeData Then
            Dim Obj As CaseTypeData
            Obj = DirectCast(other, CaseTypeData)
            ' Not binds looser than =, so this reads as Not (a = b). The other object's name is
            ' trimmed first, while this object's name is left as it is.
            If Not (strCheckNothing(Obj.strCaseTypeName).Trim) = strCheckNothing(strCaseTypeName) Then
                Return False
            Else

                ' ToString on an unset Nullable(Of Long) returns an empty string, so two unset
                ' flags reach strCheckNothing as equal input, while 1 arrives as "1".
                If Not (strCheckNothing(Obj.intActive.ToString).Trim) = strCheckNothing(intActive.ToString) Then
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
        If TypeOf iobjOther Is CaseTypeData Then
            Dim objTemp As CaseTypeData = CType(iobjOther, CaseTypeData)

            ' Both names are trimmed, so "Alpha " and " Alpha" match whatever their active flags
            ' hold.
            If Not (strCheckNothing(objTemp.strCaseTypeName).Trim = strCheckNothing(strCaseTypeName).Trim) Then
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
