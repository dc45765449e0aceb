''' <summary>
''' Holds one trust-account entry as a BaseData object, with payee, party, account, type, amount,
''' date, posting, period and filter fields, each behind a plain property. arrGetPK names strTransNo
''' as the key property, and blnEqualsBPK matches on strTransNo alone. blnCompareTwoObjects goes
''' further and checks eight content fields as text, stopping at the first difference. Most
''' properties carry DBColumn, but strVoucherType, strPartyName and strVoucherStatus do not, even
''' though their code counterparts do.
''' </summary>
Public Class TrustAccountData
	Inherits BaseData
    Public Sub New()
        MyBase.New()
	End Sub
    ''' <summary>
    ''' strVoucherNo and strTransNo are separate strings. Only strTransNo is the key and enters the
    ''' comparisons, so two rows sharing a voucher number stay distinct.
    ''' </summary>
    Private _strVoucherNo As String
    Private _strTransNo As String
    Private _intPayeeCode As Nullable(Of Int64)
    Private _strPayeeName As String

    ''' <summary>
    ''' Of the nullable codes declared from here down, only intTransType feeds blnCompareTwoObjects.
    ''' The rest are carried but never compared.
    ''' </summary>
    Private _intIs_DR_CR As Nullable(Of Int64)
    Private _intIs_billable As Nullable(Of Int64)
    Private _intAcc_Code As Nullable(Of Int64)
    Private _intTransCode As Nullable(Of Int64)
    Private _intTransType As Nullable(Of Int64)
    Private _strTransType As String
    ''' <summary>
    ''' Nullable, so an unset pay date renders as empty text in blnCompareTwoObjects rather than as
    ''' Date.MinValue.
    ''' </summary>
    Private _dtmPayDate As Nullable(Of Date)
    Private _strRefNo As String
    Private _strNote As String
    Private _strOpr As String
    Private _strError As String
    Private _strMonthName As String
    Private _intYear As Nullable(Of Int64)
    Private _dbl_INV_Balance As Nullable(Of Double)
    Private _dbl_INV_ATD As Nullable(Of Double)
    Private _int_INV_Acc_Code As Nullable(Of Int64)
    Private _dblAmount As Nullable(Of Double)
    ''' <summary>
    ''' Plain Boolean that defaults to False. The content check compares it as the text "True" or
    ''' "False".
    ''' </summary>
    Private _blnPosted As Boolean
    Private _intVoucherType As Nullable(Of Int64)
    Private _strVoucherType As String
    Private _strVoucher_Tafqeet As String
    Private _strRelated_Category As String
    Private _strRelated_Name As String
    ''' <summary>
    ''' dtmDateFrom and dtmDateTo are nullable and carry DBColumn, but no comparison in this class
    ''' reads them.
    ''' </summary>
    Private _dtmDateFrom As Nullable(Of Date)
    Private _dtmDateTo As Nullable(Of Date)
    ''' <summary>
    ''' Names strTransNo as the key property. arrGetPK hands out this same array instance.
    ''' </summary>
    Dim _arrGetPK() As String = {"strTransNo"}
    Public Overrides ReadOnly Property arrGetPK As String()
        Get
            Return _arrGetPK
        End Get
    End Property
    <DBColumn()> Public Property strRelated_Category() As String
        Get
            Return _strRelated_Category
        End Get
        Set(ByVal value As String)
            _strRelated_Category = value
        End Set
    End Property
    <DBColumn()> Public Property strRelated_Name() As String
        Get
            Return _strRelated_Name
        End Get
        Set(ByVal value As String)
            _strRelated_Name = value
        End Set
    End Property
    <DBColumn()> Public Property strVoucher_Tafqeet() As String
        Get
            Return _strVoucher_Tafqeet
        End Get
        Set(ByVal value As String)
            _strVoucher_Tafqeet = value
        End Set
    End Property
    <DBColumn()> Public Property dtmDateFrom() As Nullable(Of Date)
        Get
            Return _dtmDateFrom
        End Get
        Set(ByVal value As Nullable(Of Date))
            _dtmDateFrom = value
        End Set
    End Property
    <DBColumn()> Public Property dtmDateTo() As Nullable(Of Date)
        Get
            Return _dtmDateTo
        End Get
        Set(ByVal value As Nullable(Of Date))
            _dtmDateTo = value
        End Set
    End Property
    <DBColumn()> Public Property intVoucherType() As Nullable(Of Int64)
        Get
            Return _intVoucherType
        End Get
        Set(ByVal value As Nullable(Of Int64))
            _intVoucherType = value
        End Set
    End Property
    <DBColumn()> Public Property blnPosted() As Boolean
        Get
            Return _blnPosted
        End Get
        Set(ByVal value As Boolean)
            _blnPosted = value
        End Set
    End Property
    ''' <summary>
    ''' These INV amount and account fields carry DBColumn but are read by neither comparison.
    ''' </summary>
    <DBColumn()> Public Property dbl_INV_Balance() As Nullable(Of Double)
        Get
            Return _dbl_INV_Balance
        End Get
        Set(ByVal value As Nullable(Of Double))
            _dbl_INV_Balance = value
        End Set
    End Property
    <DBColumn()> Public Property dbl_INV_ATD() As Nullable(Of Double)
        Get
            Return _dbl_INV_ATD
        End Get
        Set(ByVal value As Nullable(Of Double))
            _dbl_INV_ATD = value
        End Set
    End Property
    ''' <summary>
    ''' Compared as text, so 100 and 100.0 both render as "100". A value with a fractional part is
    ''' rendered with the current culture's decimal separator.
    ''' </summary>
    <DBColumn()> Public Property dblAmount() As Nullable(Of Double)
        Get
            Return _dblAmount
        End Get
        Set(ByVal value As Nullable(Of Double))
            _dblAmount = value
        End Set
    End Property


    <DBColumn()> Public Property int_INV_Acc_Code() As Nullable(Of Int64)
        Get
            Return _int_INV_Acc_Code
        End Get
        Set(ByVal value As Nullable(Of Int64))
            _int_INV_Acc_Code = value
        End Set
    End Property
    <DBColumn()> Public Property intAcc_Code() As Nullable(Of Int64)
        Get
            Return _intAcc_Code
        End Get
        Set(ByVal value As Nullable(Of Int64))
            _intAcc_Code = value
        End Set
    End Property
    <DBColumn()> Public Property intIs_billable() As Nullable(Of Int64)
        Get
            Return _intIs_billable
        End Get
        Set(ByVal value As Nullable(Of Int64))
            _intIs_billable = value
        End Set
    End Property
    <DBColumn()> Public Property intIs_DR_CR() As Nullable(Of Int64)
        Get
            Return _intIs_DR_CR
        End Get
        Set(ByVal value As Nullable(Of Int64))
            _intIs_DR_CR = value
        End Set
    End Property
    <DBColumn()> Public Property dtmPayDate() As Nullable(Of Date)
        Get
            Return _dtmPayDate
        End Get
        Set(ByVal value As Nullable(Of Date))
            _dtmPayDate = value
        End Set
    End Property
    <DBColumn()> Public Property strRefNo() As String
        Get
            Return _strRefNo
        End Get
        Set(ByVal value As String)
            _strRefNo = value
        End Set
    End Property
    <DBColumn()> Public Property strTransType() As String
        Get
            Return _strTransType
        End Get
        Set(ByVal value As String)
            _strTransType = value
        End Set
    End Property
    <DBColumn()> Public Property intTransCode() As Nullable(Of Int64)
        Get
            Return _intTransCode
        End Get
        Set(ByVal value As Nullable(Of Int64))
            _intTransCode = value
        End Set
    End Property
    <DBColumn()> Public Property intPayeeCode() As Nullable(Of Int64)
        Get
            Return _intPayeeCode
        End Get
        Set(ByVal value As Nullable(Of Int64))
            _intPayeeCode = value
        End Set
    End Property
    <DBColumn()> Public Property strPayeeName() As String
        Get
            Return _strPayeeName
        End Get
        Set(ByVal value As String)
            _strPayeeName = value
        End Set
    End Property
    <DBColumn()> Public Property strNote() As String
        Get
            Return _strNote
        End Get
        Set(ByVal value As String)
            _strNote = value
        End Set
    End Property
    ''' <summary>
    ''' The period is given as a nullable year number plus month-name text, and neither enters the
    ''' comparisons.
    ''' </summary>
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
    <DBColumn()> Public Property intTransType() As Nullable(Of Int64)
        Get
            Return _intTransType
        End Get
        Set(ByVal value As Nullable(Of Int64))
            _intTransType = value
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
    ''' <summary>
    ''' Key property named in arrGetPK. blnCompareTwoObjects trims only the other object's value,
    ''' while blnEqualsBPK trims both sides.
    ''' </summary>
    <DBColumn()> Public Property strTransNo() As String
        Get
            Return _strTransNo
        End Get
        Set(ByVal value As String)
            _strTransNo = value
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
    ''' Carries no DBColumn attribute, unlike intVoucherType, which it sits beside.
    ''' </summary>
    Public Property strVoucherType() As String
        Get
            Return _strVoucherType
        End Get
        Set(ByVal value As String)
            _strVoucherType = value
        End Set
    End Property
    ''' <summary>
    ''' Declared next to its property, with no DBColumn attribute, whereas intPartyCode below has
    ''' one.
    ''' </summary>
    Private _strPartyName As String
    Public Property strPartyName() As String
        Get
            Return _strPartyName
        End Get
        Set(ByVal value As String)
            _strPartyName = value
        End Set
    End Property
    ''' <summary>
    ''' Carries no DBColumn attribute, whereas intVoucherStatus below has one.
    ''' </summary>
    Private _strVoucherStatus As String
    Public Property strVoucherStatus() As String
        Get
            Return _strVoucherStatus
        End Get
        Set(ByVal value As String)
            _strVoucherStatus = value
        End Set
    End Property

    Private _intPartyCode As Nullable(Of Int64)
    <DBColumn()> Public Property intPartyCode() As Nullable(Of Int64)
        Get
            Return _intPartyCode
        End Get
        Set(ByVal value As Nullable(Of Int64))
            _intPartyCode = value
        End Set
    End Property
    Private _intVoucherStatus As Nullable(Of Int64)
    <DBColumn()> Public Property intVoucherStatus() As Nullable(Of Int64)
        Get
            Return _intVoucherStatus
        End Get
        Set(ByVal value As Nullable(Of Int64))
            _intVoucherStatus = value
        End Set
    End Property

    ''' <summary>
    ''' Returns True only when strTransNo, dtmPayDate, intTransType, intPayeeCode, strRefNo,
    ''' strNote, blnPosted and dblAmount all agree as text. They are checked in that order, with
    ''' False returned at the first mismatch. Voucher, party, account and period fields are ignored,
    ''' and an argument of another type, or Nothing, gives False.
    ''' </summary>
    Public Overrides Function blnCompareTwoObjects(other As BaseData) As Boolean
        If TypeOf other Is TrustAccountData Then
            Dim objAnotherInstance As TrustAccountData = CType(other, TrustAccountData)
            If Not strCheckNothing(objAnotherInstance.strTransNo).Trim() = strCheckNothing(Me.strTransNo) Then
                Return False
            End If
            ' Nullable Date ToString gives empty text when there is no value, and otherwise the
            ' culture's general date-and-time form. So the same day at 09:00 and at 10:00 does not
            ' match.
            If Not strCheckNothing(objAnotherInstance.dtmPayDate.ToString).Trim() = strCheckNothing(Me.dtmPayDate.ToString()) Then
                Return False
            End If

            If Not strCheckNothing(objAnotherInstance.intTransType.ToString).Trim() = strCheckNothing(Me.intTransType.ToString()) Then
                Return False
            End If

            If Not strCheckNothing(objAnotherInstance.intPayeeCode.ToString).Trim() = strCheckNothing(Me.intPayeeCode.ToString()) Then
                Return False
            End If

            ' Trim is applied to both results here and for strNote, whereas the preceding checks
            ' trim only the other object's side.
            If Not strCheckNothing(objAnotherInstance.strRefNo).Trim() = strCheckNothing(Me.strRefNo).Trim() Then
                Return False
            End If

            If Not strCheckNothing(objAnotherInstance.strNote).Trim() = strCheckNothing(Me.strNote).Trim() Then
                Return False
            End If
            ' Boolean ToString yields "True" or "False", so this compares the posting state
            ' exactly.
            If Not strCheckNothing(objAnotherInstance.blnPosted.ToString).Trim() = strCheckNothing(Me.blnPosted.ToString()) Then
                Return False
            End If
            If Not strCheckNothing(objAnotherInstance.dblAmount.ToString).Trim() = strCheckNothing(Me.dblAmount.ToString()) Then
                Return False
            End If

            Return True
        End If
        Return False
    End Function
    ''' <summary>
    ''' Key match on strTransNo alone, trimmed on both sides. Every other field, including amount
    ''' and posting state, is ignored, so an edited copy of a row still matches the unedited row.
    ''' </summary>
    Public Overrides Function blnEqualsBPK(ByVal iobjOther As BaseData) As Boolean
        If TypeOf iobjOther Is TrustAccountData Then
            If Not strCheckNothing(CType(iobjOther, TrustAccountData).strTransNo).Trim() = strCheckNothing(Me.strTransNo).Trim() Then
                Return False
            End If
            Return True
        End If
        Return False
    End Function
End Class
