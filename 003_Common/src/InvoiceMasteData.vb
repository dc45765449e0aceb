''' <summary>
''' Holds one invoice header: party, invoice number and name, fee and value amounts, discount amount
''' and value after discount, and paid and deleted flags with text forms. It also holds invoice, pay
''' and due-range dates, invoice type, year and month, and operation, error and audit fields. Each
''' value sits in a private field behind a DBColumn-marked property. The invoice number is listed as
''' the key column. Change detection goes through blnCompareTwoObjects, which turns four fields into
''' text and requires all four to match. blnEqualsBPK returns a fixed False.
''' </summary>
Public Class InvoiceMasteData
    Inherits BaseData
#Region "Private Variable"
    Private _intPartyCode As Nullable(Of Long)
    Private _strPartyName As String
    Private _strInvoiceNo As String
    Private _strInvoiceName As String
    Private _dblInvoiceFee As Nullable(Of Double)
    Private _intAgreedCode As Nullable(Of Long)
    Private _IsDeleted As Nullable(Of Long)
    ''' <summary>
    ''' _strIsDeleted and _strIsPaidName hold text next to the numeric IsDeleted and blnIsPaid. No
    ''' code in this class derives one from the other, so both sides must be set by the caller.
    ''' </summary>
    Private _strIsDeleted As String
    Private _dblValue As Nullable(Of Double)
    Private _strNote As String

    ''' <summary>
    ''' Stored as a nullable Long, so it can hold Nothing or any whole number. blnCompareTwoObjects
    ''' compares its text form, so 1 and 2 are different values there.
    ''' </summary>
    Private _blnIsPaid As Nullable(Of Long)
    Private _strIsPaidName As String

    Private _strOpr As String
    Private _strError As String
    Private _strLastUpdatedBy As String
    Private _dtmLastUpdatedDate As Nullable(Of DateTime)
    Private _dtmInvoiceDate As Nullable(Of DateTime)

    Private _strCustomCaseName As String
    Private _strMonthName As String
    Private _intYear As Nullable(Of Long)

    Private _intInvoiceType As Nullable(Of Long)
    ''' <summary>
    ''' _dtmDueDateFrom and _dtmDueDateTo form a range. Nothing in this class enforces any order
    ''' between them.
    ''' </summary>
    Private _dtmDueDateFrom As Nullable(Of DateTime)
    Private _dtmDueDateTo As Nullable(Of DateTime)
    Private _strInvoiceType As String

    ''' <summary>
    ''' A text field separate from the numeric _dblInvoiceFee. Setting one does not update the
    ''' other.
    ''' </summary>
    Private _strInvoiceFeeValue As String
    Private _dblValueAfterDiscount As Nullable(Of Double)
    ''' <summary>
    ''' _intDiscountAmount is a whole-number Long, while _dblValueAfterDiscount is a Double. This
    ''' class does not compute either one from the other or from _dblValue.
    ''' </summary>
    Private _intDiscountAmount As Nullable(Of Long)
    Private _dtmInvoicePayDate As Nullable(Of DateTime)

#End Region
    <DBColumn>
    Public Property dtmInvoicePayDate() As Nullable(Of DateTime)
        Get
            Return Me._dtmInvoicePayDate
        End Get
        Set
            Me._dtmInvoicePayDate = value
        End Set
    End Property

