''' <summary>
''' Alert record. It holds codes for a case, hearing, contract, party and intMoneyColCode, plus text
''' fields such as strCaseName, strAlertTypeName, strPartyName and strAlertCategoryDesc.
''' </summary>
Public Class AlertData
    Inherits BaseData


    ''' <summary>
    ''' Every numeric field is Nullable(Of Long), so an unset code stays Nothing and is never
    ''' confused with 0.
    ''' </summary>
    Private _intAlertCode As Nullable(Of Long)
    ''' <summary>
    ''' String fields start as Nothing until their setter runs, so a caller that calls a method on
    ''' one, such as Trim, must test for Nothing first.
    ''' </summary>
    Private _strAlertReason As String
    Private _strNote As String
    Private _intAlertType As Nullable(Of Long)
    Private _intAlertBefore As Nullable(Of Long)

    ''' <summary>
    ''' In VB, comparing an unset Nullable(Of Long) with = gives Nothing, and an If treats that as
    ''' False. A test like intKeepAlert = 1 is therefore False both for another number and for an
    ''' unset value; only HasValue tells these apart.
    ''' </summary>
    Private _intKeepAlert As Nullable(Of Long)
    ''' <summary>
    ''' From and to dates are Nullable, unlike dtmLastUpdatedDate in the other records. Either bound
    ''' can therefore stay unset as Nothing rather than reading as Date.MinValue.
    ''' </summary>
    Private _dtmFromDate As Nullable(Of Date)
    Private _dtmToDate As Nullable(Of Date)
    ''' <summary>
    ''' Each of the case, hearing, contract and money codes is set on its own. A record can carry
    ''' several of them or none, and no setter clears another.
    ''' </summary>
    Private _intCaseCode As Nullable(Of Long)
    Private _intHearingCode As Nullable(Of Long)
    Private _intContractCode As Nullable(Of Long)
    Private _intMoneyColCode As Nullable(Of Long)

    Private _strOpr As String
    Private _strError As String
    Private _strLastUpdatedBy As String
    Private _strCaseName As String
    Private _strAlertTypeName As String
    ''' <summary>
    ''' Court type, location, year and serial are four separate Nullable fields; no member of this
    ''' class combines or checks them together.
    ''' </summary>
    Private _intCourtType As Nullable(Of Long)
    Private _intLocation As Nullable(Of Long)
    Private _intYear As Nullable(Of Long)
    Private _intSerial As Nullable(Of Long)
    Private _intUserCode As Nullable(Of Long)
    Private _intAlertAll As Nullable(Of Long)
    Private _intContractType As Nullable(Of Long)
    Private _intIsopHear As Nullable(Of Long)
    Private _intPartyCode As Nullable(Of Long)
    Private _strPartyName As String
    Private _strAlertCategoryDesc As String

    ''' <summary>
    ''' Returns the same array instance on every call, so a caller that writes into it changes the
    ''' key list of this record.
    ''' </summary>
    Public Overrides ReadOnly Property arrGetPK() As String()
        Get
            Return _arrGetPK

        End Get
    End Property
    ''' <summary>
    ''' The initializer runs once for every new AlertData, so each record owns its own one-element
    ''' array and a write through arrGetPK on one record does not reach another.
    ''' </summary>
    Dim _arrGetPK() As String = {"intCourtCode"}

    ''' <summary>
    ''' Every public property here except arrGetPK carries DBColumn. Each getter and setter reads or
    ''' writes its backing field directly, with no checks, trimming or conversion.
    ''' </summary>
    <DBColumn()>
    Property intContractType() As Nullable(Of Long)
        Get
            Return _intContractType
        End Get
        Set(ByVal Value As Nullable(Of Long))
            _intContractType = Value
        End Set
    End Property


    <DBColumn()>
    Property intIsopHear() As Nullable(Of Long)
        Get
            Return _intIsopHear
        End Get
        Set(ByVal Value As Nullable(Of Long))
            _intIsopHear = Value
        End Set
    End Property

    <DBColumn()>
    Property intPartyCode() As Nullable(Of Long)
        Get
            Return _intPartyCode
        End Get
        Set(ByVal Value As Nullable(Of Long))
            _intPartyCode = Value
        End Set
    End Property


    ''' <summary>
    ''' The name is held apart from intPartyCode, and neither setter updates the other. A caller
    ''' that changes the code must set the matching name itself or the two disagree.
    ''' </summary>
    <DBColumn()>
    Property strPartyName() As String
        Get
            Return _strPartyName
        End Get
        Set(ByVal Value As String)
            _strPartyName = Value
        End Set
    End Property


    <DBColumn()>
    Property intSerial() As Nullable(Of Long)
        Get
            Return _intSerial
        End Get
        Set(ByVal Value As Nullable(Of Long))
            _intSerial = Value
        End Set
    End Property


    <DBColumn()>
    Property intUserCode() As Nullable(Of Long)
        Get
            Return _intUserCode
        End Get
        Set(ByVal Value As Nullable(Of Long))
            _intUserCode = Value
        End Set
    End Property


    <DBColumn()>
    Property intContractCode() As Nullable(Of Long)
        Get
            Return _intContractCode
        End Get
        Set(ByVal Value As Nullable(Of Long))
            _intContractCode = Value
        End Set
    End Property

    <DBColumn()>
    Property intMoneyColCode() As Nullable(Of Long)
        Get
            Return _intMoneyColCode
        End Get
        Set(ByVal Value As Nullable(Of Long))
            _intMoneyColCode = Value
        End Set
    End Property

    <DBColumn()>
    Property intYear() As Nullable(Of Long)
        Get
            Return _intYear
        End Get
        Set(ByVal Value As Nullable(Of Long))
            _intYear = Value
        End Set
    End Property


    <DBColumn()>
    Property intLocation() As Nullable(Of Long)
        Get
            Return _intLocation
        End Get
        Set(ByVal Value As Nullable(Of Long))
            _intLocation = Value
        End Set
    End Property


    <DBColumn()>
    Property intCourtType() As Nullable(Of Long)
        Get
            Return _intCourtType
        End Get
        Set(ByVal Value As Nullable(Of Long))
            _intCourtType = Value
        End Set
    End Property

    ''' <summary>
    ''' Arithmetic on Nullable(Of Long) returns Nothing when either side is Nothing. If
    ''' intAlertBefore is unset, intAlertBefore + 1 is Nothing rather than 1, and a later .Value
    ''' read throws InvalidOperationException.
    ''' </summary>
    <DBColumn()>
    Property intAlertBefore() As Nullable(Of Long)
        Get
            Return _intAlertBefore
        End Get
        Set(ByVal Value As Nullable(Of Long))
            _intAlertBefore = Value
        End Set
    End Property


    <DBColumn()>
    Property intHearingCode() As Nullable(Of Long)
        Get
            Return _intHearingCode
        End Get
        Set(ByVal Value As Nullable(Of Long))
            _intHearingCode = Value
        End Set
    End Property
    <DBColumn()>
    Property strAlertReason() As String
        Get
            Return _strAlertReason
        End Get
        Set(ByVal Value As String)
            _strAlertReason = Value
        End Set
    End Property
    ''' <summary>
    ''' The setter stores whatever text is given, including Nothing or an empty string, without
    ''' validation.
    ''' </summary>
    <DBColumn()>
    Property strOpr() As String
        Get
            Return _strOpr
        End Get
        Set(ByVal Value As String)
            _strOpr = Value
        End Set
    End Property
    <DBColumn()>
    Property strError() As String
        Get
            Return _strError
        End Get
        Set(ByVal Value As String)
            _strError = Value
        End Set
    End Property

    <DBColumn()>
    Property strNote() As String
        Get
            Return _strNote
        End Get
        Set(ByVal Value As String)
            _strNote = Value
        End Set
    End Property


    ''' <summary>
    ''' Like strPartyName, this text sits beside a code, here intCaseCode, and is never refreshed
    ''' from it by this class.
    ''' </summary>
    <DBColumn()>
    Property strCaseName() As String
        Get
            Return _strCaseName
        End Get
        Set(ByVal Value As String)
            _strCaseName = Value
        End Set
    End Property
    <DBColumn()>
    Property strAlertTypeName() As String
        Get
            Return _strAlertTypeName
        End Get
        Set(ByVal Value As String)
            _strAlertTypeName = Value
        End Set
    End Property
    <DBColumn()>
    Property strAlertCategoryDesc() As String
        Get
            Return _strAlertCategoryDesc
        End Get
        Set(ByVal Value As String)
            _strAlertCategoryDesc = Value
        End Set
    End Property

    <DBColumn()>
    Property intKeepAlert() As Nullable(Of Long)
        Get
            Return _intKeepAlert
        End Get
        Set(ByVal Value As Nullable(Of Long))
            _intKeepAlert = Value
        End Set
    End Property


    <DBColumn()>
    Property intAlertCode() As Nullable(Of Long)
        Get
            ' Nullable(Of Long) is a value type, so this getter returns a copy; changing the copy
            ' leaves the stored code untouched until the setter is called.
            Return _intAlertCode
        End Get
        Set(ByVal Value As Nullable(Of Long))
            _intAlertCode = Value
        End Set
    End Property

    <DBColumn()>
    Property intCaseCode() As Nullable(Of Long)
        Get
            Return _intCaseCode
        End Get
        Set(ByVal Value As Nullable(Of Long))
            _intCaseCode = Value
        End Set
    End Property

    <DBColumn()>
    Property intAlertType() As Nullable(Of Long)
        Get
            Return _intAlertType
        End Get
        Set(ByVal Value As Nullable(Of Long))
            _intAlertType = Value
        End Set
    End Property

    ''' <summary>
    ''' The two date setters are independent. Nothing here keeps dtmFromDate at or before dtmToDate,
    ''' so a range whose from date is later than its to date is stored as given.
    ''' </summary>
    <DBColumn()>
    Property dtmToDate() As Nullable(Of Date)
        Get
            Return _dtmToDate
        End Get
        Set(ByVal Value As Nullable(Of Date))
            _dtmToDate = Value
        End Set
    End Property
    <DBColumn()>
    Property dtmFromDate() As Nullable(Of Date)
        Get
            Return _dtmFromDate
        End Get
        Set(ByVal Value As Nullable(Of Date))
            _dtmFromDate = Value
        End Set
    End Property

    <DBColumn()>
    Property intAlertAll() As Nullable(Of Long)
        Get
            Return _intAlertAll
        End Get
        Set(ByVal Value As Nullable(Of Long))
            _intAlertAll = Value
        End Set
    End Property

    ''' <summary>
    ''' Any two AlertData records count as equal because no field is compared. An edit to any alert
    ''' field never shows as a difference here. A Nothing argument or another record type returns
    ''' False.
    ''' </summary>
    Public Overrides Function blnCompareTwoObjects(ByVal other As BaseData) As Boolean
        ' TypeOf ... Is is also True for any class derived from AlertData, so a derived record
        ' passed in returns True as well.
        If TypeOf other Is AlertData Then
            Return True
        Else
            Return False
        End If
    End Function
    ''' <summary>
    ''' Like blnCompareTwoObjects, this checks only the runtime type. No key field is read, not even
    ''' the name listed in _arrGetPK, so any two AlertData records match. A Nothing argument fails
    ''' the TypeOf test and returns False.
    ''' </summary>
    Public Overrides Function blnEqualsBPK(ByVal iobjOther As BaseData) As Boolean
        If TypeOf iobjOther Is AlertData Then
            Return True
        Else
            Return False
        End If
    End Function
End Class
