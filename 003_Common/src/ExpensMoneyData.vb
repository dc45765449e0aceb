''' <summary>
''' Holds one expense entry for a case as nullable fields behind plain get/set properties marked
''' DBColumn, with no validation or conversion in the setters. blnCompareTwoObjects reports whether
''' two expense entries agree on five content properties once each is turned into text, and
''' blnEqualsBPK reports whether they share the same strExp. Both methods read only, and both return
''' False for Nothing or any other BaseData type.
''' </summary>
Public Class ExpensMoneyData
    Inherits BaseData

#Region "MemberVariables"
    Private _intExpCode As Nullable(Of Long)
	Private _strExp As String
	Private _strExpDesc As String
	Private _strOpr As String
	Private _strError As String
    Private _dtmExpDate As Nullable(Of Date)
    Private _intCaseCode As Nullable(Of Long)
	''' <summary>
	''' The paid flag is a nullable Long. Matched as text, no value, 0 and 1 are three separate
	''' states.
	''' </summary>
	Private _blnIsPaid As Nullable(Of Long)
    Private _dblExpAmount As Nullable(Of Double)
    Private _dblExpOrginal As Nullable(Of Double)
    Private _intExpPaidType As Nullable(Of Long)
    Private _strExpPaidType As String
    Private _dtmExpReceiveDate As Nullable(Of Date)
    ''' <summary>
    ''' strCaseCodeCustom, strExpDesc, dblExpOrginal, strExpPaidType, dtmExpReceiveDate and the two
    ''' codes are not read by either comparison.
    ''' </summary>
    Private _strCaseCodeCustom As String

#End Region

#Region "Public Properites"
    <DBColumn()> Public Property strCaseCodeCustom() As String
        Get
            Return _strCaseCodeCustom
        End Get
        Set(ByVal value As String)
            _strCaseCodeCustom = value
        End Set

    End Property
    <DBColumn()> Public Property intExpPaidType() As Nullable(Of Long)
        Get
            Return _intExpPaidType
        End Get
        Set(ByVal value As Nullable(Of Long))
            _intExpPaidType = value
        End Set
    End Property
    <DBColumn()> Public Property strExpPaidType() As String
        Get
            Return _strExpPaidType
        End Get
        Set(ByVal value As String)
            _strExpPaidType = value
        End Set
    End Property
    <DBColumn()> Public Property dblExpOrginal() As Nullable(Of Double)
        Get
            Return _dblExpOrginal
        End Get
        Set(ByVal value As Nullable(Of Double))
            _dblExpOrginal = value
        End Set
    End Property

    <DBColumn()> Public Property dblExpAmount() As Nullable(Of Double)
        Get
            Return _dblExpAmount
        End Get
        Set(ByVal value As Nullable(Of Double))
            _dblExpAmount = value
        End Set
    End Property
    <DBColumn()> Public Property dtmExpDate() As Nullable(Of Date)
        Get
            Return _dtmExpDate
        End Get
        Set(ByVal value As Nullable(Of Date))
            _dtmExpDate = value
        End Set
    End Property
    <DBColumn()> Public Property dtmExpReceiveDate() As Nullable(Of Date)
        Get
            Return _dtmExpReceiveDate
        End Get
        Set(ByVal value As Nullable(Of Date))
            _dtmExpReceiveDate = value
        End Set
    End Property
    <DBColumn()> Public Property strExp() As String
        Get
            Return _strExp
        End Get
        Set(ByVal value As String)
            _strExp = value
        End Set
    End Property
    <DBColumn()> Public Property strOpr() As String
        Get
            Return _strOpr
        End Get
        Set(ByVal value As String)
            _strOpr = value
        End Set
    End Property
    <DBColumn()> Public Property strError() As String
        Get
            Return _strError
        End Get
        Set(ByVal value As String)
            _strError = value
        End Set
    End Property

    <DBColumn()> Public Property strExpDesc() As String
        Get
            Return _strExpDesc
        End Get
        Set(ByVal value As String)
            _strExpDesc = value
        End Set
    End Property
    <DBColumn()> Public Property blnIsPaid() As Nullable(Of Long)
        Get
            Return _blnIsPaid
        End Get
        Set(ByVal value As Nullable(Of Long))
            _blnIsPaid = value
        End Set
    End Property

    <DBColumn()> Public Property intExpCode() As Nullable(Of Long)
        Get
            Return _intExpCode
        End Get
        Set(ByVal value As Nullable(Of Long))
            _intExpCode = value
        End Set
    End Property

    <DBColumn()> Public Property intCaseCode() As Nullable(Of Long)
        Get
            Return _intCaseCode
        End Get
        Set(ByVal value As Nullable(Of Long))
            _intCaseCode = value
        End Set
    End Property
#End Region
    

#Region "Methods"


    ''' <summary>
    ''' Checks strExp, dblExpAmount, blnIsPaid, intExpPaidType and dtmExpDate in that order and
    ''' returns False as soon as one pair's text differs. A field with no value on both sides gives
    ''' "" twice and matches, but a missing value never matches 0.
    ''' </summary>
    Public Overrides Function blnCompareTwoObjects(ByVal other As BaseData) As Boolean

        ' Nothing, or a type other than ExpensMoneyData, fails TypeOf and returns False without
        ' any property being read.
        If TypeOf other Is ExpensMoneyData Then
            Dim objOther As ExpensMoneyData
            objOther = CType(other, ExpensMoneyData)

            If Not Common.BaseData.strCheckNothing(objOther.strExp).Trim() = Common.BaseData.strCheckNothing(Me.strExp) Then
                Return False
            End If
            ' The expense amount is compared as current-culture text. For example, 300 and 300.0
            ' both format as "300" and match, whereas 300 and 300.75 do not.
            If Not Common.BaseData.strCheckNothing(objOther.dblExpAmount.ToString()).Trim() = Common.BaseData.strCheckNothing(Me.dblExpAmount.ToString()) Then
                Return False
            End If
            If Not objOther.blnIsPaid.ToString() = Me.blnIsPaid.ToString() Then
                Return False
            End If
            ' The paid type is matched by its text, so a missing type ("") differs from type 0
            ' ("0").
            If Not objOther.intExpPaidType.ToString() = Me.intExpPaidType.ToString() Then
                Return False
            End If
            ' Date text includes the time of day, so two expenses on the same day at different
            ' times are treated as different.
            If Not objOther.dtmExpDate.ToString() = Me.dtmExpDate.ToString() Then
                Return False
            End If
            Return True

        End If
        Return False

    End Function

    ''' <summary>
    ''' Business-key match on strExp alone, trimmed on both sides. Two expenses with the same strExp
    ''' match even when amounts, dates or codes differ.
    ''' </summary>
    Public Overrides Function blnEqualsBPK(ByVal iobjOther As BaseData) As Boolean
        If TypeOf iobjOther Is ExpensMoneyData Then

            If Not strCheckNothing(CType(iobjOther, ExpensMoneyData).strExp).Trim = strCheckNothing(Me.strExp).Trim Then
                Return False
            End If

            Return True
        End If

        Return False
    End Function
#End Region
End Class