#Region "Public Function"
    ''' <summary>
    ''' Names strInvoiceNo as the key column. The same array instance is returned on every call, so
    ''' writing into the returned array changes this object's key list.
    ''' </summary>
    Private _arrGetPK() As [String] = {"strInvoiceNo"}
    Public Overrides ReadOnly Property arrGetPK() As String()
        Get
            Return _arrGetPK
        End Get
    End Property
    <DBColumn>
    Public Property dblValueAfterDiscount() As Nullable(Of Double)
        Get
            Return Me._dblValueAfterDiscount
        End Get
        Set
            Me._dblValueAfterDiscount = value
        End Set
    End Property


    <DBColumn>
    Public Property intDiscountAmount() As Nullable(Of Long)
        Get
            Return Me._intDiscountAmount
        End Get
        Set
            Me._intDiscountAmount = value
        End Set
    End Property
    <DBColumn>
    Public Property strInvoiceFeeValue() As String
        Get
            Return Me._strInvoiceFeeValue
        End Get
        Set
            Me._strInvoiceFeeValue = value
        End Set
    End Property
    <DBColumn>
    Public Property strInvoiceType() As String
        Get
            Return Me._strInvoiceType
        End Get
        Set
            Me._strInvoiceType = value
        End Set
    End Property
    <DBColumn>
    Public Property dtmDueDateFrom() As Nullable(Of DateTime)
        Get
            Return Me._dtmDueDateFrom
        End Get
        Set
            Me._dtmDueDateFrom = value
        End Set
    End Property
    <DBColumn>
    Public Property dtmDueDateTo() As Nullable(Of DateTime)
        Get
            Return Me._dtmDueDateTo
        End Get
        Set
            Me._dtmDueDateTo = value
        End Set
    End Property
    <DBColumn>
    Public Property intInvoiceType() As Nullable(Of Long)
        Get
            Return Me._intInvoiceType
        End Get
        Set
            Me._intInvoiceType = value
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
    Public Property strIsDeleted() As String
        Get
            Return Me._strIsDeleted
        End Get
        Set
            Me._strIsDeleted = value
        End Set
    End Property
    <DBColumn>
    Public Property strIsPaidName() As String
        Get
            Return Me._strIsPaidName
        End Get
        Set
            Me._strIsPaidName = value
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
    Public Property strPartyName() As String
        Get
            Return Me._strPartyName
        End Get
        Set
            Me._strPartyName = value
        End Set
    End Property

    <DBColumn>
    Public Property blnIsPaid() As Nullable(Of Long)
        Get
            Return Me._blnIsPaid
        End Get
        Set
            Me._blnIsPaid = value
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
    Public Property intPartyCode() As Nullable(Of Long)
        Get
            Return Me._intPartyCode
        End Get
        Set
            Me._intPartyCode = value
        End Set
    End Property



    <DBColumn>
    Public Property intAgreedCode() As Nullable(Of Long)
        Get
            Return Me._intAgreedCode
        End Get
        Set
            Me._intAgreedCode = value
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
    <DBColumn>
    Public Property dtmLastUpdatedDate() As Nullable(Of DateTime)
        Get
            Return Me._dtmLastUpdatedDate
        End Get
        Set
            Me._dtmLastUpdatedDate = value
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
    Public Property dblValue() As Nullable(Of Double)
        Get
            Return Me._dblValue
        End Get
        Set
            Me._dblValue = value
        End Set
    End Property
    ''' <summary>
    ''' Counts mismatches between this invoice and other across four fields: name, paid flag, note
    ''' and invoice date. It returns True only when the count is zero. Any other type, or Nothing,
    ''' gives False. Each field is converted to text first, and only the other object's text is
    ''' trimmed. Amounts, party and dates other than the invoice date take no part in the result.
    ''' </summary>
    Public Overrides Function blnCompareTwoObjects(other As BaseData) As Boolean
        If TypeOf other Is InvoiceMasteData Then
            Dim blnReturn As Boolean = False
            Dim intCountTrue As Integer = 0
            Dim intCountFalse As Integer = 0
            Dim objOther As InvoiceMasteData = CType(other, InvoiceMasteData)
            If strCheckNothing(objOther.strInvoiceName).Trim = strCheckNothing(Me.strInvoiceName) Then
                intCountTrue = intCountTrue + 1
            Else
                intCountFalse = intCountFalse + 1
            End If
            ' ToString on a Nullable with no value gives an empty string. So Nothing here against
            ' 0 there compares "" with "0", counts one mismatch, and makes the result False.
            If strCheckNothing(objOther.blnIsPaid.ToString).Trim = strCheckNothing(Me.blnIsPaid.ToString) Then
                intCountTrue = intCountTrue + 1
            Else
                intCountFalse = intCountFalse + 1
            End If
            If strCheckNothing(objOther.strNote).Trim = strCheckNothing(Me.strNote) Then
                intCountTrue = intCountTrue + 1
            Else
                intCountFalse = intCountFalse + 1
            End If
            ' The date is compared as text formatted in the current culture, which includes the
            ' time of day. The same day at two different times therefore counts as a mismatch.
            If strCheckNothing(objOther.dtmInvoiceDate.ToString).Trim = strCheckNothing(Me.dtmInvoiceDate.ToString) Then
                intCountTrue = intCountTrue + 1
            Else
                intCountFalse = intCountFalse + 1
            End If
            ' Worked case: equal names, paid 1 against 1, equal notes and dates one minute apart
            ' leave intCountFalse at 1, so the result is False. With all four equal, the count
            ' stays 0 and the result is True.
            If intCountFalse = 0 Then
                blnReturn = True
            Else
                blnReturn = False
            End If
            Return blnReturn
        Else
            Return False
        End If

    End Function

    ''' <summary>
    ''' Returns False for every argument, including this same instance. Key-based matching never
    ''' succeeds for this type, even when strInvoiceNo is the same.
    ''' </summary>
    Public Overrides Function blnEqualsBPK(iobjOther As BaseData) As Boolean
        Return False
    End Function
#End Region
End Class
