''' <summary>
''' Holds one expense entry (text, amounts, dates, paid state, payer and case details, plus year and
''' month) behind plain get/set properties that store values unchanged. arrGetPK names intExpCode as
''' the key. blnCompareTwoObjects decides whether two entries carry the same content by checking
''' five fields in turn. blnEqualsBPK treats two entries as the same record when their trimmed
''' expense text matches, ignoring intExpCode. Code-and-text pairs such as intPaidBy/strPaidBy are
''' set separately and never reconciled here.
''' </summary>
Public Class OfficeExpensData
    Inherits BaseData

#Region "Private Data"
    Dim _intExpCode As Long?
    Dim _strExp As String
    Dim _strExpDesc As String
    Dim _strOpr As String
    Dim _strError As String
    Dim _dtmExpDate As Date?
    Dim _intCaseCode As Long?
    ''' <summary>
    ''' _blnIsPaid is a Long? despite its prefix. The comparison below matches it by ToString, so 1
    ''' matches 1, but Nothing (empty text) differs from 0.
    ''' </summary>
    Dim _blnIsPaid As Long?
    ''' <summary>
    ''' Amounts are Double? and are compared as text below. Equal values print the same and match,
    ''' and an unset amount prints as an empty string.
    ''' </summary>
    Dim _dblExpAmount As Double?
    Dim _dblExpOrginal As Double?
    Dim _intExpPaidType As Long?
    Dim _strExpPaidType As String
    Dim _strPaidStatus As String
    Dim _dtmExpReceiveDate As Date?
    Dim _intPaidBy As Long?
    Dim _strPaidBy As String
    ''' <summary>
    ''' _intExpYear and _intExpMonth are stored independently of _dtmExpDate, and nothing here
    ''' derives one from the other; _strMonthName is likewise whatever the caller sets.
    ''' </summary>
    Dim _intExpYear As Long?
    Dim _intExpMonth As Long?
    Dim _strMonthName As String
#End Region

#Region "Public Property"
    ''' <summary>
    ''' Per-instance key list naming intExpCode, returned as the same array on each read.
    ''' </summary>
    Dim _arrGetPK() As String = {"intExpCode"}
    Public Overrides ReadOnly Property arrGetPK() As String()
        Get
            Return _arrGetPK
        End Get
    End Property
    <DBColumn>
    Public Property intExpPaidType() As Long?
        Get
            Return _intExpPaidType
        End Get
        Set(ByVal value As Long?)
            _intExpPaidType = value
        End Set
    End Property
    <DBColumn>
    Public Property intPaidBy() As Long?
        Get
            Return _intPaidBy
        End Get
        Set(ByVal value As Long?)
            _intPaidBy = value
        End Set
    End Property
    <DBColumn>
    Public Property strPaidBy() As String
        Get
            Return _strPaidBy
        End Get
        Set(ByVal value As String)
            _strPaidBy = value
        End Set
    End Property
    <DBColumn>
    Public Property strPaidStatus() As String
        Get
            Return _strPaidStatus
        End Get
        Set(ByVal value As String)
            _strPaidStatus = value
        End Set
    End Property
    <DBColumn>
    Public Property strExpPaidType() As String
        Get
            Return _strExpPaidType
        End Get
        Set(ByVal value As String)
            _strExpPaidType = value
        End Set
    End Property
    <DBColumn>
    Public Property strMonthName() As String
        Get
            Return _strMonthName
        End Get
        Set(ByVal value As String)
            _strMonthName = value
        End Set
    End Property
    <DBColumn>
    Public Property dblExpOrginal() As Double?
        Get
            Return _dblExpOrginal
        End Get
        Set(ByVal value As Double?)
            _dblExpOrginal = value
        End Set
    End Property
    <DBColumn>
    Public Property dblExpAmount() As Double?
        Get
            Return _dblExpAmount
        End Get
        Set(ByVal value As Double?)
            _dblExpAmount = value
        End Set
    End Property
    <DBColumn>
    Public Property dtmExpDate() As Date?
        Get
            Return _dtmExpDate
        End Get
        Set(ByVal value As Date?)
            _dtmExpDate = value
        End Set
    End Property
    <DBColumn>
    Public Property dtmExpReceiveDate() As Date?
        Get
            Return _dtmExpReceiveDate
        End Get
        Set(ByVal value As Date?)
            _dtmExpReceiveDate = value
        End Set
    End Property
    <DBColumn>
    Public Property strExp() As String
        Get
            Return _strExp
        End Get
        Set(ByVal value As String)
            _strExp = value
        End Set
    End Property
    <DBColumn>
    Public Property strOpr() As String
        Get
            Return _strOpr
        End Get
        Set(value As String)
            _strOpr = value
        End Set
    End Property
    <DBColumn>
    Public Property strError() As String
        Get
            Return _strError
        End Get
        Set(value As String)
            _strError = value
        End Set
    End Property
    <DBColumn>
    Public Property strExpDesc() As String
        Get
            Return _strExpDesc
        End Get
        Set(ByVal value As String)
            _strExpDesc = value
        End Set
    End Property
    <DBColumn>
    Public Property blnIsPaid() As Long?
        Get
            Return _blnIsPaid
        End Get
        Set(ByVal value As Long?)
            _blnIsPaid = value
        End Set
    End Property
    <DBColumn>
    Public Property intExpCode() As Long?
        Get
            Return _intExpCode
        End Get
        Set(ByVal value As Long?)
            _intExpCode = value
        End Set
    End Property
    <DBColumn>
    Public Property intCaseCode() As Long?
        Get
            Return _intCaseCode
        End Get
        Set(ByVal value As Long?)
            _intCaseCode = value
        End Set
    End Property
    <DBColumn>
    Public Property intExpYear() As Long?
        Get
            Return _intExpYear
        End Get
        Set(ByVal value As Long?)
            _intExpYear = value
        End Set
    End Property
    <DBColumn>
    Public Property intExpMonth() As Long?
        Get
            Return _intExpMonth
        End Get
        Set(ByVal value As Long?)
            _intExpMonth = value
        End Set
    End Property
#End Region

#Region "Public Methods"
    ''' <summary>
    ''' Checks expense text, amount, paid flag, payment type and expense date in that order,
    ''' returning False at the first difference; Nothing or another type gives False. dblExpOrginal,
    ''' the case code and the paid-by fields are not compared.
    ''' </summary>
    Public Overrides Function blnCompareTwoObjects(ByVal other As BaseData) As Boolean
        If TypeOf (other) Is OfficeExpensData Then
            Dim objOther As OfficeExpensData = other
            ' Only the other object's text is trimmed. This 'Rent' against other 'Rent ' matches,
            ' but this 'Rent ' against other 'Rent' does not.
            If BaseData.strCheckNothing(objOther.strExp).Trim() <> BaseData.strCheckNothing(strExp) Then
                Return False
            End If
            If BaseData.strCheckNothing(objOther.dblExpAmount.ToString).Trim() <> BaseData.strCheckNothing(dblExpAmount.ToString()) Then
                Return False
            End If
            ' Nullable ToString gives an empty string when unset, so two unset flags match, while
            ' unset against 0 fails.
            If objOther.blnIsPaid.ToString() <> blnIsPaid.ToString() Then
                Return False
            End If
            If objOther.intExpPaidType.ToString() <> intExpPaidType.ToString() Then
                Return False
            End If
            ' Date text includes the time and follows the current culture, so the same day at
            ' different times counts as a difference.
            If objOther.dtmExpDate.ToString() <> dtmExpDate.ToString() Then
                Return False
            End If
            Return True
        End If
        Return False
    End Function
    ''' <summary>
    ''' Same-record test on the expense text alone, trimmed on both sides. Two expenses named 'Rent'
    ''' with different dates, amounts or intExpCode values count as the same record.
    ''' </summary>
    Public Overrides Function blnEqualsBPK(ByVal iobjOther As BaseData) As Boolean
        If TypeOf (iobjOther) Is OfficeExpensData Then
            Dim objOther As OfficeExpensData = iobjOther
            If BaseData.strCheckNothing(objOther.strExp).Trim() <> BaseData.strCheckNothing(Me.strExp).Trim() Then
                Return False
            End If
            Return True
        End If
        Return False
    End Function
#End Region

End Class
