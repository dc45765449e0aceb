''' <summary>
''' Payment line under a voucher, with intPaymentCode listed as its key column.
''' </summary>
Public Class VoucherDetailPaymentData
	Inherits BaseData
    ''' <summary>
    ''' Only the base constructor runs, so the payment code, amount, year and all strings start as
    ''' Nothing until set.
    ''' </summary>
    Public Sub New()
        MyBase.New()
	End Sub
    Private _intPaymentCode As Nullable(Of Int64)
    ''' <summary>
    ''' Voucher and payment numbers are text, separate from the numeric key _intPaymentCode.
    ''' </summary>
    Private _strVoucherNo As String
    Private _strPaymentNo As String
    Private _dblAmount As Nullable(Of Double)
    Private _strOpr As String
    Private _strError As String
    ''' <summary>
    ''' The month is held as a name in text and the year as a number, and the class does not check
    ''' that together they form a real period.
    ''' </summary>
    Private _strMonthName As String
    Private _intYear As Nullable(Of Int64)


    ''' <summary>
    ''' Neither comparison method below reads this key name, so it matters only to code that reads
    ''' arrGetPK.
    ''' </summary>
    Dim _arrGetPK() As String = {"intPaymentCode"}
    ''' <summary>
    ''' The field array itself is returned, so writing into the returned array changes the key list
    ''' for this instance.
    ''' </summary>
    Public Overrides ReadOnly Property arrGetPK As String()
        Get
            Return _arrGetPK
        End Get
    End Property

    <DBColumn()> Public Property strPaymentNo() As String
        Get
            Return _strPaymentNo
        End Get
        Set(ByVal value As String)
            _strPaymentNo = value
        End Set
    End Property
    <DBColumn()> Public Property intPaymentCode() As Nullable(Of Int64)
        Get
            Return _intPaymentCode
        End Get
        Set(ByVal value As Nullable(Of Int64))
            _intPaymentCode = value
        End Set
    End Property
    ''' <summary>
    ''' The amount is Nullable, so an unset amount stays Nothing rather than reading as 0.
    ''' </summary>
    <DBColumn()> Public Property dblAmount() As Nullable(Of Double)
        Get
            Return _dblAmount
        End Get
        Set(ByVal value As Nullable(Of Double))
            _dblAmount = value
        End Set
    End Property
    <DBColumn()> Public Property intYear() As Nullable(Of Int64)
        Get
            Return _intYear
        End Get
        Set(ByVal value As Nullable(Of Int64))
            _intYear = value
        End Set
    End Property

    <DBColumn()> Public Property strMonthName() As String
        Get
            Return _strMonthName
        End Get
        Set(ByVal value As String)
            _strMonthName = value
        End Set
    End Property
    <DBColumn()> Public Property strVoucherNo() As String
        Get
            Return _strVoucherNo
        End Get
        Set(ByVal value As String)
            _strVoucherNo = value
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


    ''' <summary>
    ''' Every pair counts as having equal main fields, whatever their values, including Nothing or
    ''' another type.
    ''' </summary>
    Public Overrides Function blnCompareTwoObjects(other As BaseData) As Boolean
        Return True
    End Function
    ''' <summary>
    ''' This never matches by key, so no two lines, not even the same instance, count as the same
    ''' record.
    ''' </summary>
    Public Overrides Function blnEqualsBPK(ByVal iobjOther As BaseData) As Boolean
        Return False
    End Function
End Class
