''' <summary>
''' Holds one appearance record (its code, a name, court and location codes, an active flag and
''' audit fields) behind properties marked DBColumn. blnCompareTwoObjects matches two records on
''' name and active flag, and blnEqualsBPK matches on trimmed name and trimmed active flag. Neither
''' comparison reads any of the three codes, so records that differ only in court or location
''' compare as equal. Any argument that is not an AppearanceData, Nothing included, gives False.
''' </summary>
Public Class AppearanceData
    Inherits BaseData

    ''' <summary>
    ''' Returns the field itself, so every call on one instance yields the same array object.
    ''' </summary>
    Public Overrides ReadOnly Property arrGetPK() As String()
        Get
            Return _arrGetPK

        End Get
    End Property
    Dim _arrGetPK() As String = {"intCourtCode"}


    Private _intAppearanceCode As Nullable(Of Long)
    Private _intActive As Nullable(Of Long)
    Private _strAppearanceName As String
    ''' <summary>
    ''' Nullable like the other codes, so an unset court code stays distinct from 0 and reads back
    ''' as no value.
    ''' </summary>
    Private _intAppearanceCourtCode As Nullable(Of Long)
    Private _intAppearanceLocationCode As Nullable(Of Long)
    Private _strOpr As String
    Private _strError As String
    Private _strLastUpdatedBy As String

    ''' <summary>
    ''' A plain Date, so it holds Date.MinValue until a value is assigned.
    ''' </summary>
    Private _dtmLastUpdatedDate As Date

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
        If TypeOf other Is AppearanceData Then
            Dim Obj As AppearanceData
            Obj = DirectCast(other, AppearanceData)
            ' Not binds looser than =, giving Not (a = b). Only the other object's name is trimmed
            ' before the test, and this object's name is used as strCheckNothing returns it.
            If Not (strCheckNothing(Obj.strAppearanceName).Trim) = strCheckNothing(strAppearanceName) Then
                Return False
            Else

                ' An unset Nullable(Of Long) turns into an empty string through ToString, so two
                ' unset flags feed strCheckNothing the same input, whereas 1 becomes "1".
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
        If TypeOf iobjOther Is AppearanceData Then
            Dim objTemp As AppearanceData = CType(iobjOther, AppearanceData)

            ' Both names are trimmed, so "Hall " and "Hall" pass this first test.
            If Not (strCheckNothing(objTemp.strAppearanceName).Trim = strCheckNothing(strAppearanceName).Trim) Then
                Return False
            ElseIf Not (strCheckNothing(objTemp.intActive).Trim = strCheckNothing(intActive.ToString).Trim) Then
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
