''' <summary>
''' Holds one case-class record (its code, an active flag, intMainClass, a current and an original
''' name, court and case codes, and audit fields), each behind a property marked DBColumn. arrGetPK
''' names intCaseClassCode, a property declared in this class. blnCompareTwoObjects matches on name
''' and active flag, and blnEqualsBPK on trimmed name alone, so neither reads intMainClass, the
''' codes or strOrginalCaseClassName. Any argument that is not a CaseClassData, Nothing included,
''' yields False.
''' </summary>
Public Class CaseClassData
    Inherits BaseData

    ''' <summary>
    ''' Returns the field itself, so changing an element of the result affects later calls on this
    ''' instance.
    ''' </summary>
    Public Overrides ReadOnly Property arrGetPK() As String()
        Get
            Return _arrGetPK

        End Get
    End Property
    ''' <summary>
    ''' A per-instance array whose single entry names the intCaseClassCode property below.
    ''' </summary>
    Dim _arrGetPK() As String = {"intCaseClassCode"}

    

    Private _intCaseClassCode As Nullable(Of Long)
    Private _intActive As Nullable(Of Long)
    Private _intMainClass As Nullable(Of Long)
    Private _strCaseClassName As String
    ''' <summary>
    ''' A separate field from _strCaseClassName, so setting either property leaves the other
    ''' unchanged; both are exposed as DBColumn properties.
    ''' </summary>
    Private _strOrginalCaseClassName As String
    Private _intCourtCode As Nullable(Of Long)
    Private _strOpr As String
    Private _strError As String
    Private _strLastUpdatedBy As String
    ''' <summary>
    ''' A plain Date, so it holds Date.MinValue until a value is assigned.
    ''' </summary>
    Private _dtmLastUpdatedDate As Date
    Private _intCaseCode As Nullable(Of Long)

    <DBColumn()> _
    Property strCaseClassName() As String
        Get
            Return _strCaseClassName
        End Get
        Set(ByVal Value As String)
            _strCaseClassName = Value
        End Set
    End Property
    <DBColumn()> _
    Property strOpr() As String
        Get
            Return _strOpr
        End Get
        Set(ByVal Value As String)
            _strOpr = Value
        End Set
    End Property
    <DBColumn()> _
    Property strError() As String
        Get
            Return _strError
        End Get
        Set(ByVal Value As String)
            _strError = Value
        End Set
    End Property
    <DBColumn()> _
    Property intActive() As Nullable(Of Long)
        Get
            Return _intActive
        End Get
        Set(ByVal Value As Nullable(Of Long))
            _intActive = Value
        End Set
    End Property

    <DBColumn()> _
    Property intCaseCode() As Nullable(Of Long)
        Get
            Return _intCaseCode
        End Get
        Set(ByVal Value As Nullable(Of Long))
            _intCaseCode = Value
        End Set
    End Property


    <DBColumn()> _
    Property intMainClass() As Nullable(Of Long)
        Get
            Return _intMainClass
        End Get
        Set(ByVal Value As Nullable(Of Long))
            _intMainClass = Value
        End Set
    End Property


    <DBColumn()> _
    Property intCaseClassCode() As Nullable(Of Long)
        Get
            Return _intCaseClassCode
        End Get
        Set(ByVal Value As Nullable(Of Long))
            _intCaseClassCode = Value
        End Set
    End Property
    <DBColumn()> _
    Property intCourtCode() As Nullable(Of Long)
        Get
            Return _intCourtCode
        End Get
        Set(ByVal Value As Nullable(Of Long))
            _intCourtCode = Value
        End Set
    End Property
    <DBColumn()> _
    Property strLastUpdatedBy() As String
        Get
            Return _strLastUpdatedBy
        End Get
        Set(ByVal Value As String)
            _strLastUpdatedBy = Value
        End Set
    End Property
    <DBColumn()> _
    Property strOrginalCaseClassName() As String
        Get
            Return _strOrginalCaseClassName
        End Get
        Set(ByVal Value As String)
            _strOrginalCaseClassName = Value
        End Set
    End Property
    <DBColumn()> _
    Property dtmLastUpdatedDate() As Date
        Get
            Return _dtmLastUpdatedDate
        End Get
        Set(ByVal Value As Date)
            _dtmLastUpdatedDate = Value
        End Set
    End Property


    Public Overrides Function blnCompareTwoObjects(ByVal other As BaseData) As Boolean
        If TypeOf other Is CaseClassData Then
            Dim Obj As CaseClassData
            Obj = DirectCast(other, CaseClassData)
            ' Not binds looser than =, so this reads as Not (a = b). The other object's name is
            ' trimmed first, while this object's name is left as it is.
            If Not (strCheckNothing(Obj.strCaseClassName).Trim) = strCheckNothing(strCaseClassName) Then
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
        If TypeOf iobjOther Is CaseClassData Then
            Dim objTemp As CaseClassData = CType(iobjOther, CaseClassData)

            ' Both names are trimmed, so "Alpha " and "Alpha" match even when their active flags
            ' differ.
            If Not (strCheckNothing(objTemp.strCaseClassName).Trim = strCheckNothing(strCaseClassName).Trim) Then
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
