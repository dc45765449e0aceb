''' <summary>
''' Holds one voucher payment record, with payee, account, amount, date, posting flag, voucher type
''' and status values, and derives from BaseData. The payment number is the single name in arrGetPK
''' and the only field blnEqualsBPK compares, while blnCompareTwoObjects matches eight payment
''' values as text. Most properties carry the DBColumn attribute; the text forms of voucher type,
''' party name and voucher status do not, while their numeric counterparts do. Every property only
''' stores and returns its field, so no check runs on assignment.
''' </summary>
Public Class VoucherMasterPaymentData
    Inherits BaseData
    Private _strVoucherNo As String 'nvarchar(16) , Not Null
    Private _strPaymentNo As String 'nvarchar(16) , Not Null(Primary Key)
    Private _intPayeeCode As Nullable(Of Long) 'bigint, Null
    Private _strPayeeName As String 'nvarchar (50) , Null
    Private _intIs_DR_CR As Nullable(Of Long) 'bigint, Null
    Private _intAcc_Code As Nullable(Of Long) 'bigint, Null
    Private _intPaymentCode As Nullable(Of Long) 'bigint, Null
    Private _intPaymentType As Nullable(Of Long) 'bigint, Null
    Private _strPaymentType As String 'nvarchar(16), Null
    Private _dtmPayDate As Nullable(Of DateTime) 'date , Null
    Private _strRefNo As String 'nvarchar(max) , Null
    Private _strNote As String 'nvarchar(max) , Null
    Private _strOpr As String
    Private _strError As String
    Private _strMonthName As String  'nvarchar(16), Null
    Private _intYear As Nullable(Of Long) 'bigint, Null
    ''' <summary>
    ''' The _INV_ balance, ATD and account code fields are stored as given; no code here derives one
    ''' from another or from dblAmount.
    ''' </summary>
    Private _dbl_INV_Balance As Nullable(Of Double)
    Private _dbl_INV_ATD As Nullable(Of Double)
    Private _int_INV_Acc_Code As Nullable(Of Long)
    Private _dblAmount As Nullable(Of Double)
    ''' <summary>
    ''' A plain Boolean rather than a nullable one, so a new instance starts as False and can never
    ''' be missing in comparisons.
    ''' </summary>
    Private _blnPosted As Boolean
    Private _intVoucherType As Nullable(Of Long)
    Private _strVoucherType As String
    Private _strVoucher_Tafqeet As String
    Private _strRelated_Category As String
    Private _strRelated_Name As String
    ''' <summary>
    ''' The from and to dates are held as separate nullable dates; nothing here requires dtmDateFrom
    ''' to be on or before dtmDateTo.
    ''' </summary>
    Private _dtmDateFrom As Nullable(Of Date)
    Private _dtmDateTo As Nullable(Of Date)
    ''' <summary>
    ''' The getter below returns this array itself, so changing an element changes the key list of
    ''' this instance.
    ''' </summary>
    Private _arrGetPK() As String = {"strPaymentNo"}
    ''' <summary>
    ''' Declared after the key array but exposed as a DBColumn property like the other bigint
    ''' fields.
    ''' </summary>
    Private _intPStatus As Nullable(Of Long) 'bigint, Null

    ''' <summary>
    ''' Overrides BaseData's key-name list with the single name strPaymentNo, which is also the only
    ''' field blnEqualsBPK compares.
    ''' </summary>
    Public Overrides ReadOnly Property arrGetPK() As String()
        Get
            Return _arrGetPK
        End Get
    End Property
    <DBColumn()>
    Public Property intPStatus() As Nullable(Of Long)
        Get
            Return _intPStatus
        End Get
        Set(ByVal value As Nullable(Of Long))
            _intPStatus = value
        End Set
    End Property
    <DBColumn()>
    Public Property strRelated_Category() As String
        Get
            Return _strRelated_Category
        End Get
        Set(ByVal value As String)
            _strRelated_Category = value
        End Set
    End Property
    <DBColumn()>
    Public Property strRelated_Name() As String
        Get
            Return _strRelated_Name
        End Get
        Set(ByVal value As String)
            _strRelated_Name = value
        End Set
    End Property
    <DBColumn()>
    Public Property strVoucher_Tafqeet() As String
        Get
            Return _strVoucher_Tafqeet
        End Get
        Set(ByVal value As String)
            _strVoucher_Tafqeet = value
        End Set
    End Property
    <DBColumn()>
    Public Property dtmDateFrom() As Nullable(Of Date)
        Get
            Return _dtmDateFrom
        End Get
        Set(ByVal value As Nullable(Of Date))
            _dtmDateFrom = value
        End Set
    End Property
    <DBColumn()>
    Public Property dtmDateTo() As Nullable(Of Date)
        Get
            Return _dtmDateTo
        End Get
        Set(ByVal value As Nullable(Of Date))
            _dtmDateTo = value
        End Set
    End Property
    <DBColumn()>
    Public Property intVoucherType() As Nullable(Of Long)
        Get
            Return _intVoucherType
        End Get
        Set(ByVal value As Nullable(Of Long))
            _intVoucherType = value
        End Set
    End Property
    ''' <summary>
    ''' Compared in blnCompareTwoObjects through Boolean.ToString, so the texts are "True" and
    ''' "False".
    ''' </summary>
    <DBColumn()>
    Public Property blnPosted() As Boolean
        Get
            Return _blnPosted
        End Get
        Set(value As Boolean)
            _blnPosted = value
        End Set
    End Property
    <DBColumn()>
    Public Property dbl_INV_Balance() As Nullable(Of Double)
        Get
            Return _dbl_INV_Balance
        End Get
        Set(value As Nullable(Of Double))
            _dbl_INV_Balance = value
        End Set
    End Property
    <DBColumn()>
    Public Property dbl_INV_ATD() As Nullable(Of Double)
        Get
            Return _dbl_INV_ATD
        End Get
        Set(value As Nullable(Of Double))
            _dbl_INV_ATD = value
        End Set
    End Property
    <DBColumn()>
    Public Property dblAmount() As Nullable(Of Double)
        Get
            Return _dblAmount
        End Get
        Set(value As Nullable(Of Double))
            _dblAmount = value
        End Set
    End Property
    <DBColumn()>
    Public Property int_INV_Acc_Code() As Nullable(Of Long)
        Get
            Return _int_INV_Acc_Code
        End Get
        Set(value As Nullable(Of Long))
            _int_INV_Acc_Code = value
        End Set
    End Property
    <DBColumn()>
    Public Property intAcc_Code() As Nullable(Of Long)
        Get
            Return _intAcc_Code
        End Get
        Set(value As Nullable(Of Long))
            _intAcc_Code = value
        End Set
    End Property
    <DBColumn()>
    Public Property intIs_DR_CR() As Nullable(Of Long)
        Get
            Return _intIs_DR_CR
        End Get
        Set(value As Nullable(Of Long))
            _intIs_DR_CR = value
        End Set
    End Property
    ''' <summary>
    ''' Compared in blnCompareTwoObjects by its text form, which follows the current culture and
    ''' includes the time of day, so two payments on the same date at different times do not match.
    ''' </summary>
    <DBColumn()>
    Public Property dtmPayDate() As Nullable(Of Date)
        Get
            Return _dtmPayDate
        End Get
        Set(ByVal value As Nullable(Of Date))
            _dtmPayDate = value
        End Set
    End Property
    <DBColumn()>
    Public Property strRefNo() As String
        Get
            Return _strRefNo
        End Get
        Set(ByVal value As String)
            _strRefNo = value
        End Set
    End Property
    <DBColumn()>
    Public Property strPaymentType() As String
        Get
            Return _strPaymentType
        End Get
        Set(ByVal value As String)
            _strPaymentType = value
        End Set
    End Property
    <DBColumn()>
    Public Property intPaymentCode() As Nullable(Of Long)
        Get
            Return _intPaymentCode
        End Get
        Set(ByVal value As Nullable(Of Long))
            _intPaymentCode = value
        End Set
    End Property
    <DBColumn()>
    Public Property intPayeeCode() As Nullable(Of Long)
        Get
            Return _intPayeeCode
        End Get
        Set(ByVal value As Nullable(Of Long))
            _intPayeeCode = value
        End Set
    End Property
    <DBColumn()>
    Public Property strPayeeName() As String
        Get
            Return _strPayeeName
        End Get
        Set(ByVal value As String)
            _strPayeeName = value
        End Set
    End Property
    <DBColumn()>
    Public Property strNote() As String
        Get
            Return _strNote
        End Get
        Set(ByVal value As String)
            _strNote = value
        End Set
    End Property
    <DBColumn()>
    Public Property intYear() As Nullable(Of Long)
        Get
            Return _intYear
        End Get
        Set(ByVal value As Nullable(Of Long))
            _intYear = value
        End Set
    End Property
    <DBColumn()>
    Public Property strMonthName() As String
        Get
            Return _strMonthName
        End Get
        Set(ByVal value As String)
            _strMonthName = value
        End Set
    End Property
    <DBColumn()>
    Public Property intPaymentType() As Nullable(Of Long)
        Get
            Return _intPaymentType
        End Get
        Set(ByVal value As Nullable(Of Long))
            _intPaymentType = value
        End Set
    End Property
    <DBColumn()>
    Public Property strVoucherNo() As String
        Get
            Return _strVoucherNo
        End Get
        Set(ByVal value As String)
            _strVoucherNo = value
        End Set
    End Property
    ''' <summary>
    ''' Primary key of the record and the first value blnCompareTwoObjects checks, so two payments
    ''' with different numbers never compare as matching.
    ''' </summary>
    <DBColumn()>
    Public Property strPaymentNo() As String
        Get
            Return _strPaymentNo
        End Get
        Set(ByVal value As String)
            _strPaymentNo = value
        End Set
    End Property
    <DBColumn()>
    Public Property strOpr() As String
        Get
            Return _strOpr
        End Get
        Set(value As String)
            _strOpr = value
        End Set
    End Property
    <DBColumn()>
    Public Property strError() As String
        Get
            Return _strError
        End Get
        Set(value As String)
            _strError = value
        End Set
    End Property
    ''' <summary>
    ''' The one property among the original fields with no DBColumn attribute, unlike
    ''' intVoucherType.
    ''' </summary>
    Public Property strVoucherType() As String
        Get
            Return _strVoucherType
        End Get
        Set(value As String)
            _strVoucherType = value
        End Set
    End Property
    ''' <summary>
    ''' Party name and voucher status text have no DBColumn attribute; intPartyCode and
    ''' intVoucherStatus below do.
    ''' </summary>
    Private _strPartyName As String
    Public Property strPartyName() As String
        Get
            Return _strPartyName
        End Get
        Set(value As String)
            _strPartyName = value
        End Set
    End Property
    Private _strVoucherStatus As String
    Public Property strVoucherStatus() As String
        Get
            Return _strVoucherStatus
        End Get
        Set(value As String)
            _strVoucherStatus = value
        End Set
    End Property
    Private _intPartyCode As Nullable(Of Long)
    <DBColumn()>
    Public Property intPartyCode() As Nullable(Of Long)
        Get
            Return _intPartyCode
        End Get
        Set(value As Nullable(Of Long))
            _intPartyCode = value
        End Set
    End Property
    Private _intVoucherStatus As Nullable(Of Long)
    <DBColumn()>
    Public Property intVoucherStatus() As Nullable(Of Long)
        Get
            Return _intVoucherStatus
        End Get
        Set(value As Nullable(Of Long))
            _intVoucherStatus = value
        End Set
    End Property
    ''' <summary>
    ''' Checks whether two payments match on payment number, pay date, payment type, payee code,
    ''' reference number, note, posted flag and amount, in that order. Each value is turned into
    ''' text and passed through strCheckNothing, only the other object's text is trimmed, and the
    ''' first mismatch returns False. Payee name, account codes, voucher type and status, year,
    ''' month and the date range play no part.
    ''' </summary>
    Public Overrides Function blnCompareTwoObjects(ByVal other As BaseData) As Boolean
        ' TypeOf is False for Nothing and for any other BaseData subclass, so both return False
        ' here.
        If TypeOf other Is VoucherMasterPaymentData Then
            Dim objOther As VoucherMasterPaymentData = CType(other, VoucherMasterPaymentData)
            ' Only the other object's payment number is trimmed here, unlike blnEqualsBPK, which
            ' trims both sides.
            If strCheckNothing(objOther.strPaymentNo).Trim() <> strCheckNothing(strPaymentNo) Then
                Return False
            ElseIf strCheckNothing(objOther.dtmPayDate.ToString()).Trim() <> strCheckNothing(dtmPayDate.ToString()) Then
                Return False
            ElseIf strCheckNothing(objOther.intPaymentType.ToString()).Trim() <> strCheckNothing(intPaymentType.ToString()) Then
                Return False
            ElseIf strCheckNothing(objOther.intPayeeCode.ToString()).Trim() <> strCheckNothing(intPayeeCode.ToString()) Then
                Return False
            ElseIf strCheckNothing(objOther.strRefNo).Trim() <> strCheckNothing(strRefNo) Then
                Return False
            ElseIf strCheckNothing(objOther.strNote).Trim() <> strCheckNothing(strNote) Then
                Return False
            ElseIf strCheckNothing(objOther.blnPosted.ToString()).Trim() <> strCheckNothing(blnPosted.ToString()) Then
                Return False
            ElseIf strCheckNothing(objOther.dblAmount.ToString()).Trim() <> strCheckNothing(dblAmount.ToString()) Then
                Return False
            Else
                Return True
            End If
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Tests identity by payment number alone, with both sides trimmed, so "P1" and "P1 " count as
    ''' the same payment. Any other type, or Nothing, returns False.
    ''' </summary>
    Public Overrides Function blnEqualsBPK(ByVal iobjOther As BaseData) As Boolean

        If TypeOf iobjOther Is VoucherMasterPaymentData Then
            Dim objOther As VoucherMasterPaymentData = CType(iobjOther, VoucherMasterPaymentData)
            If strCheckNothing(objOther.strPaymentNo).Trim <> strCheckNothing(strPaymentNo).Trim Then
                Return False
            Else
                Return True
            End If
        Else
            Return False
        End If
    End Function
End Class
