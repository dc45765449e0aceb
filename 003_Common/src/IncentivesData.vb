''' <summary>
''' Holds one incentive record as nullable fields, each exposed through a property marked DBColumn,
''' and names intIncentiveCode as its primary key through arrGetPK. Two comparisons serve BaseData
''' callers: blnCompareTwoObjects checks the editable content (name, account code, type, value and
''' active flag), while blnEqualsBPK treats records as the same incentive when only their trimmed
''' names match. Party code, type name, strOpr, strError and the code itself take part in neither
''' comparison.
''' </summary>
Public Class IncentivesData
    Inherits BaseData

    Private _intIncentiveCode As Nullable(Of Long)
    Private _intActive As Nullable(Of Long)
    Private _strIncentiveName As String
    Private _strOpr As String
    Private _strError As String
    Private _intIncentive_Type As Nullable(Of Long)
    Private _strIncentive_Type_Name As String
    Private _dblIncentive_Value As Nullable(Of Double)
    Private _intAcc_Code As Nullable(Of Long)
    Private _intParty_Code As Nullable(Of Long)

    <DBColumn>
    Public Property intParty_Code As Long?
        Get
            Return _intParty_Code
        End Get
        Set(value As Long?)
            _intParty_Code = value
        End Set
    End Property

    ''' <summary>
    ''' Lists property names, not values, so the key is looked up by the name intIncentiveCode; Dim
    ''' at class level makes this field private.
    ''' </summary>
    Dim _arrGetPK As String() = {"intIncentiveCode"}
    Public Overrides ReadOnly Property arrGetPK As String()
        Get
            Return _arrGetPK
        End Get
    End Property

    <DBColumn>
    Public Property intAcc_Code As Long?
        Get
            Return _intAcc_Code
        End Get
        Set(value As Long?)
            _intAcc_Code = value
        End Set
    End Property
    <DBColumn>
    Public Property dblIncentive_Value As Double?
        Get
            Return _dblIncentive_Value
        End Get
        Set(value As Double?)
            _dblIncentive_Value = value
        End Set
    End Property

    <DBColumn>
    Public Property intIncentive_Type As Long?
        Get
            Return _intIncentive_Type
        End Get
        Set(value As Long?)
            _intIncentive_Type = value
        End Set
    End Property
    <DBColumn>
    Public Property strIncentive_Type_Name As String
        Get
            Return _strIncentive_Type_Name
        End Get
        Set(value As String)
            _strIncentive_Type_Name = value
        End Set
    End Property

    <DBColumn>
    Public Property strIncentiveName As String
        Get
            Return _strIncentiveName
        End Get
        Set(value As String)
            _strIncentiveName = value
        End Set
    End Property

    <DBColumn>
    Public Property strOpr As String
        Get
            Return _strOpr
        End Get
        Set(value As String)
            _strOpr = value
        End Set
    End Property

    <DBColumn>
    Public Property strError As String
        Get
            Return _strError
        End Get
        Set(value As String)
            _strError = value
        End Set
    End Property

    <DBColumn>
    Public Property intActive As Long?
        Get
            Return _intActive
        End Get
        Set(value As Long?)
            _intActive = value
        End Set
    End Property

    <DBColumn>
    Public Property intIncentiveCode As Long?
        Get
            Return _intIncentiveCode
        End Get
        Set(value As Long?)
            _intIncentiveCode = value
        End Set
    End Property
    ''' <summary>
    ''' Compares fields one at a time and returns False at the first difference, so True means name,
    ''' account code, type, value and active flag all agree.
    ''' </summary>
    Public Overrides Function blnCompareTwoObjects(other As BaseData) As Boolean
        ' TypeOf is False for Nothing, so a null or differently typed argument yields False
        ' without a cast.
        If TypeOf (other) Is IncentivesData Then
            Dim objOther As IncentivesData = DirectCast(other, IncentivesData)
            ' Both names are trimmed, so "Bonus " and "Bonus" count as equal.
            If strCheckNothing(objOther.strIncentiveName).Trim <> strCheckNothing(Me.strIncentiveName).Trim Then
                Return False
            ElseIf strCheckNothing(objOther.intAcc_Code.ToString()).Trim <> strCheckNothing(Me.intAcc_Code.ToString()) Then
                Return False
            ElseIf strCheckNothing(objOther.intIncentive_Type.ToString()).Trim <> strCheckNothing(Me.intIncentive_Type.ToString()) Then
                Return False
            ElseIf strCheckNothing(objOther.dblIncentive_Value.ToString()).Trim <> strCheckNothing(Me.dblIncentive_Value.ToString()) Then
                Return False
            ElseIf strCheckNothing(objOther.intActive.ToString()).Trim <> strCheckNothing(Me.intActive.ToString()) Then
                Return False
            Else
                Return True
            End If
        Else
            Return False
        End If
    End Function
    ''' <summary>
    ''' The business key is the trimmed name alone, so two records with different incentive codes
    ''' but the name "Bonus" are treated as the same incentive.
    ''' </summary>
    Public Overrides Function blnEqualsBPK(ByVal iobjOther As BaseData) As Boolean
        If TypeOf iobjOther Is IncentivesData Then
            If strCheckNothing(DirectCast(iobjOther, IncentivesData).strIncentiveName).Trim <> strCheckNothing(Me.strIncentiveName).Trim Then
                Return False
            Else
                Return True
            End If
        Else
            Return False
        End If
    End Function
End Class
