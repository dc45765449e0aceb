''' <summary>
''' Holds a row linking a judge to an appearance: appearance, court, location, judge and case codes,
''' intJudgeChief, an active flag, a name and audit fields, each behind a property marked DBColumn.
''' Its comparison overrides read only the appearance name and the active flag: blnCompareTwoObjects
''' needs both to agree, and blnEqualsBPK needs only the trimmed name. Because neither reads
''' intJudgeCode or intCaseCode, two rows for different judges with the same appearance name compare
''' equal in both. An argument that is not an AppearanceJudgesData, Nothing included, yields False.
''' </summary>
Public Class AppearanceJudgesData
    Inherits BaseData

    ''' <summary>
    ''' Returns the field itself, so all callers on one instance share one array object.
    ''' </summary>
    Public Overrides ReadOnly Property arrGetPK() As String()
        Get
            Return _arrGetPK

        End Get
    End Property
    ''' <summary>
    ''' An instance field rather than Shared, so each object builds and holds its own array.
    ''' </summary>
    Dim _arrGetPK() As String = {"intCourtCode"}


    Private _intAppearanceCode As Nullable(Of Long)
    Private _strAppearanceName As String
    Private _intAppearanceCourtCode As Nullable(Of Long)
    Private _intAppearanceLocationCode As Nullable(Of Long)
    Private _intActive As Nullable(Of Long)
    ''' <summary>
    ''' Nullable, so a row with no judge assigned differs from one holding judge code 0; neither
    ''' comparison below looks at it.
    ''' </summary>
    Private _intJudgeCode As Nullable(Of Long)
    Private _intJudgeChief As Nullable(Of Long)
    Private _strOpr As String
    Private _strError As String
    Private _strLastUpdatedBy As String

    ''' <summary>
    ''' A plain Date, so it holds Date.MinValue until a value is assigned.
    ''' </summary>
    Private _dtmLastUpdatedDate As Date
    Private _intCaseCode As Nullable(Of Long)

    <DBColumn()>
    Property intCaseCode() As Nullable(Of Long)
        Get
            Return _intCaseCode
        End Get
        Set(ByVal Value As Nullable(Of Long))
            _intCaseCode = Value
        End Set
    End Property
    <DBColumn()>
    Property strAppearanceName() As String
        Get
            Return _strAppearanceName
        End Get
        Set(ByVal Value As String)
            _strAppearanceName = Value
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
    Property intAppearanceLocationCode() As Nullable(Of Long)
        Get
            Return _intAppearanceLocationCode
        End Get
        Set(ByVal Value As Nullable(Of Long))
            _intAppearanceLocationCode = Value
        End Set
    End Property
    <DBColumn()>
    Property intAppearanceCourtCode() As Nullable(Of Long)
        Get
            Return _intAppearanceCourtCode
        End Get
        Set(ByVal Value As Nullable(Of Long))
            _intAppearanceCourtCode = Value
        End Set
    End Property
    <DBColumn()>
    Property intJudgeCode() As Nullable(Of Long)
        Get
            Return _intJudgeCode
        End Get
        Set(ByVal Value As Nullable(Of Long))
            _intJudgeCode = Value
        End Set
    End Property
    <DBColumn()>
    Property intJudgeChief() As Nullable(Of Long)
        Get
            Return _intJudgeChief
        End Get
        Set(ByVal Value As Nullable(Of Long))
            _intJudgeChief = Value
        End Set
    End Property


    <DBColumn()>
    Property intAppearanceCode() As Nullable(Of Long)
        Get
            Return _intAppearanceCode
        End Get
        Set(ByVal Value As Nullable(Of Long))
            _intAppearanceCode = Value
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
        If TypeOf other Is AppearanceJudgesData Then
            Dim Obj As AppearanceJudgesData
            Obj = DirectCast(other, AppearanceJudgesData)
            ' Not binds looser than =, so this is Not (a = b). The other object's name is trimmed,
            ' but this object's is not.
            If Not (strCheckNothing(Obj.strAppearanceName).Trim) = strCheckNothing(strAppearanceName) Then
                Return False
            Else

                ' ToString on an unset Nullable(Of Long) gives an empty string, so two unset flags
                ' give strCheckNothing identical input, while 0 gives "0".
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
        If TypeOf iobjOther Is AppearanceJudgesData Then
            Dim objTemp As AppearanceJudgesData = CType(iobjOther, AppearanceJudgesData)

            ' Trimmed on both sides, so "Hall " and " Hall" count as the same name.
            If Not (strCheckNothing(objTemp.strAppearanceName).Trim = strCheckNothing(strAppearanceName).Trim) Then
                Return False
            Else
                ' Reached whenever the names match, whatever the active flags hold. An active and
                ' an inactive row with one name are therefore equal here, though
                ' blnCompareTwoObjects returns False for them.
                Return True
            End If
        Else
            Return False
        End If
    End Function
#Region "Validation"
#End Region

End Class
