''' <summary>
''' Holds a wide money row for a case. It includes the same base-money fields as the plain base
''' record, plus case identity fields, money type, a remaining amount, and paired from/to dates and
''' min/max amounts. Every property is a plain get/set over its own field, with no derivation,
''' validation or cross-field checks. blnCompareTwoObjects and blnEqualsBPK use only the base-money
''' fields, comparing them as text, so none of the extra fields affects matching. Both methods
''' return False for Nothing or for a non-CustomBasicExpMoneyData argument.
''' </summary>
Public Class CustomBasicExpMoneyData
    Inherits BaseData

#Region "MemberVariables"

    Private _strBase As String
    Private _strBaseDesc As String
    Private _strOpr As String
    Private _strError As String
    Private _dtmBaseDate As Nullable(Of Date)
    Private _intCaseCode As Nullable(Of Long)
    Private _blnIsPaid As Nullable(Of Long)
    Private _dblBaseAmount As Nullable(Of Double)
    Private _dblBaseOrginal As Nullable(Of Double)
    ''' <summary>
    ''' The numeric paid type and its text form are separate fields; nothing here keeps them in
    ''' step, and only intBasePaidType is compared below.
    ''' </summary>
    Private _intBasePaidType As Nullable(Of Long)
    Private _strBasePaidType As String
    Private _dtmBaseReceiveDate As Nullable(Of Date)
    ''' <summary>
    ''' Court type, location, year and serial are stored as given and are read by neither
    ''' comparison, so two rows for different cases can still match.
    ''' </summary>
    Private _intCourtType As Nullable(Of Long)
    Private _intLocation As Nullable(Of Long)
    Private _intYear As Nullable(Of Long)
    Private _intSerial As Nullable(Of Long)
    Private _strCaseName As String
    ''' <summary>
    ''' The remaining amount is stored as supplied. Nothing here computes it from dblBaseAmount or
    ''' dblBaseOrginal, so it can disagree with them.
    ''' </summary>
    Private _dblRemain As Nullable(Of Double)
    Private _strMoneyType As String
    ''' <summary>
    ''' Numeric and text money types are set independently, and neither is part of any comparison.
    ''' </summary>
    Private _intMoneyType As Nullable(Of Long)
    ''' <summary>
    ''' The from and to dates are independent. No setter checks that dtmFromDate is not later than
    ''' dtmToDate, and either may be Nothing.
    ''' </summary>
    Private _dtmFromDate As Nullable(Of Date)
    Private _dtmToDate As Nullable(Of Date)
    ''' <summary>
    ''' The minimum and maximum amounts are likewise unchecked against each other, so a minimum
    ''' above the maximum is stored as is.
    ''' </summary>
    Private _dblMinAmount As Nullable(Of Double)
    Private _dblMaxAmount As Nullable(Of Double)
    Private _strCaseType As String
    Private _strCaseStatus As String
    Private _strExclusiveTo As String
    ''' <summary>
    ''' Declared Public, unlike the other fields, so code can read or write it directly as well as
    ''' through strCaseCodeCustom. Both routes reach the same storage.
    ''' </summary>
    Public _strCaseCodeCustom As String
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

    <DBColumn()> Public Property strExclusiveTo() As String
        Get
            Return _strExclusiveTo
        End Get
        Set(ByVal value As String)
            _strExclusiveTo = value
        End Set
    End Property

    <DBColumn()> Public Property strMoneyType() As String
        Get
            Return _strMoneyType
        End Get
        Set(ByVal value As String)
            _strMoneyType = value
        End Set
    End Property

    <DBColumn()> Public Property strCaseType() As String
        Get
            Return _strCaseType
        End Get
        Set(ByVal value As String)
            _strCaseType = value
        End Set
    End Property

    <DBColumn()> Public Property strCaseStatus() As String
        Get
            Return _strCaseStatus
        End Get
        Set(ByVal value As String)
            _strCaseStatus = value
        End Set
    End Property

    <DBColumn()> Public Property strCaseName() As String
        Get
            Return _strCaseName
        End Get
        Set(ByVal value As String)
            _strCaseName = value
        End Set
    End Property

    <DBColumn()> Public Property intSerial() As Nullable(Of Long)
        Get
            Return _intSerial
        End Get
        Set(ByVal value As Nullable(Of Long))
            _intSerial = value
        End Set
    End Property

    <DBColumn()> Public Property intYear() As Nullable(Of Long)
        Get
            Return _intYear
        End Get
        Set(ByVal value As Nullable(Of Long))
            _intYear = value
        End Set
    End Property


    <DBColumn()> Public Property intLocation() As Nullable(Of Long)
        Get
            Return _intLocation
        End Get
        Set(ByVal value As Nullable(Of Long))
            _intLocation = value
        End Set
    End Property

    <DBColumn()> Public Property intCourtType() As Nullable(Of Long)
        Get
            Return _intCourtType
        End Get
        Set(ByVal value As Nullable(Of Long))
            _intCourtType = value
        End Set
    End Property


    <DBColumn()> Public Property intMoneyType() As Nullable(Of Long)
        Get
            Return _intMoneyType
        End Get
        Set(ByVal value As Nullable(Of Long))
            _intMoneyType = value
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

    <DBColumn()> Public Property dblRemain() As Nullable(Of Double)
        Get
            Return _dblRemain
        End Get
        Set(ByVal value As Nullable(Of Double))
            _dblRemain = value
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

    <DBColumn()> Public Property dblMinAmount() As Nullable(Of Double)
        Get
            Return _dblMinAmount
        End Get
        Set(ByVal value As Nullable(Of Double))
            _dblMinAmount = value
        End Set
    End Property

    <DBColumn()> Public Property dblMaxAmount() As Nullable(Of Double)
        Get
            Return _dblMaxAmount
        End Get
        Set(ByVal value As Nullable(Of Double))
            _dblMaxAmount = value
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

    <DBColumn()> Public Property dtmFromDate() As Nullable(Of Date)
        Get
            Return _dtmFromDate
        End Get
        Set(ByVal value As Nullable(Of Date))
            _dtmFromDate = value
        End Set
    End Property

    <DBColumn()> Public Property dtmToDate() As Nullable(Of Date)
        Get
            Return _dtmToDate
        End Get
        Set(ByVal value As Nullable(Of Date))
            _dtmToDate = value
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
    ''' Content match over strBase, dblBaseAmount, blnIsPaid, intBasePaidType and dtmBaseDate,
    ''' returning False at the first mismatch. The case identity, money type, remaining amount and
    ''' the from/to and min/max pairs are not read, so rows that differ only in those count as
    ''' equal.
    ''' </summary>
    Public Overrides Function blnCompareTwoObjects(ByVal other As BaseData) As Boolean

        ' TypeOf is False for Nothing and for other types, which go straight to the final False.
        If TypeOf other Is CustomBasicExpMoneyData Then
            Dim objOther As CustomBasicExpMoneyData
            objOther = CType(other, CustomBasicExpMoneyData)

            ' strBase is compared as text after passing both values through strCheckNothing.
            If Not Common.BaseData.strCheckNothing(objOther.strBase).Trim() = Common.BaseData.strCheckNothing(Me.strBase) Then
                Return False
            End If
            ' Amount text follows current-culture Double formatting. For example, 80 and 80.0 both
            ' give "80" and match, while 80 and 80.5 differ. A missing amount gives "" and matches
            ' only another missing one.
            If Not Common.BaseData.strCheckNothing(objOther.dblBaseAmount.ToString()).Trim() = Common.BaseData.strCheckNothing(Me.dblBaseAmount.ToString()) Then
                Return False
            End If
            ' The paid flag and paid type are compared by their text, so no value ("") never
            ' matches 0 ("0").
            If Not objOther.blnIsPaid.ToString() = Me.blnIsPaid.ToString() Then
                Return False
            End If
            If Not objOther.intBasePaidType.ToString() = Me.intBasePaidType.ToString() Then
                Return False
            End If
            ' Date text includes the time, so the same day at different times is a mismatch.
            If Not objOther.dtmBaseDate.ToString() = Me.dtmBaseDate.ToString() Then
                Return False
            End If
            Return True

        End If
        Return False

    End Function

    ''' <summary>
    ''' Business-key match on strBase alone, trimmed on both sides. Rows with equal strBase match
    ''' regardless of all other fields.
    ''' </summary>
    Public Overrides Function blnEqualsBPK(ByVal iobjOther As BaseData) As Boolean
        If TypeOf iobjOther Is CustomBasicExpMoneyData Then

            If Not strCheckNothing(CType(iobjOther, CustomBasicExpMoneyData).strBase).Trim = strCheckNothing(Me.strBase).Trim Then
                Return False
            End If

            Return True
        End If

        Return False
    End Function
#End Region
End Class
