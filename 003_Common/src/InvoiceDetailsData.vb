''' <summary>
''' Holds one invoice detail line: party, invoice number and name, fee, rate and value amounts, and
''' type and payment-type codes with their text forms. It also holds fee and deletion flags,
''' contract, year, month and case names, and operation, error and audit fields. Every value sits in
''' a private field behind a DBColumn-marked property with no validation, so whatever a caller sets
''' is read back unchanged. The key list names intCode, while both comparison overrides return fixed
''' answers without looking at any field.
''' </summary>
Public Class InvoiceDetailsData
    Inherits BaseData
    Private _intPartyCode As Nullable(Of Long)
    Private _strPartyName As String
    Private _strInvoiceNo As String
    Private _strInvoiceName As String
    Private _dblInvoiceFee As Nullable(Of Double)
    Private _intCode As Nullable(Of Long)
    Private _strName As String
    Private _intType As Nullable(Of Long)
    Private _intPaymentType As Nullable(Of Long)
    ''' <summary>
    ''' A nullable Long rather than a Boolean, and nothing in this class limits its range, so
    ''' Nothing or any whole number can be stored.
    ''' </summary>
    Private _IsDeleted As Nullable(Of Long)
    ''' <summary>
    ''' _strType and _strPaymentType hold text alongside the numeric intType and intPaymentType.
    ''' Nothing here derives one from the other, so a caller that changes a code must set the
    ''' matching text itself.
    ''' </summary>
    Private _strType As String
    Private _strPaymentType As String
    ''' <summary>
    ''' _strIsFee is text kept next to the numeric _IsFee. Setting one leaves the other unchanged.
    ''' </summary>
    Private _strIsFee As String
    Private _strNote As String

    Private _dblRateValue As Nullable(Of Double)
    Private _dblValue As Nullable(Of Double)
    Private _strOpr As String
    Private _strError As String
    Private _strLastUpdatedBy As String
    ''' <summary>
    ''' A plain DateTime, not Nullable like the other dates in this class. An unset record therefore
    ''' reads DateTime.MinValue instead of Nothing.
    ''' </summary>
    Private _dtmLastUpdatedDate As DateTime

    Private _dtmInvoiceDate As Nullable(Of DateTime)

    Private _strCustomCaseName As String
    Private _strMonthName As String
    Private _strCaseName As String
    Private _intYear As Nullable(Of Long)
    Private _intContractCode As Nullable(Of Long)
    Private _IsFee As Nullable(Of Long)
    Private _strContractTypeName As String

    Private _dtmFeeItemDate As Nullable(Of DateTime)

    <DBColumn>
    Public Property dtmFeeItemDate() As Nullable(Of DateTime)
        Get
            Return Me._dtmFeeItemDate
        End Get
        Set
            Me._dtmFeeItemDate = value
        End Set
    End Property
    <DBColumn>
    Public Property strCaseName() As String
        Get
            Return Me._strCaseName
        End Get
        Set
            Me._strCaseName = value
        End Set
    End Property
    ''' <summary>
    ''' Names the key column by property name. The same array instance is returned on every call, so
    ''' a caller that writes into the returned array changes this object's key list.
    ''' </summary>
    Private _arrGetPK() As [String] = {"intCode"}
    Public Overrides ReadOnly Property arrGetPK() As String()
        Get
            Return _arrGetPK
        End Get
    End Property
    <DBColumn>
    Public Property strContractTypeName() As String
        Get
            Return Me._strContractTypeName
        End Get
        Set
            Me._strContractTypeName = value
        End Set
    End Property
    <DBColumn>
    Public Property intContractCode() As Nullable(Of Long)
        Get
            Return Me._intContractCode
        End Get
        Set
            Me._intContractCode = value
        End Set
    End Property
    <DBColumn>
    Public Property IsFee() As Nullable(Of Long)
        Get
            Return Me._IsFee
        End Get
        Set
            Me._IsFee = value
        End Set
    End Property
    <DBColumn>
    Public Property strNote() As String
        Get
            Return Me._strNote
        End Get
        Set
            Me._strNote = value
        End Set
    End Property
    <DBColumn>
    Public Property strIsFee() As String
        Get
            Return Me._strIsFee
        End Get
        Set
            Me._strIsFee = value
        End Set
    End Property
    <DBColumn>
    Public Property intYear() As Nullable(Of Long)
        Get
            Return Me._intYear
        End Get
        Set
            Me._intYear = value
        End Set
    End Property
    <DBColumn>
    Public Property strMonthName() As String
        Get
            Return Me._strMonthName
        End Get
        Set
            Me._strMonthName = value
        End Set
    End Property
    <DBColumn>
    Public Property dtmInvoiceDate() As Nullable(Of DateTime)
        Get
            Return Me._dtmInvoiceDate
        End Get
        Set
            Me._dtmInvoiceDate = value
        End Set
    End Property
    <DBColumn>
    Public Property IsDeleted() As Nullable(Of Long)
        Get
            Return Me._IsDeleted
        End Get
        Set
            Me._IsDeleted = value
        End Set
    End Property
    <DBColumn>
    Public Property strPaymentType() As String
        Get
            Return Me._strPaymentType
        End Get
        Set
            Me._strPaymentType = value
        End Set
    End Property
    <DBColumn>
    Public Property strType() As String
        Get
            Return Me._strType
        End Get
        Set
            Me._strType = value
        End Set
    End Property
    <DBColumn>
    Public Property strPartyName() As String
        Get
            Return Me._strPartyName
        End Get
        Set
            Me._strPartyName = value
        End Set
    End Property
    <DBColumn>
    Public Property dblInvoiceFee() As Nullable(Of Double)
        Get
            Return Me._dblInvoiceFee
        End Get
        Set
            Me._dblInvoiceFee = value
        End Set
    End Property
    <DBColumn>
    Public Property dblRateValue() As Nullable(Of Double)
        Get
            Return Me._dblRateValue
        End Get
        Set(value As Nullable(Of Double))
            Me._dblRateValue = value
        End Set
    End Property
    <DBColumn>
    Public Property intPaymentType() As Nullable(Of Long)
        Get
            Return Me._intPaymentType
        End Get
        Set
            Me._intPaymentType = value
        End Set
    End Property
    <DBColumn>
    Public Property intPartyCode() As Nullable(Of Long)
        Get
            Return Me._intPartyCode
        End Get
        Set
            Me._intPartyCode = value
        End Set
    End Property
    <DBColumn>
    Public Property strInvoiceName() As String
        Get
            Return Me._strInvoiceName
        End Get
        Set
            Me._strInvoiceName = value
        End Set
    End Property
    <DBColumn>
    Public Property strInvoiceNo() As String
        Get
            Return Me._strInvoiceNo
        End Get
        Set
            Me._strInvoiceNo = value
        End Set
    End Property
    <DBColumn>
    Public Property strOpr() As String
        Get
            Return Me._strOpr
        End Get
        Set
            Me._strOpr = value
        End Set
    End Property
    <DBColumn>
    Public Property strError() As String
        Get
            Return Me._strError
        End Get
        Set
            Me._strError = value
        End Set
    End Property
    <DBColumn>
    Public Property strLastUpdatedBy() As String
        Get
            Return Me._strLastUpdatedBy
        End Get
        Set
            Me._strLastUpdatedBy = value
        End Set
    End Property
    ''' <summary>
    ''' Because the type is non-nullable, assigning Nothing from Visual Basic stores
    ''' DateTime.MinValue rather than leaving the value empty.
    ''' </summary>
    <DBColumn>
    Public Property dtmLastUpdatedDate() As DateTime
        Get
            Return Me._dtmLastUpdatedDate
        End Get
        Set
            Me._dtmLastUpdatedDate = value
        End Set
    End Property
    <DBColumn>
    Public Property intType() As Nullable(Of Long)
        Get
            Return Me._intType
        End Get
        Set
            Me._intType = value
        End Set
    End Property
    ''' <summary>
    ''' This is the property named in _arrGetPK. It is Nothing when no code has been set.
    ''' </summary>
    <DBColumn>
    Public Property intCode() As Nullable(Of Long)
        Get
            Return Me._intCode
        End Get
        Set
            Me._intCode = value
        End Set
    End Property
    <DBColumn>
    Public Property strName() As String
        Get
            Return Me._strName
        End Get
        Set
            Me._strName = value
        End Set
    End Property
    <DBColumn>
    Public Property dblValue() As Nullable(Of Double)
        Get
            Return Me._dblValue
        End Get
        Set
            Me._dblValue = value
        End Set
    End Property
    ''' <summary>
    ''' Returns True for any argument, including Nothing or a different BaseData type. Every
    ''' comparison made through this override therefore reports a match, and no field is examined.
    ''' </summary>
    Public Overrides Function blnCompareTwoObjects(other As BaseData) As Boolean
        Return True
    End Function

    ''' <summary>
    ''' Returns False for any argument, even this same instance. Key-based equality never matches
    ''' for this type, whatever intCode holds.
    ''' </summary>
    Public Overrides Function blnEqualsBPK(iobjOther As BaseData) As Boolean
        Return False
    End Function
End Class
