''' <summary>
''' One hearing of a case, with case, party, department and alert details carried alongside it. Each
''' property marked DBColumn is mapped to a database column; arrGetPK and the two compare methods
''' are not mapped.
''' </summary>
Public Class HearingData
    Inherits BaseData

    ''' <summary>
    ''' Auto-property: the only mapped value in this class with no explicit backing field.
    ''' </summary>
    <DBColumn>
    Public Property intRowNumber As Nullable(Of Long)

    ''' <summary>
    ''' Numeric fields are Nullable(Of Long), so a value never set stays Nothing and reports
    ''' HasValue = False. It is kept distinct from 0.
    ''' </summary>
    Private _intCaseCode As Nullable(Of Long)
    Private _strHearingReason As String
    Private _strNote As String
    Private _intHearingCode As Nullable(Of Long)
    Private _intHearingType As Nullable(Of Long)
    ''' <summary>
    ''' Alert settings travel inside the hearing object. Nothing in this class links _intAlertBefore
    ''' to _intAlertCode or checks either one for range, so zero or negative numbers are stored
    ''' exactly as given.
    ''' </summary>
    Private _intAlertBefore As Nullable(Of Long)
    Private _intAlertCode As Nullable(Of Long)
    ''' <summary>
    ''' Dates are nullable for the same reason: an unset date is Nothing, not DateTime.MinValue.
    ''' </summary>
    Private _dtmFromDate As Nullable(Of DateTime)
    ''' <summary>
    ''' No rule here keeps _dtmToDate at or after _dtmFromDate. Either can be set alone and in any
    ''' order, so a to date earlier than the from date is accepted and kept unchanged.
    ''' </summary>
    Private _dtmToDate As Nullable(Of DateTime)
    Private _dtmTimeDate As Nullable(Of DateTime)
    ''' <summary>
    ''' Year and month are separate Long fields with no bounds check, so a month of 0 or 13 is held
    ''' as given. _intHearYear and _intYear are also independent, and setting one never changes the
    ''' other.
    ''' </summary>
    Private _intYear As Nullable(Of Long)
    Private _intHearYear As Nullable(Of Long)
    Private _intHearMonth As Nullable(Of Long)
    Private _intLocation As Nullable(Of Long)
    Private _intSerial As Nullable(Of Long)
    Private _intCourtType As Nullable(Of Long)
    Private _intCurrentAppearanceCode As Nullable(Of Long)
    ''' <summary>
    ''' _intUserID and _strUserName are stored separately and no setter updates the other one. A
    ''' caller that changes the user must set both to keep them consistent.
    ''' </summary>
    Private _intUserID As Nullable(Of Long)
    Private _strUserName As String
    Private _strCaseName As String
    Private _strCaseType As String
    Private _strCaseStatus As String
    Private _strAppearanceName As String
    Private _strOpr As String
    ''' <summary>
    ''' The class never writes to _strError or any other field by itself; each value arrives only
    ''' through its setter. Any text found here was put there by the caller or by whatever fills the
    ''' mapped columns.
    ''' </summary>
    Private _strError As String
    Private _strLastUpdatedBy As String
    Private _strOfficeAttParty As String
    Private _strPlaintiffAttParty As String
    Private _strPartyTypeName As String
    Private _strPartySide As String
    Private _strExculsiveTo As String
    Private _strHearingType As String
    Private _strDepartmentName As String
    ''' <summary>
    ''' The department code and name follow the same pattern as the user pair. They are two
    ''' independent values, and setting intDepartmentCode does not look up or clear
    ''' strDepartmentName.
    ''' </summary>
    Private _intDepartmentCode As Nullable(Of Long)

    Private _strLawerName_Offence As String
    Private _intHearingNoticeCode As Nullable(Of Long)
    ''' <summary>
    ''' This field is declared Public while the fields around it are Private. Code can read or write
    ''' it directly as well as through strHearingNoticeDesc, and both routes reach the same storage
    ''' without any checking.
    ''' </summary>
    Public _strHearingNoticeDesc As String

    Private _intHearOrder As Nullable(Of Long)
    ''' <summary>
    ''' Like _strHearingNoticeDesc, this field can be reached directly or through strCaseCodeCustom.
    ''' It is a free text value that no code here ties to _intCaseCode, which is the field named as
    ''' the key.
    ''' </summary>
    Public _strCaseCodeCustom As String


    ''' <summary>
    ''' The single key column this record reports through arrGetPK.
    ''' </summary>
    Private _arrGetPK As String() = {"intCaseCode"}

    ''' <summary>
    ''' Each property below has the same shape: the getter returns its backing field and the setter
    ''' stores the value unchanged, with no validation, trimming or change notification. Assigning
    ''' Nothing simply clears the value.
    ''' </summary>
    <DBColumn>
    Public Property intHearOrder() As Nullable(Of Long)
        Get
            Return _intHearOrder
        End Get
        Set(value As Nullable(Of Long))
            _intHearOrder = value
        End Set
    End Property
    ''' <summary>
    ''' Returns the same array instance on every call, so a caller that changes an element changes
    ''' the key name for this object too.
    ''' </summary>
    Public Overrides ReadOnly Property arrGetPK() As String()
        Get
            ' The field initialiser runs once per instance, so each HearingData holds its own
            ' array. A change made through one object's arrGetPK does not reach any other object.
            Return _arrGetPK
        End Get
    End Property

    <DBColumn>
    Public Property strCaseCodeCustom() As String
        Get
            Return _strCaseCodeCustom
        End Get
        Set(value As String)
            _strCaseCodeCustom = value
        End Set
    End Property

    <DBColumn>
    Public Property intHearingNoticeCode() As Nullable(Of Long)
        Get
            Return _intHearingNoticeCode
        End Get
        Set(value As Nullable(Of Long))
            _intHearingNoticeCode = value
        End Set
    End Property

    ''' <summary>
    ''' The getter and setter both use the public field _strHearingNoticeDesc, so a value written
    ''' straight to the field shows up here on the next read.
    ''' </summary>
    <DBColumn>
    Public Property strHearingNoticeDesc() As String
        Get
            Return _strHearingNoticeDesc
        End Get
        Set(value As String)
            _strHearingNoticeDesc = value
        End Set
    End Property

    ''' <summary>
    ''' The name is used exactly as the column it maps to. Renaming the property would change the
    ''' name the DBColumn mapping sees.
    ''' </summary>
    <DBColumn>
    Public Property strLawerName_Offence() As String
        Get
            Return _strLawerName_Offence
        End Get
        Set(value As String)
            _strLawerName_Offence = value
        End Set
    End Property

    <DBColumn>
    Public Property intDepartmentCode() As Nullable(Of Long)
        Get
            Return _intDepartmentCode
        End Get
        Set(value As Nullable(Of Long))
            _intDepartmentCode = value
        End Set
    End Property
    <DBColumn>
    Public Property strDepartmentName() As String
        Get
            Return _strDepartmentName
        End Get
        Set(value As String)
            _strDepartmentName = value
        End Set
    End Property

    <DBColumn>
    Public Property strHearingType() As String
        Get
            Return _strHearingType
        End Get
        Set(value As String)
            _strHearingType = value
        End Set
    End Property
    <DBColumn>
    Public Property strExculsiveTo() As String
        Get
            Return _strExculsiveTo
        End Get
        Set(value As String)
            _strExculsiveTo = value
        End Set
    End Property

    <DBColumn>
    Public Property intUserID() As Nullable(Of Long)
        Get
            Return _intUserID
        End Get
        Set(value As Nullable(Of Long))
            _intUserID = value
        End Set
    End Property


    ''' <summary>
    ''' No unit or lower limit is applied here, so callers that compute a time from intAlertBefore
    ''' must handle Nothing, 0 and negative values themselves.
    ''' </summary>
    <DBColumn>
    Public Property intAlertBefore() As Nullable(Of Long)
        Get
            Return _intAlertBefore
        End Get
        Set(value As Nullable(Of Long))
            _intAlertBefore = value
        End Set
    End Property

    <DBColumn>
    Public Property strUserName() As String
        Get
            Return _strUserName
        End Get
        Set(value As String)
            _strUserName = value
        End Set
    End Property

    <DBColumn>
    Public Property strPartySide() As String
        Get
            Return _strPartySide
        End Get
        Set(value As String)
            _strPartySide = value
        End Set
    End Property

    <DBColumn>
    Public Property strHearingReason() As String
        Get
            Return _strHearingReason
        End Get
        Set(value As String)
            _strHearingReason = value
        End Set
    End Property

    <DBColumn>
    Public Property strPartyTypeName() As String
        Get
            Return _strPartyTypeName
        End Get
        Set(value As String)
            _strPartyTypeName = value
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
    ''' <summary>
    ''' strError carries DBColumn like every other property, so it is mapped as a column and is not
    ''' kept apart as transient state by this class.
    ''' </summary>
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
    Public Property strOfficeAttParty() As String
        Get
            Return _strOfficeAttParty
        End Get
        Set(value As String)
            _strOfficeAttParty = value
        End Set
    End Property

    <DBColumn>
    Public Property strPlaintiffAttParty() As String
        Get
            Return _strPlaintiffAttParty
        End Get
        Set(value As String)
            _strPlaintiffAttParty = value
        End Set
    End Property

    <DBColumn>
    Public Property strCaseName() As String
        Get
            Return _strCaseName
        End Get
        Set(value As String)
            _strCaseName = value
        End Set
    End Property

    <DBColumn>
    Public Property strCaseType() As String
        Get
            Return _strCaseType
        End Get
        Set(value As String)
            _strCaseType = value
        End Set
    End Property

    <DBColumn>
    Public Property strCaseStatus() As String
        Get
            Return _strCaseStatus
        End Get
        Set(value As String)
            _strCaseStatus = value
        End Set
    End Property

    <DBColumn>
    Public Property strAppearanceName() As String
        Get
            Return _strAppearanceName
        End Get
        Set(value As String)
            _strAppearanceName = value
        End Set
    End Property

    <DBColumn>
    Public Property strNote() As String
        Get
            Return _strNote
        End Get
        Set(value As String)
            _strNote = value
        End Set
    End Property


    <DBColumn>
    Public Property intAlertCode() As Nullable(Of Long)
        Get
            Return _intAlertCode
        End Get
        Set(value As Nullable(Of Long))
            _intAlertCode = value
        End Set
    End Property
    <DBColumn>
    Public Property intHearingCode() As Nullable(Of Long)
        Get
            Return _intHearingCode
        End Get
        Set(value As Nullable(Of Long))
            _intHearingCode = value
        End Set
    End Property

    ''' <summary>
    ''' This is the column named in _arrGetPK.
    ''' </summary>
    <DBColumn>
    Public Property intCaseCode() As Nullable(Of Long)
        Get
            ' The setter accepts Nothing, so a record can exist with its key unset and HasValue
            ' False. Code that reads the key through arrGetPK should check for that before using
            ' the value.
            Return _intCaseCode
        End Get
        Set(value As Nullable(Of Long))
            _intCaseCode = value
        End Set
    End Property

    <DBColumn>
    Public Property intHearingType() As Nullable(Of Long)
        Get
            Return _intHearingType
        End Get
        Set(value As Nullable(Of Long))
            _intHearingType = value
        End Set
    End Property

    ''' <summary>
    ''' dtmTimeDate is stored as a full DateTime. This class never combines it with, or compares it
    ''' against, dtmFromDate or dtmToDate.
    ''' </summary>
    <DBColumn>
    Public Property dtmTimeDate() As Nullable(Of DateTime)
        Get
            Return _dtmTimeDate
        End Get
        Set(value As Nullable(Of DateTime))
            _dtmTimeDate = value
        End Set
    End Property

    <DBColumn>
    Public Property dtmFromDate() As Nullable(Of DateTime)
        Get
            Return _dtmFromDate
        End Get
        Set(value As Nullable(Of DateTime))
            _dtmFromDate = value
        End Set
    End Property

    <DBColumn>
    Public Property dtmToDate() As Nullable(Of DateTime)
        Get
            Return _dtmToDate
        End Get
        Set(value As Nullable(Of DateTime))
            _dtmToDate = value
        End Set
    End Property
    ''' <summary>
    ''' Serial, year and location values are plain stored numbers. Nothing here generates,
    ''' increments or checks intSerial for uniqueness.
    ''' </summary>
    <DBColumn>
    Public Property intSerial() As Nullable(Of Long)
        Get
            Return _intSerial
        End Get
        Set(value As Nullable(Of Long))
            _intSerial = value
        End Set
    End Property

    <DBColumn>
    Public Property intHearYear() As Nullable(Of Long)
        Get
            Return _intHearYear
        End Get
        Set(value As Nullable(Of Long))
            _intHearYear = value
        End Set
    End Property

    <DBColumn>
    Public Property intHearMonth() As Nullable(Of Long)
        Get
            Return _intHearMonth
        End Get
        Set(value As Nullable(Of Long))
            _intHearMonth = value
        End Set
    End Property

    <DBColumn>
    Public Property intYear() As Nullable(Of Long)
        Get
            Return _intYear
        End Get
        Set(value As Nullable(Of Long))
            _intYear = value
        End Set
    End Property

    <DBColumn>
    Public Property intLocation() As Nullable(Of Long)
        Get
            Return _intLocation
        End Get
        Set(value As Nullable(Of Long))
            _intLocation = value
        End Set
    End Property


    <DBColumn>
    Public Property intCourtType() As Nullable(Of Long)
        Get
            Return _intCourtType
        End Get
        Set(value As Nullable(Of Long))
            _intCourtType = value
        End Set
    End Property

    ''' <summary>
    ''' intCurrentAppearanceCode and strAppearanceName are independent fields, so the name is not
    ''' refreshed when the code is set.
    ''' </summary>
    <DBColumn>
    Public Property intCurrentAppearanceCode() As Nullable(Of Long)
        Get
            Return _intCurrentAppearanceCode
        End Get
        Set(value As Nullable(Of Long))
            _intCurrentAppearanceCode = value
        End Set
    End Property

    <DBColumn>
    Public Property strLastUpdatedBy() As String
        Get
            Return _strLastUpdatedBy
        End Get
        Set(value As String)
            _strLastUpdatedBy = value
        End Set
    End Property


    ''' <summary>
    ''' This method returns True for any HearingData whatever its field values. Two records with
    ''' different case codes, dates or notes therefore count as the same, while a Nothing argument
    ''' fails the TypeOf test and returns False.
    ''' </summary>
    Public Overrides Function blnCompareTwoObjects(other As BaseData) As Boolean
        ' TypeOf also succeeds for any class derived from HearingData, so passing in a subclass
        ' instance returns True as well.
        If TypeOf other Is HearingData Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Any two HearingData objects count as equal by key. Only the type is tested, and no field,
    ''' intCaseCode included, is compared. Any other type, or Nothing, gives False.
    ''' </summary>
    Public Overrides Function blnEqualsBPK(iobjOther As BaseData) As Boolean
        ' This is the same TypeOf test as in blnCompareTwoObjects, so the two methods give the
        ' same result for every input, including True for an instance of a derived class.
        If TypeOf iobjOther Is HearingData Then
            Return True
        Else
            Return False
        End If
    End Function


End Class
