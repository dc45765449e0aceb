Imports System.Web

''' <summary>
''' Financial line on a case. It carries party, contract, rate, time and invoice fields, plus search
''' filters and a record total. arrGetPK names intCode, but blnEqualsBPK never reports a match.
''' </summary>
Public Class CaseFinFeesData
    Inherits BaseData

#Region " Private Mempers "

    ''' <summary>
    ''' The invoice number is free text. Nothing here checks it against intInvoiveType or any other
    ''' field, so an empty string, Nothing or a duplicate number is kept as given.
    ''' </summary>
    Private _strInvoiceNo As String
    ''' <summary>
    ''' The party is held twice: as a numeric code here and as display text in _strPartyName. The
    ''' two are set through separate properties, and nothing here keeps them consistent.
    ''' </summary>
    Private _intPartyCode As Long?
    Private _strPartyName As String
    ''' <summary>
    ''' The party and the case each have their own money code string. No code here compares them or
    ''' derives one from the other, so they can differ on the same line.
    ''' </summary>
    Private _strPartyMoneyCode As String
    Private _strCaseMoneyCode As String
    ''' <summary>
    ''' The agreed amount and its code are stored apart. Setting _intAgreedCode leaves
    ''' _dblAgreedAmount as it was, and the reverse is also true.
    ''' </summary>
    Private _dblAgreedAmount As Double?
    Private _intAgreedCode As Long?

    ''' <summary>
    ''' This is the one field named in _arrGetPK. Like every Long? field here, it starts as Nothing
    ''' until a value is assigned.
    ''' </summary>
    Private _intCode As Long?
    Private _strName As String
    ''' <summary>
    ''' _intType pairs with _strType, and _intPaymentType pairs with _strPaymentType. Each pair is a
    ''' code beside a text value, and the two halves are written separately.
    ''' </summary>
    Private _intType As Long?
    Private _intPaymentType As Long?
    ''' <summary>
    ''' IsFee and blnIsPaid are Long? values, each paired with a String (strIsFee, strIsPaidName).
    ''' The two sides of each pair are stored independently, so setting one does not update the
    ''' other.
    ''' </summary>
    Private _IsFee As Long?

    Private _strIsFee As String
    Private _strType As String
    Private _strPaymentType As String

    ''' <summary>
    ''' intHours and intMints are stored as given, and so are intTotalHours and intTotalMints.
    ''' Nothing here derives one pair from the other or carries minutes into hours.
    ''' </summary>
    Private _intHours As Long?
    Private _intMints As Long?

    ''' <summary>
    ''' The rate is spread over three fields: code, value and name. Nothing in the class multiplies
    ''' time by rate. With intHours 2 and dblRateValue 100, dblValue stays at whatever was last
    ''' assigned rather than becoming 200.
    ''' </summary>
    Private _intRateCode As Long?
    Private _dblRateValue As Double?
    Private _strRateName As String
    Private _dblValue As Double?
    Private _strNote As String

    ''' <summary>
    ''' Paired with _strIsPaidName. Both hold only what callers assign.
    ''' </summary>
    Private _blnIsPaid As Long?
    Private _strIsPaidName As String
    ''' <summary>
    ''' This single due date is separate from _dtmDueDateFrom and _dtmDueDateTo. Setting the range
    ''' does not change it, and setting it does not change the range.
    ''' </summary>
    Private _dtmDueDate As Date?
    ''' <summary>
    ''' _strOpr and _strError are plain strings. No set of allowed values is defined or checked
    ''' here.
    ''' </summary>
    Private _strOpr As String
    Private _strError As String
    Private _strLastUpdatedBy As String
    Private _strCaseName As String
    ''' <summary>
    ''' These last-updated fields and _strLastUpdatedBy change only when assigned. No setter in the
    ''' class stamps them when another property changes.
    ''' </summary>
    Private _dtmLastUpdatedDate As Date?

    ''' <summary>
    ''' The totals sit beside the per-line intHours and intMints. They are never summed from those
    ''' fields here.
    ''' </summary>
    Private _intTotalHours As Long?
    Private _intTotalMints As Long?

    ''' <summary>
    ''' The class has two date ranges. dtmDueDateFrom and dtmDueDateTo carry DBColumn, while
    ''' dtmFromDate and dtmToDate do not.
    ''' </summary>
    Private _dtmDueDateFrom As Date?
    ''' <summary>
    ''' No setter compares the two ends of the range. A From of the 10th and a To of the 5th are
    ''' both kept as given.
    ''' </summary>
    Private _dtmDueDateTo As Date?

    ''' <summary>
    ''' This is a second case name, independent of _strCaseName. Either one can be set while the
    ''' other stays Nothing.
    ''' </summary>
    Private _strCustomCaseName As String

    ''' <summary>
    ''' The contract group covers name, month name, year, code, case id and type. It is a set of
    ''' flat values that no setter links or checks.
    ''' </summary>
    Private _strContractName As String
    Private _strMonthName As String
    Private _intYear As Long?
    ''' <summary>
    ''' The contract is held as a code plus a name, and as a type plus a type name. Like the other
    ''' pairs, each half is written on its own.
    ''' </summary>
    Private _intContractCode As Long?
    Private _intCaseID As Long?
    Private _strContractTypeName As String
    Private _intContractType As Long?

    ''' <summary>
    ''' The invoice type is a numeric code with no matching text field in this class.
    ''' </summary>
    Private _intInvoiveType As Long?
    Private _intSearchType As Long?
    ''' <summary>
    ''' This second date range has the same behaviour: From and To are stored without any ordering
    ''' check.
    ''' </summary>
    Private _dtmFromDate As Date?
    Private _dtmToDate As Date?

    ''' <summary>
    ''' A count supplied from outside. Nothing in the class counts rows to fill it.
    ''' </summary>
    Private _intTotlaRecoreds As Long?

    ''' <summary>
    ''' The backing names of the court numbering fields use a c prefix. intLocation, intCourtType
    ''' and intSerial expose them without it, while intcYear keeps it.
    ''' </summary>
    Private _intcCourtType As Long?
    Private _intcLocation As Long?
    Private _intcYear As Long?
    Private _intcSerial As Long?
    ''' <summary>
    ''' The alert code, pay date and money description are plain values with no link to the other
    ''' money fields.
    ''' </summary>
    Private _intAlertCode As Long?
    Private _dtmPayDate As Date?
    Private _strMoneyDesc As String
    ''' <summary>
    ''' A numeric year held apart from _intYear and _intcYear. Each of the three is set through its
    ''' own property.
    ''' </summary>
    Private _intYearSearchDB As Long?

    ''' <summary>
    ''' The array is created once per instance as a one-element list. Its single element matches the
    ''' intCode property name.
    ''' </summary>
    Private _arrGetPK As String() = {"intCode"}

#End Region

#Region " Properties "
    ''' <summary>
    ''' Carries no DBColumn attribute, like the search values further down.
    ''' </summary>
    Public Property intYearSearchDB() As Long?
        Get
            Return _intYearSearchDB
        End Get
        Set(ByVal Value As Long?)
            _intYearSearchDB = Value
        End Set
    End Property

    ''' <summary>
    ''' Like the other DBColumn properties, the getter and setter pass the value straight through,
    ''' so Nothing and negative numbers are accepted.
    ''' </summary>
    <DBColumn()>
    Public Property intAlertCode() As Long?
        Get
            Return _intAlertCode
        End Get
        Set(ByVal Value As Long?)
            _intAlertCode = Value
        End Set
    End Property

    <DBColumn()>
    Public Property dtmPayDate() As Date?
        Get
            Return _dtmPayDate
        End Get
        Set(ByVal Value As Date?)
            _dtmPayDate = Value
        End Set
    End Property
    <DBColumn()>
    Public Property strMoneyDesc() As String
        Get
            Return _strMoneyDesc
        End Get
        Set(ByVal Value As String)
            _strMoneyDesc = Value
        End Set
    End Property

    ''' <summary>
    ''' The getter returns the same per-instance array on every call. A caller that writes into that
    ''' array changes the key list for this object only.
    ''' </summary>
    Public Overrides ReadOnly Property arrGetPK() As String()
        Get
            Return _arrGetPK
        End Get
    End Property
    ''' <summary>
    ''' intLocation, intCourtType, intSerial, intcYear, intTotlaRecoreds and the filters through
    ''' intSearchType carry no DBColumn attribute.
    ''' </summary>
    Public Property intLocation() As Long?
        Get
            ' The property name and its backing field differ, so a search for _intLocation will
            ' not find this storage.
            Return _intcLocation
        End Get
        Set(ByVal Value As Long?)
            _intcLocation = Value
        End Set
    End Property
    Public Property intCourtType() As Long?
        Get
            Return _intcCourtType
        End Get
        Set(ByVal Value As Long?)
            _intcCourtType = Value
        End Set
    End Property
    Public Property intSerial() As Long?
        Get
            Return _intcSerial
        End Get
        Set(ByVal Value As Long?)
            _intcSerial = Value
        End Set
    End Property
    ''' <summary>
    ''' Backed by _intcYear and independent of intYear, which reads _intYear and carries DBColumn.
    ''' Setting one leaves the other unchanged.
    ''' </summary>
    Public Property intcYear() As Long?
        Get
            Return _intcYear
        End Get
        Set(ByVal Value As Long?)
            _intcYear = Value
        End Set
    End Property

    ''' <summary>
    ''' Starts as Nothing until assigned. A caller that reads it before assignment gets Nothing
    ''' rather than 0.
    ''' </summary>
    Public Property intTotlaRecoreds() As Long?
        Get
            Return _intTotlaRecoreds
        End Get
        Set(ByVal Value As Long?)
            _intTotlaRecoreds = Value
        End Set
    End Property
    ''' <summary>
    ''' This pair of range ends has no DBColumn mark, unlike the due-date range that carries one.
    ''' </summary>
    Public Property dtmToDate() As Date?
        Get
            Return _dtmToDate
        End Get
        Set(ByVal Value As Date?)
            _dtmToDate = Value
        End Set
    End Property
    Public Property dtmFromDate() As Date?
        Get
            Return _dtmFromDate
        End Get
        Set(ByVal Value As Date?)
            _dtmFromDate = Value
        End Set
    End Property
    Public Property intSearchType() As Long?
        Get
            Return _intSearchType
        End Get
        Set(ByVal Value As Long?)
            _intSearchType = Value
        End Set
    End Property
    ''' <summary>
    ''' The spelling of the property name matches its backing field. Code that looks the property up
    ''' by name has to use it exactly as written.
    ''' </summary>
    <DBColumn()>
    Public Property intInvoiveType() As Long?
        Get
            Return _intInvoiveType
        End Get
        Set(ByVal Value As Long?)
            _intInvoiveType = Value
        End Set
    End Property

    ''' <summary>
    ''' Set separately from the case name fields, so intCaseID and strCaseName can refer to
    ''' different cases if callers assign them that way.
    ''' </summary>
    <DBColumn()>
    Public Property intCaseID() As Long?
        Get
            Return _intCaseID
        End Get
        Set(ByVal Value As Long?)
            _intCaseID = Value
        End Set
    End Property

    <DBColumn()>
    Public Property strContractTypeName() As String
        Get
            Return _strContractTypeName
        End Get
        Set(ByVal Value As String)
            _strContractTypeName = Value
        End Set
    End Property
    <DBColumn()>
    Public Property intContractType() As Long?
        Get
            Return _intContractType
        End Get
        Set(ByVal Value As Long?)
            _intContractType = Value
        End Set
    End Property
    <DBColumn()>
    Public Property strContractName() As String
        Get
            Return _strContractName
        End Get
        Set(ByVal Value As String)
            _strContractName = Value
        End Set
    End Property

    <DBColumn()>
    Public Property intContractCode() As Long?
        Get
            Return _intContractCode
        End Get
        Set(ByVal Value As Long?)
            _intContractCode = Value
        End Set
    End Property

    <DBColumn()>
    Public Property strInvoiceNo() As String
        Get
            Return _strInvoiceNo
        End Get
        Set(ByVal Value As String)
            _strInvoiceNo = Value
        End Set
    End Property

    ''' <summary>
    ''' Shares no storage with intcYear or intYearSearchDB, even though all three hold years.
    ''' </summary>
    <DBColumn()>
    Public Property intYear() As Long?
        Get
            Return _intYear
        End Get
        Set(ByVal Value As Long?)
            _intYear = Value
        End Set
    End Property

    <DBColumn()>
    Public Property strMonthName() As String
        Get
            Return _strMonthName
        End Get
        Set(ByVal Value As String)
            _strMonthName = Value
        End Set
    End Property
    ''' <summary>
    ''' Both due-date range ends are nullable, so one end can be set while the other stays Nothing.
    ''' </summary>
    <DBColumn()>
    Public Property dtmDueDateFrom() As Date?
        Get
            Return _dtmDueDateFrom
        End Get
        Set(ByVal Value As Date?)
            _dtmDueDateFrom = Value
        End Set
    End Property
    <DBColumn()>
    Public Property dtmDueDateTo() As Date?
        Get
            Return _dtmDueDateTo
        End Get
        Set(ByVal Value As Date?)
            _dtmDueDateTo = Value
        End Set
    End Property

    ''' <summary>
    ''' Text counterpart of IsFee. Assigning IsFee does not update it.
    ''' </summary>
    <DBColumn()>
    Public Property strIsFee() As String
        Get
            Return _strIsFee
        End Get
        Set(ByVal Value As String)
            _strIsFee = Value
        End Set
    End Property

    <DBColumn()>
    Public Property strIsPaidName() As String
        Get
            Return _strIsPaidName
        End Get
        Set(ByVal Value As String)
            _strIsPaidName = Value
        End Set
    End Property

    ''' <summary>
    ''' A numeric flag with no fixed range. Any Long, or Nothing, is stored.
    ''' </summary>
    <DBColumn()>
    Public Property IsFee() As Long?
        Get
            Return _IsFee
        End Get
        Set(ByVal Value As Long?)
            _IsFee = Value
        End Set
    End Property

    <DBColumn()>
    Public Property strPaymentType() As String
        Get
            Return _strPaymentType
        End Get
        Set(ByVal Value As String)
            _strPaymentType = Value
        End Set
    End Property
    <DBColumn()>
    Public Property strType() As String
        Get
            Return _strType
        End Get
        Set(ByVal Value As String)
            _strType = Value
        End Set
    End Property
    <DBColumn()>
    Public Property dtmDueDate() As Date?
        Get
            Return _dtmDueDate
        End Get
        Set(ByVal Value As Date?)
            _dtmDueDate = Value
        End Set
    End Property
    <DBColumn()>
    Public Property strCaseName() As String
        Get
            Return _strCaseName
        End Get
        Set(ByVal Value As String)
            _strCaseName = Value
        End Set
    End Property
    <DBColumn()>
    Public Property strCustomCaseName() As String
        Get
            Return _strCustomCaseName
        End Get
        Set(ByVal Value As String)
            _strCustomCaseName = Value
        End Set
    End Property

    ''' <summary>
    ''' The display name is stored as given. It is not looked up from intPartyCode here.
    ''' </summary>
    <DBColumn()>
    Public Property strPartyName() As String
        Get
            Return _strPartyName
        End Get
        Set(ByVal Value As String)
            _strPartyName = Value
        End Set
    End Property
    ''' <summary>
    ''' Typed Long? despite its prefix, so it holds a number or Nothing, not a Boolean.
    ''' </summary>
    <DBColumn()>
    Public Property blnIsPaid() As Long?
        Get
            Return _blnIsPaid
        End Get
        Set(ByVal Value As Long?)
            _blnIsPaid = Value
        End Set
    End Property
    <DBColumn()>
    Public Property strRateName() As String
        Get
            Return _strRateName
        End Get
        Set(ByVal Value As String)
            _strRateName = Value
        End Set
    End Property
    ''' <summary>
    ''' Nullable, so Nothing marks an amount that was never set, which is distinct from zero.
    ''' </summary>
    <DBColumn()>
    Public Property dblAgreedAmount() As Double?
        Get
            Return _dblAgreedAmount
        End Get
        Set(ByVal Value As Double?)
            _dblAgreedAmount = Value
        End Set
    End Property
    <DBColumn()>
    Public Property dblRateValue() As Double?
        Get
            Return _dblRateValue
        End Get
        Set(ByVal Value As Double?)
            _dblRateValue = Value
        End Set
    End Property

    ''' <summary>
    ''' Writing a new code does not clear or refresh strPaymentType.
    ''' </summary>
    <DBColumn()>
    Public Property intPaymentType() As Long?
        Get
            Return _intPaymentType
        End Get
        Set(ByVal Value As Long?)
            _intPaymentType = Value
        End Set
    End Property

    <DBColumn()>
    Public Property intPartyCode() As Long?
        Get
            Return _intPartyCode
        End Get
        Set(ByVal Value As Long?)
            _intPartyCode = Value
        End Set
    End Property

    ''' <summary>
    ''' Same pass-through pattern as the others. The lowercase parameter name has no effect on
    ''' behaviour.
    ''' </summary>
    <DBColumn()>
    Public Property intAgreedCode() As Long?
        Get
            Return _intAgreedCode
        End Get
        Set(ByVal value As Long?)
            _intAgreedCode = value
        End Set
    End Property

    <DBColumn()>
    Public Property strCaseMoneyCode() As String
        Get
            Return _strCaseMoneyCode
        End Get
        Set(ByVal Value As String)
            _strCaseMoneyCode = Value
        End Set
    End Property

    <DBColumn()>
    Public Property strPartyMoneyCode() As String
        Get
            Return _strPartyMoneyCode
        End Get
        Set(ByVal Value As String)
            _strPartyMoneyCode = Value
        End Set
    End Property
    ''' <summary>
    ''' The operation string and the error string are separate. Setting one leaves the other as it
    ''' was.
    ''' </summary>
    <DBColumn()>
    Public Property strOpr() As String
        Get
            Return _strOpr
        End Get
        Set(ByVal Value As String)
            _strOpr = Value
        End Set
    End Property

    <DBColumn()>
    Public Property strError() As String
        Get
            Return _strError
        End Get
        Set(ByVal Value As String)
            _strError = Value
        End Set
    End Property
    ''' <summary>
    ''' These audit fields are written only through their setters and are never filled automatically
    ''' here.
    ''' </summary>
    <DBColumn()>
    Public Property strLastUpdatedBy() As String
        Get
            Return _strLastUpdatedBy
        End Get
        Set(ByVal Value As String)
            _strLastUpdatedBy = Value
        End Set
    End Property
    <DBColumn()>
    Public Property dtmLastUpdatedDate() As Date?
        Get
            Return _dtmLastUpdatedDate
        End Get
        Set(ByVal Value As Date?)
            _dtmLastUpdatedDate = Value
        End Set
    End Property
    <DBColumn()>
    Public Property strNote() As String
        Get
            Return _strNote
        End Get
        Set(ByVal Value As String)
            _strNote = Value
        End Set
    End Property

    <DBColumn()>
    Public Property intRateCode() As Long?
        Get
            Return _intRateCode
        End Get
        Set(ByVal Value As Long?)
            _intRateCode = Value
        End Set
    End Property
    ''' <summary>
    ''' Minutes are accepted at any size. For example, 90 stays 90 and is not split into 1 hour and
    ''' 30 minutes.
    ''' </summary>
    <DBColumn()>
    Public Property intMints() As Long?
        Get
            Return _intMints
        End Get
        Set(ByVal Value As Long?)
            _intMints = Value
        End Set
    End Property
    <DBColumn()>
    Public Property intTotalMints() As Long?
        Get
            Return _intTotalMints
        End Get
        Set(ByVal Value As Long?)
            _intTotalMints = Value
        End Set
    End Property

    <DBColumn()>
    Public Property intHours() As Long?
        Get
            Return _intHours
        End Get
        Set(ByVal Value As Long?)
            _intHours = Value
        End Set
    End Property
    ''' <summary>
    ''' The total hours are never recomputed from intHours, and they are not checked against
    ''' intTotalMints.
    ''' </summary>
    <DBColumn()>
    Public Property intTotalHours() As Long?
        Get
            Return _intTotalHours
        End Get
        Set(ByVal Value As Long?)
            _intTotalHours = Value
        End Set
    End Property

    <DBColumn()>
    Public Property intType() As Long?
        Get
            Return _intType
        End Get
        Set(ByVal Value As Long?)
            _intType = Value
        End Set
    End Property

    ''' <summary>
    ''' This is the property whose name appears in _arrGetPK. A new object holds Nothing here until
    ''' a code is assigned.
    ''' </summary>
    <DBColumn()>
    Public Property intCode() As Long?
        Get
            Return _intCode
        End Get
        Set(ByVal Value As Long?)
            _intCode = Value
        End Set
    End Property

    ''' <summary>
    ''' A generic name with no link to strCaseName, strPartyName or strRateName.
    ''' </summary>
    <DBColumn()>
    Public Property strName() As String
        Get
            Return _strName
        End Get
        Set(ByVal Value As String)
            _strName = Value
        End Set
    End Property
    ''' <summary>
    ''' Nothing and 0 are separate states here as well.
    ''' </summary>
    <DBColumn()>
    Public Property dblValue() As Double?
        Get
            ' The getter hands back the stored Double? unchanged. No rounding or currency handling
            ' is applied.
            Return _dblValue
        End Get
        Set(ByVal Value As Double?)
            _dblValue = Value
        End Set
    End Property


#End Region

#Region " Methods "

    ' compare with another object
    Public Overrides Function blnCompareTwoObjects(ByVal other As BaseData) As Boolean
        ' Always True without reading other, so any two rows have equal content.
        Return True
    End Function

    ' comparing the primary key for two objects
    Public Overrides Function blnEqualsBPK(ByVal iobjOther As BaseData) As Boolean
        ' Always False, even when iobjOther is this same instance. No two rows ever match by key,
        ' and intCode is not compared.
        Return False
    End Function

#End Region

End Class
