''' <summary>
''' Voucher header. Properties marked DBColumn map to columns; lstVoucherDetails carries no such
''' mark. Every Nullable property starts with no value until it is set.
''' </summary>
Public Class VoucherMasteData
    Inherits BaseData

    ''' <summary>
    ''' Holds the key field; it is the only value blnEqualsBPK reads. As a String it reads Nothing
    ''' on a new record, and nothing here fills it in. The setter stores it untrimmed, so " V1"
    ''' keeps its leading space until a comparison trims it.
    ''' </summary>
    Private _strVoucherNo As String 'nvarchar(16) , Not Null(Primary Key)
    ''' <summary>
    ''' The numeric type and the numeric code are separate fields. Nothing in this class ties one to
    ''' the other, so setting intVoucherType to a new value leaves intVoucherCode as it was.
    ''' </summary>
    Private _intVoucherType As Nullable(Of Long)
    Private _intVoucherCode As Nullable(Of Long)
    Private _strVoucherType As String
    ''' <summary>
    ''' The voucher date is stored on its own. Nothing here derives intYear, intMonth, strMonthName,
    ''' strQuarter or intFinancialYear from it, so a date set in March leaves intMonth empty until a
    ''' caller sets it.
    ''' </summary>
    Private _dtmVoucherDate As Nullable(Of DateTime) 'date , Null
    Private _dtmVoucherDueDate As Nullable(Of Date)
    Private _intVoucherStatus As Nullable(Of Long)
    Private _strVoucherStatus As String
    ''' <summary>
    ''' Party code and party name follow the same rule as the other code and text pairs: changing
    ''' intPartyCode leaves strPartyName holding the old name until a caller sets it too.
    ''' </summary>
    Private _intPartyCode As Nullable(Of Long)
    Private _strPartyName As String
    Private _intPay_Receive_Account As Nullable(Of Long)
    Private _strPay_Receive_Account As String
    ''' <summary>
    ''' The fee fields are stored independently. Nothing here derives the balance from total minus
    ''' paid, so total 1000 and paid 400 do not set the balance to 600 on their own.
    ''' </summary>
    Private _dblVoucher_TotatlFee As Nullable(Of Double) 'Float
    Private _dblVoucher_BalanceFee As Nullable(Of Double) 'Float
    Private _dblVoucher_PaidFee As Nullable(Of Double) 'Float
    ''' <summary>
    ''' IsDeleted and strIsDeleted are set separately, and changing one leaves the other as it was.
    ''' The same holds for each code and text pair: voucher type, voucher status, discount type and
    ''' pay/receive account.
    ''' </summary>
    Private _IsDeleted As Nullable(Of Long) 'bigint, Null
    Private _strIsDeleted As String
    Private _strNote As String 'nvarchar(max) , Null
    ''' <summary>
    ''' strOpr and strError are plain strings with the DBColumn mark, like the other columns. No
    ''' member of this class reads or writes them apart from their own property.
    ''' </summary>
    Private _strOpr As String
    Private _strError As String
    Private _strLastUpdatedBy As String
    ''' <summary>
    ''' The field is DateTime and its property is typed Date. In Visual Basic these are the same
    ''' type, so no conversion takes place.
    ''' </summary>
    Private _dtmLastUpdatedDate As Nullable(Of DateTime)
    Private _intDiscountType As Nullable(Of Long)
    Private _strDiscountType As String
    ''' <summary>
    ''' Rate and amount are both stored as given. Nothing here works the amount out from the rate,
    ''' so a rate of 10 on a total of 500 does not fill in 50.
    ''' </summary>
    Private _dblDiscountRate As Nullable(Of Double)
    Private _dblDiscountAmount As Nullable(Of Double)
    Private _intTaxCode As Nullable(Of Long)
    ''' <summary>
    ''' The tax value is stored as given. It is not worked out from intTaxCode or from any fee or
    ''' amount field, so changing the tax code leaves this value as it was.
    ''' </summary>
    Private _dblTaxValue As Nullable(Of Double)
    ''' <summary>
    ''' This text is held as set. Nothing here rebuilds it when dblVoucher_TotatlFee, dblAmount_Paid
    ''' or any other amount changes, so callers that change an amount must also reset this field if
    ''' the two are to agree.
    ''' </summary>
    Private _strVoucher_Tafqeet As String
    Private _intVoucherAccount As Nullable(Of Long)
    ''' <summary>
    ''' This is a plain Boolean, not Nullable, so a header is never "posting unknown". A new record
    ''' reads False until it is set.
    ''' </summary>
    Private _blnPosted As Boolean
    Private _dblAmountATD As Nullable(Of Double)
    Private _dblAmountBTD As Nullable(Of Double)
    ''' <summary>
    ''' dblBalance and dblPaid are separate from dblVoucher_BalanceFee and dblVoucher_PaidFee.
    ''' Setting dblPaid to 400 leaves dblVoucher_PaidFee unchanged, and the same holds the other
    ''' way, so callers must choose which pair they fill.
    ''' </summary>
    Private _dblBalance As Nullable(Of Double)
    Private _dblPaid As Nullable(Of Double)
    ''' <summary>
    ''' These totals and balances across invoices are stored as set. No property here computes one
    ''' from another or from lstVoucherDetails.
    ''' </summary>
    Private _dbl_Total_IN_INV As Nullable(Of Double)
    Private _dbl_Total_ALL_INV As Nullable(Of Double)
    Private _dbl_Blnc_In_INV As Nullable(Of Double)
    Private _dbl_Blnc_ALL_INV As Nullable(Of Double)
    Private _dblAmount_Paid As Nullable(Of Double)
    Private _dbl_All_Paid As Nullable(Of Double)
    Private _dblParty_Balance_All_INV As Nullable(Of Double)
    ''' <summary>
    ''' The invoice count is a stored Long. It is not the Count of lstVoucherDetails: a header
    ''' holding three detail rows still reads no value here until a caller sets it.
    ''' </summary>
    Private _int_Total_noof_INV As Nullable(Of Long)
    ''' <summary>
    ''' The financial year is independent of intYear and of dtmVoucherDate. A header with intYear 2
    ''' and intFinancialYear unset keeps them that way, because no property fills one from another.
    ''' </summary>
    Private _intFinancialYear As Nullable(Of Long)
    ''' <summary>
    ''' The two bounds are independent. Nothing here checks that dtmDueDateFrom falls on or before
    ''' dtmDueDateTo.
    ''' </summary>
    Private _dtmDueDateFrom As Nullable(Of Date)
    Private _dtmDueDateTo As Nullable(Of Date)
    ''' <summary>
    ''' Nothing in this class creates the list. It reads Nothing until a caller assigns one, so
    ''' callers must test for Nothing before walking it.
    ''' </summary>
    Private _VoucherDetails As SerializableList(Of VoucherDetailsData)
    Private _strMonthName As String  'nvarchar(16), Null
    Private _intYear As Nullable(Of Long) 'bigint, Null
    ''' <summary>
    ''' intYear, intMonth, strMonthName and strQuarter are independent. Setting intMonth to 3 leaves
    ''' strMonthName and strQuarter as they were.
    ''' </summary>
    Private _intMonth As Nullable(Of Long) 'bigint, Null
    Private _strQuarter As String  'nvarchar(16), Null
    Private _strReminderDesc As String
    Private _strIsOverDue As String

    ''' <summary>
    ''' The related category code and text, like the related code and name, are separate fields.
    ''' Setting intRelated_Category leaves strtRelated_Category as it was, and no member here checks
    ''' that they agree.
    ''' </summary>
    Private _intRelated_Category As Nullable(Of Long)
    Private _strtRelated_Category As String
    Private _strtRelated_Name As String
    Private _intRelated_Code As Nullable(Of Long)

    ''' <summary>
    ''' The key is held as a property name in plain text. Renaming strVoucherNo is not caught by the
    ''' compiler here, so keep this entry in step with the property.
    ''' </summary>
    Private _arrGetPK() As String = {"strVoucherNo"}

    ''' <summary>
    ''' Each property below is a plain pass-through: the getter returns the field and the setter
    ''' stores the value with no check, trimming or conversion. A value set and then read back is
    ''' the one given, including Nothing. Only the DBColumn mark sets a property apart for column
    ''' mapping.
    ''' </summary>
    <DBColumn()>
    Public Property strtRelated_Name() As String
        Get
            Return _strtRelated_Name
        End Get
        Set(ByVal value As String)
            _strtRelated_Name = value
        End Set
    End Property
    <DBColumn()>
    Public Property intRelated_Code() As Nullable(Of Long)
        Get
            Return _intRelated_Code
        End Get
        Set(ByVal value As Nullable(Of Long))
            _intRelated_Code = value
        End Set
    End Property
    <DBColumn()>
    Public Property strtRelated_Category() As String
        Get
            Return _strtRelated_Category
        End Get
        Set(ByVal value As String)
            _strtRelated_Category = value
        End Set
    End Property
    <DBColumn()>
    Public Property intRelated_Category() As Nullable(Of Long)
        Get
            Return _intRelated_Category
        End Get
        Set(ByVal value As Nullable(Of Long))
            _intRelated_Category = value
        End Set
    End Property

    ''' <summary>
    ''' Returns the array field itself, not a copy. Because arrays are reference types, a caller
    ''' that writes into the returned array changes the key list of this instance. Each instance
    ''' gets its own array from the field initializer, so other instances are not affected.
    ''' </summary>
    Public Overrides ReadOnly Property arrGetPK() As String()
        Get
            Return _arrGetPK
        End Get
    End Property
    <DBColumn()>
    Public Property strIsOverDue() As String
        Get
            Return _strIsOverDue
        End Get
        Set(ByVal value As String)
            _strIsOverDue = value
        End Set
    End Property

    <DBColumn()>
    Public Property dblBalance() As Nullable(Of Double)
        Get
            Return _dblBalance
        End Get
        Set(ByVal value As Nullable(Of Double))
            _dblBalance = value
        End Set
    End Property
    <DBColumn()>
    Public Property dblPaid() As Nullable(Of Double)
        Get
            Return _dblPaid
        End Get
        Set(ByVal value As Nullable(Of Double))
            _dblPaid = value
        End Set
    End Property
    ''' <summary>
    ''' This property has no DBColumn mark. The setter keeps the caller's list reference, so items
    ''' the caller later adds to that list show through this header. Assigning Nothing clears it,
    ''' and the getter then returns Nothing.
    ''' </summary>
    Public Property lstVoucherDetails() As SerializableList(Of VoucherDetailsData)
        Get
            Return _VoucherDetails
        End Get
        Set(value As SerializableList(Of VoucherDetailsData))
            _VoucherDetails = value
        End Set
    End Property
    <DBColumn()>
    Public Property dtmDueDateFrom() As Nullable(Of Date)
        Get
            Return _dtmDueDateFrom
        End Get
        Set(value As Nullable(Of Date))
            _dtmDueDateFrom = value
        End Set
    End Property
    <DBColumn()>
    Public Property dtmDueDateTo() As Nullable(Of Date)
        Get
            Return _dtmDueDateTo
        End Get
        Set(value As Nullable(Of Date))
            _dtmDueDateTo = value
        End Set
    End Property
    <DBColumn()>
    Public Property dblParty_Balance_All_INV() As Nullable(Of Double)
        Get
            Return _dblParty_Balance_All_INV
        End Get
        Set(value As Nullable(Of Double))
            _dblParty_Balance_All_INV = value
        End Set
    End Property
    <DBColumn()>
    Public Property int_Total_noof_INV() As Nullable(Of Long)
        Get
            Return _int_Total_noof_INV
        End Get
        Set(value As Nullable(Of Long))
            _int_Total_noof_INV = value
        End Set
    End Property
    <DBColumn()>
    Public Property dbl_All_Paid() As Nullable(Of Double)
        Get
            Return _dbl_All_Paid
        End Get
        Set(value As Nullable(Of Double))
            _dbl_All_Paid = value
        End Set
    End Property
    <DBColumn()>
    Public Property dbl_Blnc_In_INV() As Nullable(Of Double)
        Get
            Return _dbl_Blnc_In_INV
        End Get
        Set(value As Nullable(Of Double))
            _dbl_Blnc_In_INV = value
        End Set
    End Property
    <DBColumn()>
    Public Property dbl_Blnc_ALL_INV() As Nullable(Of Double)
        Get
            Return _dbl_Blnc_ALL_INV
        End Get
        Set(value As Nullable(Of Double))
            _dbl_Blnc_ALL_INV = value
        End Set
    End Property
    <DBColumn()>
    Public Property dbl_Total_ALL_INV() As Nullable(Of Double)
        Get
            Return _dbl_Total_ALL_INV
        End Get
        Set(value As Nullable(Of Double))
            _dbl_Total_ALL_INV = value
        End Set
    End Property
    <DBColumn()>
    Public Property dbl_Total_IN_INV() As Nullable(Of Double)
        Get
            Return _dbl_Total_IN_INV
        End Get
        Set(value As Nullable(Of Double))
            _dbl_Total_IN_INV = value
        End Set
    End Property
    <DBColumn()>
    Public Property dblAmount_Paid() As Nullable(Of Double)
        Get
            Return _dblAmount_Paid
        End Get
        Set(value As Nullable(Of Double))
            _dblAmount_Paid = value
        End Set
    End Property


    <DBColumn()>
    Public Property dblAmountATD() As Nullable(Of Double)
        Get
            Return _dblAmountATD
        End Get
        Set(value As Nullable(Of Double))
            _dblAmountATD = value
        End Set
    End Property
    ''' <summary>
    ''' The getter always returns True or False. Unlike the Nullable properties, it has no unset
    ''' state to test with HasValue.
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
    Public Property dblAmountBTD() As Nullable(Of Double)
        Get
            Return _dblAmountBTD
        End Get
        Set(value As Nullable(Of Double))
            _dblAmountBTD = value
        End Set
    End Property


    <DBColumn()>
    Public Property intFinancialYear() As Nullable(Of Long)
        Get
            Return _intFinancialYear
        End Get
        Set(value As Nullable(Of Long))
            _intFinancialYear = value
        End Set
    End Property
    <DBColumn()>
    Public Property intTaxCode() As Nullable(Of Long)
        Get
            Return _intTaxCode
        End Get
        Set(ByVal value As Nullable(Of Long))
            _intTaxCode = value
        End Set
    End Property


    <DBColumn()>
    Public Property dblTaxValue() As Nullable(Of Double)
        Get
            Return _dblTaxValue
        End Get
        Set(ByVal value As Nullable(Of Double))
            _dblTaxValue = value
        End Set
    End Property

    <DBColumn()>
    Public Property intVoucherAccount() As Nullable(Of Long)
        Get
            Return _intVoucherAccount
        End Get
        Set(value As Nullable(Of Long))
            _intVoucherAccount = value
        End Set
    End Property

    <DBColumn()>
    Public Property strDiscountType() As String
        Get
            Return _strDiscountType
        End Get
        Set(ByVal value As String)
            _strDiscountType = value
        End Set
    End Property
    <DBColumn()>
    Public Property intDiscountType() As Nullable(Of Long)
        Get
            Return _intDiscountType
        End Get
        Set(ByVal value As Nullable(Of Long))
            _intDiscountType = value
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
    Public Property strVoucherType() As String
        Get
            Return _strVoucherType
        End Get
        Set(ByVal value As String)
            _strVoucherType = value
        End Set
    End Property

    <DBColumn()>
    Public Property strVoucherStatus() As String
        Get
            Return _strVoucherStatus
        End Get
        Set(ByVal value As String)
            _strVoucherStatus = value
        End Set
    End Property
    <DBColumn()>
    Public Property dtmVoucherDueDate() As Nullable(Of Date)
        Get
            Return _dtmVoucherDueDate
        End Get
        Set(ByVal value As Nullable(Of Date))
            _dtmVoucherDueDate = value
        End Set
    End Property
    <DBColumn()>
    Public Property intPay_Receive_Account() As Nullable(Of Long)
        Get
            Return _intPay_Receive_Account
        End Get
        Set(ByVal value As Nullable(Of Long))
            _intPay_Receive_Account = value
        End Set
    End Property
    <DBColumn()>
    Public Property strPay_Receive_Account() As String
        Get
            Return _strPay_Receive_Account
        End Get
        Set(ByVal value As String)
            _strPay_Receive_Account = value
        End Set
    End Property
    <DBColumn()>
    Public Property intVoucherCode() As Nullable(Of Long)
        Get
            Return _intVoucherCode
        End Get
        Set(ByVal value As Nullable(Of Long))
            _intVoucherCode = value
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

    <DBColumn()>
    Public Property intVoucherStatus() As Nullable(Of Long)
        Get
            Return _intVoucherStatus
        End Get
        Set(ByVal value As Nullable(Of Long))
            _intVoucherStatus = value
        End Set
    End Property
    <DBColumn()>
    Public Property strReminderDesc() As String
        Get
            Return _strReminderDesc
        End Get
        Set(ByVal value As String)
            _strReminderDesc = value
        End Set
    End Property
    <DBColumn()>
    Public Property strQuarter() As String
        Get
            Return _strQuarter
        End Get
        Set(ByVal value As String)
            _strQuarter = value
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
    Public Property intMonth() As Nullable(Of Long)
        Get
            Return _intMonth
        End Get
        Set(ByVal value As Nullable(Of Long))
            _intMonth = value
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
    Public Property dtmVoucherDate() As Nullable(Of DateTime)
        Get
            Return _dtmVoucherDate
        End Get
        Set(ByVal value As Nullable(Of DateTime))
            _dtmVoucherDate = value
        End Set
    End Property
    <DBColumn()>
    Public Property strIsDeleted() As String
        Get
            Return _strIsDeleted
        End Get
        Set(ByVal value As String)
            _strIsDeleted = value
        End Set
    End Property

    <DBColumn()>
    Public Property IsDeleted() As Nullable(Of Long)
        Get
            Return _IsDeleted
        End Get
        Set(ByVal value As Nullable(Of Long))
            _IsDeleted = value
        End Set
    End Property

    <DBColumn()>
    Public Property strPartyName() As String
        Get
            Return _strPartyName
        End Get
        Set(ByVal value As String)
            _strPartyName = value
        End Set
    End Property
    <DBColumn()>
    Public Property dblDiscountAmount() As Nullable(Of Double)
        Get
            Return _dblDiscountAmount
        End Get
        Set(ByVal value As Nullable(Of Double))
            _dblDiscountAmount = value
        End Set
    End Property
    <DBColumn()>
    Public Property dblDiscountRate() As Nullable(Of Double)
        Get
            Return _dblDiscountRate
        End Get
        Set(ByVal value As Nullable(Of Double))
            _dblDiscountRate = value
        End Set
    End Property

    <DBColumn()>
    Public Property dblVoucher_TotatlFee() As Nullable(Of Double)
        Get
            Return _dblVoucher_TotatlFee
        End Get
        Set(ByVal value As Nullable(Of Double))
            _dblVoucher_TotatlFee = value
        End Set
    End Property


    <DBColumn()>
    Public Property dblVoucher_BalanceFee() As Nullable(Of Double)
        Get
            Return _dblVoucher_BalanceFee
        End Get
        Set(ByVal value As Nullable(Of Double))
            _dblVoucher_BalanceFee = value
        End Set
    End Property
    <DBColumn()>
    Public Property dblVoucher_PaidFee() As Nullable(Of Double)
        Get
            Return _dblVoucher_PaidFee
        End Get
        Set(ByVal value As Nullable(Of Double))
            _dblVoucher_PaidFee = value
        End Set
    End Property
    <DBColumn()>
    Public Property intPartyCode() As Nullable(Of Long)
        Get
            Return _intPartyCode
        End Get
        Set(ByVal value As Nullable(Of Long))
            _intPartyCode = value
        End Set
    End Property

    ''' <summary>
    ''' This is the key property named in arrGetPK. The setter accepts any string, including Nothing
    ''' or a value with spaces, unchanged; only blnEqualsBPK trims it, and only for its comparison.
    ''' </summary>
    <DBColumn()>
    Public Property strVoucherNo() As String
        Get
            Return _strVoucherNo
        End Get
        Set(ByVal value As String)
            _strVoucherNo = value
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
    <DBColumn()>
    Public Property strLastUpdatedBy() As String
        Get
            Return _strLastUpdatedBy
        End Get
        Set(ByVal value As String)
            _strLastUpdatedBy = value
        End Set
    End Property
    ''' <summary>
    ''' Nothing in this class stamps this date or strLastUpdatedBy when another property changes.
    ''' Both stay as last set until a caller writes them, so a header edited after loading still
    ''' reads its old update time.
    ''' </summary>
    <DBColumn()>
    Public Property dtmLastUpdatedDate() As Nullable(Of Date)
        Get

            Return _dtmLastUpdatedDate
        End Get
        Set(ByVal value As Nullable(Of Date))
            _dtmLastUpdatedDate = value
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
    ''' <summary>
    ''' Content comparison for headers. For a VoucherMasteData argument the result is True whatever
    ''' either object's fields hold: two headers with different voucher numbers, dates and amounts
    ''' still compare equal here. Any other argument gets False, as the next comments trace.
    ''' </summary>
    Public Overrides Function blnCompareTwoObjects(ByVal other As BaseData) As Boolean
        ' TypeOf ... Is gives False for Nothing as well as for other types. That branch has no
        ' Return, so the function ends and Visual Basic returns the Boolean default, False.
        If TypeOf other Is VoucherMasteData Then
            Dim objOther As VoucherMasteData = CType(other, VoucherMasteData)
            ' The result is True as soon as the type check passes. No field of objOther or of this
            ' instance is compared before returning.
            Return True
        End If
    End Function

    ''' <summary>
    ''' Key equality: only the voucher number counts, trimmed on both sides, so "V1 " matches "V1".
    ''' Any other type returns False.
    ''' </summary>
    Public Overrides Function blnEqualsBPK(ByVal iobjOther As BaseData) As Boolean

        ' Passing Nothing makes this check False, so the method returns False instead of throwing
        ' on the cast.
        If TypeOf iobjOther Is VoucherMasteData Then
            Dim objOther As VoucherMasteData = CType(iobjOther, VoucherMasteData)
            ' Both voucher numbers go through strCheckNothing and then Trim, which removes only
            ' leading and trailing white space. So " V1" matches "V1", but "V 1" and "V1" stay
            ' different because the inner space is kept. Only strVoucherNo counts, so two headers
            ' with the same number and different parties or amounts compare as the same key.
            If strCheckNothing(objOther.strVoucherNo).Trim <> strCheckNothing(strVoucherNo).Trim Then
                Return False
            Else
                Return True
            End If
        Else
            ' Any BaseData that is not a VoucherMasteData, such as a VoucherMasterPaymentData with
            ' the same number in its strVoucherNo, never matches this header's key.
            Return False
        End If
    End Function
End Class
