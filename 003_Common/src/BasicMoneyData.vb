''' <summary>
''' Holds one base-money entry for a case as nullable fields. Each field is exposed through a plain
''' get/set property marked DBColumn. No setter validates or converts, so a missing value stays
''' Nothing rather than becoming a default. blnCompareTwoObjects decides whether two entries hold
''' the same content by comparing five properties as text, while blnEqualsBPK matches on strBase
''' alone. Both return False for any argument that is not a BasicMoneyData, including Nothing, and
''' neither changes either object.
''' </summary>
Public Class BasicMoneyData
    Inherits BaseData

#Region "MemberVariables"
    Private _intBaseCode As Nullable(Of Long)
	Private _strBase As String
	Private _strBaseDesc As String
	Private _strOpr As String
	Private _strError As String
	Private _dtmBaseDate As Nullable(Of Date)
    Private _intCaseCode As Nullable(Of Long)
	''' <summary>
	''' The paid flag is a nullable Long, not a Boolean. The comparison below matches it by its
	''' text, so no value, 0 and 1 are three distinct states that never match one another.
	''' </summary>
	Private _blnIsPaid As Nullable(Of Long)
    Private _dblBaseAmount As Nullable(Of Double)
    Private _dblBaseOrginal As Nullable(Of Double)
    Private _intBasePaidType As Nullable(Of Long)
    Private _strBasePaidType As String
    Private _dtmBaseReceiveDate As Nullable(Of Date)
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
    <DBColumn()> Public Property intBasePaidType() As Nullable(Of Long)
        Get
            Return _intBasePaidType
        End Get
        Set(ByVal value As Nullable(Of Long))
            _intBasePaidType = value
        End Set
    End Property
    <DBColumn()> Public Property strBasePaidType() As String
        Get
            Return _strBasePaidType
        End Get
        Set(ByVal value As String)
            _strBasePaidType = value
        End Set
    End Property
    <DBColumn()> Public Property dblBaseOrginal() As Nullable(Of Double)
        Get
            Return _dblBaseOrginal
        End Get
        Set(ByVal value As Nullable(Of Double))
            _dblBaseOrginal = value
        End Set
    End Property

    <DBColumn()> Public Property dblBaseAmount() As Nullable(Of Double)
        Get
            Return _dblBaseAmount
        End Get
        Set(ByVal value As Nullable(Of Double))
            _dblBaseAmount = value
        End Set
    End Property
    <DBColumn()> Public Property dtmBaseDate() As Nullable(Of Date)
        Get
            Return _dtmBaseDate
        End Get
        Set(ByVal value As Nullable(Of Date))
            _dtmBaseDate = value
        End Set
    End Property
    <DBColumn()> Public Property dtmBaseReceiveDate() As Nullable(Of Date)
        Get
            Return _dtmBaseReceiveDate
        End Get
        Set(ByVal value As Nullable(Of Date))
            _dtmBaseReceiveDate = value
        End Set
    End Property
    <DBColumn()> Public Property strBase() As String
        Get
            Return _strBase
        End Get
        Set(ByVal value As String)
            _strBase = value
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

    <DBColumn()> Public Property strBaseDesc() As String
        Get
            Return _strBaseDesc
        End Get
        Set(ByVal value As String)
            _strBaseDesc = value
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

    <DBColumn()> Public Property intBaseCode() As Nullable(Of Long)
        Get
            Return _intBaseCode
        End Get
        Set(ByVal value As Nullable(Of Long))
            _intBaseCode = value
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
    ''' Content match on strBase, dblBaseAmount, blnIsPaid, intBasePaidType and dtmBaseDate, checked
    ''' in that order, returning False at the first difference. A Nullable with no value turns into
    ''' an empty string, so two missing values match but a missing one never matches 0. Description,
    ''' original amount, receive date and the codes are not compared, so entries that differ only
    ''' there still count as equal.
    ''' </summary>
    Public Overrides Function blnCompareTwoObjects(ByVal other As BaseData) As Boolean

        ' TypeOf is False for Nothing and for any other BaseData type, so those cases fall through
        ' to the final False.
        If TypeOf other Is BasicMoneyData Then
            Dim objOther As BasicMoneyData
            objOther = CType(other, BasicMoneyData)

            ' Both sides are trimmed here, so " A1" and "A1 " match.
            If Not Common.BaseData.strCheckNothing(objOther.strBase).Trim() = Common.BaseData.strCheckNothing(Me.strBase).Trim() Then
                Return False
            End If
            ' Amounts are compared as text formatted in the current culture. For example, 1500 and
            ' 1500.0 both format as "1500" and match, while 1500 and 1500.5 do not.
            If Not Common.BaseData.strCheckNothing(objOther.dblBaseAmount.ToString()).Trim() = Common.BaseData.strCheckNothing(Me.dblBaseAmount.ToString()) Then
                Return False
            End If
            If Not objOther.blnIsPaid.ToString() = Me.blnIsPaid.ToString() Then
                Return False
            End If
            If Not objOther.intBasePaidType.ToString() = Me.intBasePaidType.ToString() Then
                Return False
            End If
            ' A date's text includes the time of day, so two entries on the same day but at
            ' different times do not match.
            If Not objOther.dtmBaseDate.ToString() = Me.dtmBaseDate.ToString() Then
                Return False
            End If
            Return True
           
        End If
        Return False

    End Function

    ''' <summary>
    ''' Business-key match on strBase only, trimmed on both sides. Two entries with the same strBase
    ''' match even when their amounts, dates or codes differ.
    ''' </summary>
    Public Overrides Function blnEqualsBPK(ByVal iobjOther As BaseData) As Boolean
        If TypeOf iobjOther Is BasicMoneyData Then

            If Not strCheckNothing(CType(iobjOther, BasicMoneyData).strBase).Trim = strCheckNothing(Me.strBase).Trim Then
                Return False
            End If

            Return True
        End If

        Return False
    End Function
#End Region
End Class
