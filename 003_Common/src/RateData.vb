''' <summary>
''' Holds one rate entry: its code, an active flag, a name and a per-hour amount, plus operation,
''' error and audit fields. Each value sits in a private field behind a DBColumn-marked property.
''' intRateCode is listed as the key column. Both comparison overrides treat two rates as the same
''' when their names and active flags match, rather than looking at the code or the amount.
''' </summary>
Public Class RateData
    Inherits BaseData

    Private _intRateCode As Nullable(Of Long)
    ''' <summary>
    ''' A nullable Long. In blnCompareTwoObjects its text form is compared, so Nothing gives "" and
    ''' differs from 0.
    ''' </summary>
    Private _intActive As Nullable(Of Long)
    Private _strRateName As String
    Private _dblRatePerHour As Nullable(Of Double)


    Private _strOpr As String
    Private _strError As String
    Private _strLastUpdatedBy As String
    ''' <summary>
    ''' A plain DateTime, so an unset record reads DateTime.MinValue. Assigning Nothing from Visual
    ''' Basic stores that same default.
    ''' </summary>
    Private _dtmLastUpdatedDate As DateTime

    ''' <summary>
    ''' The same array instance is returned on every call, so writing into the returned array
    ''' changes this object's key list.
    ''' </summary>
    Private _arrGetPK() As [String] = {"intRateCode"}
    Public Overrides ReadOnly Property arrGetPK() As String()
        Get
            Return _arrGetPK
        End Get
    End Property

    <DBColumn>
    Public Property dblRatePerHour() As Nullable(Of Double)
        Get
            Return Me._dblRatePerHour
        End Get
        Set(ByVal Value As Nullable(Of Double))
            Me._dblRatePerHour = Value
        End Set
    End Property

    <DBColumn>
    Public Property strRateName() As String
        Get
            Return Me._strRateName
        End Get
        Set(ByVal Value As String)
            Me._strRateName = Value
        End Set
    End Property

    <DBColumn>
    Public Property strOpr() As String
        Get
            Return Me._strOpr
        End Get
        Set(ByVal Value As String)
            Me._strOpr = Value
        End Set
    End Property


    <DBColumn>
    Public Property strError() As String
        Get
            Return Me._strError
        End Get
        Set(ByVal Value As String)
            Me._strError = Value
        End Set
    End Property

    <DBColumn>
    Public Property strLastUpdatedBy() As String
        Get
            Return Me._strLastUpdatedBy
        End Get
        Set(ByVal Value As String)
            Me._strLastUpdatedBy = Value
        End Set
    End Property


    <DBColumn>
    Public Property dtmLastUpdatedDate() As DateTime
        Get
            Return Me._dtmLastUpdatedDate
        End Get
        Set(ByVal Value As DateTime)
            Me._dtmLastUpdatedDate = Value
        End Set
    End Property


    <DBColumn>
    Public Property intActive() As Nullable(Of Long)
        Get
            Return Me._intActive
        End Get
        Set(ByVal Value As Nullable(Of Long))
            Me._intActive = Value
        End Set
    End Property

    <DBColumn>
    Public Property intRateCode() As Nullable(Of Long)
        Get
            Return Me._intRateCode
        End Get
        Set(ByVal Value As Nullable(Of Long))
            Me._intRateCode = Value
        End Set
    End Property

    ''' <summary>
    ''' Checks the name first and stops at the first difference. A rate with the same name but
    ''' intActive 1 here and 0 there compares "1" with "0" and returns False. The code and
    ''' dblRatePerHour are not compared, so a change to the hourly amount alone still returns True.
    ''' </summary>
    Public Overrides Function blnCompareTwoObjects(other As BaseData) As Boolean
        If TypeOf other Is RateData Then
            Dim objOther As RateData = CType(other, RateData)
            If strCheckNothing(objOther.strRateName).Trim <> strCheckNothing(Me.strRateName) Then
                Return False
            ElseIf strCheckNothing(objOther.intActive.ToString).Trim <> strCheckNothing(Me.intActive.ToString) Then
                Return False
            Else
                Return True
            End If
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Unlike blnCompareTwoObjects, this trims both names, so "Day" here and "Day " there match.
    ''' The other object's active flag is passed to strCheckNothing as the Nullable itself, without
    ''' ToString, and the result is then trimmed.
    ''' </summary>
    Public Overrides Function blnEqualsBPK(iobjOther As BaseData) As Boolean
        If TypeOf iobjOther Is RateData Then
            Dim objOther As RateData = CType(iobjOther, RateData)
            If strCheckNothing(objOther.strRateName).Trim <> strCheckNothing(Me.strRateName).Trim Then
                Return False
            ElseIf strCheckNothing(objOther.intActive).Trim <> strCheckNothing(Me.intActive.ToString).Trim Then
                Return False
            Else
                Return True
            End If
        Else
            Return False
        End If
    End Function
End Class
