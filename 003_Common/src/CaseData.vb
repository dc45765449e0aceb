''' <summary>
''' Holds the values of one case as plain fields behind get/set properties, most of them tagged with
''' the DBColumn attribute, and no setter checks or converts what it is given. The constructor fixes
''' the key list to the single property name intCaseCode, which arrGetPK hands out and which
''' blnEqualsBPK compares. blnCompareTwoObjects uses a different rule: it matches serial order, case
''' type code and case date in that order. Two instances can therefore pass one test and fail the
''' other, for example the same serial order, type and date but different case codes. Both
''' comparison overrides return False for any object that is not a CaseData.
''' </summary>
Public Class CaseData
    Inherits BaseData

#Region "Declarations"
    ''' <summary>
    ''' Codes and counts are Nullable(Of Long) and dates are Nullable(Of Date), so an unset value
    ''' stays distinct from zero or from the minimum date. Every field starts unset until a caller
    ''' or loader assigns it.
    ''' </summary>
    Private _intCaseSerialOrder As Nullable(Of Long)
    Private _intCaseCode As Nullable(Of Long)
    Private _strCaseName As String
    Private _intOfficeCode As Nullable(Of Long)
    Private _intCaseGroupCode As Nullable(Of Long)
    Private _intLinkedCaseGroupCode As Nullable(Of Long)
    Private _intCourtType As Nullable(Of Long)
    Private _intLocation As Nullable(Of Long)
    Private _intYear As Nullable(Of Long)
    Private _intXYear As Nullable(Of Long)
    Private _intSerial As Nullable(Of Long)
    Private _intParticipantCode As Nullable(Of Long)
    Private _intNewYear As Nullable(Of Long)
    Private _intNewSerial As Nullable(Of Long)
    Private _intRegBook As Nullable(Of Long)
    Private _dtmCaseDate As Nullable(Of Date)
    Private _intActive As Nullable(Of Long)
    Private _intRelatedCaseID As Nullable(Of Long)
    Private _intAppearanceCode As Nullable(Of Long)
    ''' <summary>
    ''' _intCasetypeCode backs the property spelled intCaseTypeCode, so a search for one spelling
    ''' will not find the other.
    ''' </summary>
    Private _intCasetypeCode As Nullable(Of Long)
    Private _strOpr As String
    Private _strError As String
    Private _strLastUpdatedBy As String
    Private _dtmLastUpdatedDate As Nullable(Of Date)
    Private _intIsExit As Nullable(Of Long)
    Private _strCaserorderSerial As String
    Private _intCaseStatusCode As Nullable(Of Long)
    Private _strFirstName As String
    ''' <summary>
    ''' _strSeconedName is the backing field of the property strSecondName; the two names differ in
    ''' spelling.
    ''' </summary>
    Private _strSeconedName As String
    Private _strThirdName As String
    Private _strFamilyName As String
    Private _strFullName As String
    Private _strTel As String
    Private _dtmToCasedDate As Nullable(Of Date)
    Private _strCaseStatusName As String
    Private _strCaseTypeName As String
    Private _strAppearanceCode As String
    Private _intCurrentAppearanceCode As Nullable(Of Long)
    ''' <summary>
    ''' Assigned only in the constructor; arrGetPK is its only reader in this class.
    ''' </summary>
    Private _arrGetPK As String()
    Private _intSrhPartytype As Nullable(Of Long)
    Private _intExculsive As Nullable(Of Long)
    Private _strExculsiveTo As String
    Private _strCaseCodeCustom As String
    Private _strOfficeAttParty As String
    Private _strPlaintiffAttParty As String
    Private _strCaseClassName As String
    Private _strCaseResultName As String
    Private _strCaseResultNote As String
    Private _intNoofCases As Nullable(Of Long)
    Private _strCourtTypeName As String
    Private _strLocationName As String
    Private _strCaseMoneyRecord As String
    Private _strLast_Case_Result As String
    Private _strSearchCustom As String
    Private _strCaseHeaderTitle As String
    Private _strCaseEstimatedFee As String
    Private _strCaseValue As String
    Private _intYearSearchDB As Nullable(Of Long)
#End Region

#Region "Constructors"
    ''' <summary>
    ''' Every new instance gets its own one-element array naming intCaseCode as the key, the same
    ''' property blnEqualsBPK compares. If the key ever changes, the array and blnEqualsBPK must
    ''' change together.
    ''' </summary>
    Public Sub New()
        _arrGetPK = {"intCaseCode"}
    End Sub
#End Region

#Region "Properties"

    ''' <summary>
    ''' This property and the four after it carry no DBColumn attribute, unlike most properties in
    ''' the class, so any code that picks members by that attribute passes over them.
    ''' </summary>
    Public Property strCaseHeaderTitle As String
        Get
            Return _strCaseHeaderTitle
        End Get
        Set(value As String)
            _strCaseHeaderTitle = value
        End Set
    End Property

    Public Property strCaseEstimatedFee As String
        Get
            Return _strCaseEstimatedFee
        End Get
        Set(value As String)
            _strCaseEstimatedFee = value
        End Set
    End Property

    Public Property strCaseValue As String
        Get
            Return _strCaseValue
        End Get
        Set(value As String)
            _strCaseValue = value
        End Set
    End Property

    Public Property strSearchCustom As String
        Get
            Return _strSearchCustom
        End Get
        Set(value As String)
            _strSearchCustom = value
        End Set
    End Property

    Public Property intYearSearchDB As Nullable(Of Long)
        Get
            Return _intYearSearchDB
        End Get
        Set(value As Nullable(Of Long))
            _intYearSearchDB = value
        End Set
    End Property

    ''' <summary>
    ''' Overrides the BaseData member to return the array built in the constructor, the same array
    ''' object on every call.
    ''' </summary>
    Public Overrides ReadOnly Property arrGetPK As String()
        Get
            Return _arrGetPK
        End Get
    End Property

    ''' <summary>
    ''' From here on each property is tagged DBColumn. Its getter and setter only read and write the
    ''' private field, so Nothing or an empty string is stored exactly as assigned.
    ''' </summary>
    <DBColumn()>
    Public Property strLast_Case_Result As String
        Get
            Return _strLast_Case_Result
        End Get
        Set(value As String)
            _strLast_Case_Result = value
        End Set
    End Property

    <DBColumn()>
    Public Property strCaseMoneyRecord As String
        Get
            Return _strCaseMoneyRecord
        End Get
        Set(value As String)
            _strCaseMoneyRecord = value
        End Set
    End Property

    <DBColumn()>
    Public Property strOfficeAttParty As String
        Get
            Return _strOfficeAttParty
        End Get
        Set(value As String)
            _strOfficeAttParty = value
        End Set
    End Property

    <DBColumn()>
    Public Property strPlaintiffAttParty As String
        Get
            Return _strPlaintiffAttParty
        End Get
        Set(value As String)
            _strPlaintiffAttParty = value
        End Set
    End Property

    <DBColumn()>
    Public Property strCaseCodeCustom As String
        Get
            Return _strCaseCodeCustom
        End Get
        Set(value As String)
            _strCaseCodeCustom = value
        End Set
    End Property
    <DBColumn()>
    Public Property strExculsiveTo As String
        Get
            Return _strExculsiveTo
        End Get
        Set(value As String)
            _strExculsiveTo = value
        End Set
    End Property
    <DBColumn()>
    Public Property intSrhPartytype() As Nullable(Of Long)
        Get
            Return _intSrhPartytype
        End Get
        Set(ByVal Value As Nullable(Of Long))
            _intSrhPartytype = Value
        End Set
    End Property
    <DBColumn()>
    Public Property intIsExit As Nullable(Of Long)
        Get
            Return _intIsExit
        End Get
        Set(ByVal Value As Nullable(Of Long))
            _intIsExit = Value
        End Set
    End Property
    <DBColumn()>
    Public Property intNoofCases As Nullable(Of Long)
        Get
            Return _intNoofCases
        End Get
        Set(ByVal Value As Nullable(Of Long))
            _intNoofCases = Value
        End Set
    End Property
    <DBColumn()>
    Public Property intExculsive As Nullable(Of Long)
        Get
            Return _intExculsive
        End Get
        Set(ByVal Value As Nullable(Of Long))
            _intExculsive = Value
        End Set
    End Property

    <DBColumn()>
    Public Property intLinkedCaseGroupCode() As Nullable(Of Long)
        Get
            Return _intLinkedCaseGroupCode
        End Get
        Set(ByVal Value As Nullable(Of Long))
            _intLinkedCaseGroupCode = Value
        End Set
    End Property

    ''' <summary>
    ''' Reads and writes _intCasetypeCode; blnCompareTwoObjects uses this value as its second test.
    ''' </summary>
    <DBColumn()>
    Public Property intCaseTypeCode() As Nullable(Of Long)
        Get
            Return _intCasetypeCode
        End Get
        Set(value As Nullable(Of Long))
            _intCasetypeCode = value
        End Set
    End Property
    <DBColumn()>
    Public Property intCurrentAppearanceCode() As Nullable(Of Long)
        Get
            Return _intCurrentAppearanceCode
        End Get
        Set(value As Nullable(Of Long))
            _intCurrentAppearanceCode = value
        End Set
    End Property
    <DBColumn()>
    Public Property intCaseStatusCode() As Nullable(Of Long)
        Get
            Return _intCaseStatusCode
        End Get
        Set(value As Nullable(Of Long))
            _intCaseStatusCode = value
        End Set
    End Property
    <DBColumn()>
    Public Property intAppearanceCode() As Nullable(Of Long)
        Get
            Return _intAppearanceCode
        End Get
        Set(value As Nullable(Of Long))
            _intAppearanceCode = value
        End Set
    End Property
    <DBColumn()>
    Public Property intRelatedCaseID() As Nullable(Of Long)
        Get
            Return _intRelatedCaseID
        End Get
        Set(value As Nullable(Of Long))
            _intRelatedCaseID = value
        End Set
    End Property
    ''' <summary>
    ''' The third value blnCompareTwoObjects checks. It is compared as formatted text, so the time
    ''' of day counts as well as the calendar date.
    ''' </summary>
    <DBColumn()>
    Public Property dtmCaseDate() As Nullable(Of Date)
        Get
            Return _dtmCaseDate
        End Get
        Set(value As Nullable(Of Date))
            _dtmCaseDate = value
        End Set
    End Property
    <DBColumn()>
    Public Property intRegBook() As Nullable(Of Long)
        Get
            Return _intRegBook
        End Get
        Set(value As Nullable(Of Long))
            _intRegBook = value
        End Set
    End Property
    <DBColumn()>
    Public Property intParticipantCode() As Nullable(Of Long)
        Get
            Return _intParticipantCode
        End Get
        Set(value As Nullable(Of Long))
            _intParticipantCode = value
        End Set
    End Property
    ''' <summary>
    ''' intSerial, intYear, intXYear, intNewSerial and intNewYear are the only properties here
    ''' declared Overloads; their getters and setters store and return values like the rest.
    ''' </summary>
    <DBColumn()>
    Public Overloads Property intSerial() As Nullable(Of Long)
        Get
            Return _intSerial
        End Get
        Set(value As Nullable(Of Long))
            _intSerial = value
        End Set
    End Property
    <DBColumn()>
    Public Overloads Property intYear() As Nullable(Of Long)
        Get
            Return _intYear
        End Get
        Set(value As Nullable(Of Long))
            _intYear = value
        End Set
    End Property
    <DBColumn()>
    Public Overloads Property intXYear() As Nullable(Of Long)
        Get
            Return _intXYear
        End Get
        Set(value As Nullable(Of Long))
            _intXYear = value
        End Set
    End Property
    <DBColumn()>
    Public Overloads Property intNewSerial() As Nullable(Of Long)
        Get
            Return _intNewSerial
        End Get
        Set(value As Nullable(Of Long))
            _intNewSerial = value
        End Set
    End Property

    <DBColumn()>
    Public Overloads Property intNewYear() As Nullable(Of Long)
        Get
            Return _intNewYear
        End Get
        Set(value As Nullable(Of Long))
            _intNewYear = value
        End Set
    End Property

    <DBColumn()>
    Public Property intLocation() As Nullable(Of Long)
        Get
            Return _intLocation
        End Get
        Set(value As Nullable(Of Long))
            _intLocation = value
        End Set
    End Property

    <DBColumn()>
    Public Property intCourtType() As Nullable(Of Long)
        Get
            Return _intCourtType
        End Get
        Set(value As Nullable(Of Long))
            _intCourtType = value
        End Set
    End Property

    <DBColumn()>
    Public Property intCaseGroupCode() As Nullable(Of Long)
        Get
            Return _intCaseGroupCode
        End Get
        Set(value As Nullable(Of Long))
            _intCaseGroupCode = value
        End Set
    End Property

    ''' <summary>
    ''' The key property named in arrGetPK; blnEqualsBPK decides key equality on this value alone.
    ''' </summary>
    <DBColumn()>
    Public Property intCaseCode() As Nullable(Of Long)
        Get
            Return _intCaseCode
        End Get
        Set(value As Nullable(Of Long))
            _intCaseCode = value
        End Set
    End Property
    ''' <summary>
    ''' The first value checked by blnCompareTwoObjects; a difference here ends that comparison
    ''' before case type or date are looked at.
    ''' </summary>
    <DBColumn()>
    Public Property intCaseSerialOrder() As Nullable(Of Long)
        Get
            Return _intCaseSerialOrder
        End Get
        Set(value As Nullable(Of Long))
            _intCaseSerialOrder = value
        End Set
    End Property

    <DBColumn()>
    Public Property intOfficeCode() As Nullable(Of Long)
        Get
            Return _intOfficeCode
        End Get
        Set(value As Nullable(Of Long))
            _intOfficeCode = value
        End Set
    End Property

    <DBColumn()>
    Public Property strOpr As String
        Get
            Return _strOpr
        End Get
        Set(value As String)
            _strOpr = value
        End Set
    End Property

    <DBColumn()>
    Public Property strCaseTypeName() As String
        Get
            Return _strCaseTypeName
        End Get
        Set(value As String)
            _strCaseTypeName = value
        End Set
    End Property
    <DBColumn()>
    Public Property strCaseStatusName() As String
        Get
            Return _strCaseStatusName
        End Get
        Set(value As String)
            _strCaseStatusName = value
        End Set
    End Property
    <DBColumn()>
    Public Property strAppearanceCode() As String
        Get
            Return _strAppearanceCode
        End Get
        Set(value As String)
            _strAppearanceCode = value
        End Set
    End Property

    ''' <summary>
    ''' Like strOpr, stored and returned unchanged; nothing in this class assigns or reads it.
    ''' </summary>
    <DBColumn()>
    Public Property strError As String
        Get
            Return _strError
        End Get
        Set(value As String)
            _strError = value
        End Set
    End Property
    ''' <summary>
    ''' Held as text, separately from intCaseSerialOrder; blnCompareTwoObjects reads only the
    ''' numeric one.
    ''' </summary>
    <DBColumn()>
    Public Property strCaserorderSerial As String
        Get
            Return _strCaserorderSerial
        End Get
        Set(value As String)
            _strCaserorderSerial = value
        End Set
    End Property
    <DBColumn()>
    Public Property strCaseName As String
        Get
            Return _strCaseName
        End Get
        Set(value As String)
            _strCaseName = value
        End Set
    End Property
    ''' <summary>
    ''' A nullable Long rather than a Boolean, so it can hold any Long or no value; this class gives
    ''' no meaning to particular values.
    ''' </summary>
    <DBColumn()>
    Public Property intActive() As Nullable(Of Long)
        Get
            Return _intActive
        End Get
        Set(ByVal Value As Nullable(Of Long))
            _intActive = Value
        End Set
    End Property
    <DBColumn()>
    Public Property strLastUpdatedBy() As String
        Get
            Return _strLastUpdatedBy
        End Get
        Set(ByVal Value As String)
            _strLastUpdatedBy = Value
        End Set
    End Property
    ''' <summary>
    ''' Not updated automatically when other properties change; whatever code saves the object must
    ''' assign it, together with strLastUpdatedBy.
    ''' </summary>
    <DBColumn()>
    Public Property dtmLastUpdatedDate() As Nullable(Of Date)
        Get
            Return _dtmLastUpdatedDate
        End Get
        Set(ByVal Value As Nullable(Of Date))
            _dtmLastUpdatedDate = Value
        End Set
    End Property
    <DBColumn()>
    Public Property dtmToCasedDate() As Nullable(Of Date)
        Get
            Return _dtmToCasedDate
        End Get
        Set(ByVal value As Nullable(Of Date))
            _dtmToCasedDate = value
        End Set
    End Property

    <DBColumn()>
    Public Property strFirstName() As String
        Get
            Return _strFirstName
        End Get
        Set(ByVal Value As String)
            _strFirstName = Value
        End Set
    End Property
    <DBColumn()>
    Public Property strSecondName() As String
        Get
            Return _strSeconedName
        End Get
        Set(ByVal Value As String)
            _strSeconedName = Value
        End Set
    End Property
    <DBColumn()>
    Public Property strThirdName() As String
        Get
            Return _strThirdName
        End Get
        Set(ByVal Value As String)
            _strThirdName = Value
        End Set
    End Property
    <DBColumn()>
    Public Property strFamilyName() As String
        Get
            Return _strFamilyName
        End Get
        Set(ByVal Value As String)
            _strFamilyName = Value
        End Set
    End Property
    ''' <summary>
    ''' Stored separately from the four name parts: setting the parts does not rebuild it, and
    ''' setting it does not split it.
    ''' </summary>
    <DBColumn()>
    Public Property strFullName() As String
        Get
            Return _strFullName
        End Get
        Set(ByVal Value As String)
            _strFullName = Value
        End Set
    End Property
    <DBColumn()>
    Public Property strTel() As String
        Get
            Return _strTel
        End Get
        Set(ByVal Value As String)
            _strTel = Value
        End Set
    End Property
    <DBColumn()>
    Public Property strCaseClassName() As String
        Get
            Return _strCaseClassName
        End Get
        Set(ByVal Value As String)
            _strCaseClassName = Value
        End Set
    End Property
    <DBColumn()>
    Public Property strCaseResultName() As String
        Get
            Return _strCaseResultName
        End Get
        Set(ByVal Value As String)
            _strCaseResultName = Value
        End Set
    End Property
    <DBColumn()>
    Public Property strCaseResultNote() As String
        Get
            Return _strCaseResultNote
        End Get
        Set(ByVal Value As String)
            _strCaseResultNote = Value
        End Set
    End Property
    <DBColumn()>
    Public Property strCourtTypeName() As String
        Get
            Return _strCourtTypeName
        End Get
        Set(ByVal Value As String)
            _strCourtTypeName = Value
        End Set
    End Property
    <DBColumn()>
    Public Property strLocationName() As String
        Get
            Return _strLocationName
        End Get
        Set(ByVal Value As String)
            _strLocationName = Value
        End Set
    End Property
#End Region

#Region "Functions"

    ''' <summary>
    ''' check if two case obj are equal or not
    ''' depend on serial order, case type and case date
    ''' </summary>
    ''' <returns>boolean true if equal</returns>
    Public Overrides Function blnCompareTwoObjects(other As BaseData) As Boolean
        ' Nothing and every other BaseData type skip this block and reach the final Return False
        ' without the other object being read.
        If TypeOf other Is CaseData Then
            ' Assigning a BaseData to a CaseData variable is an implicit narrowing conversion,
            ' which compiles only with Option Strict Off. The TypeOf test above ensures it does
            ' not fail at run time.
            Dim objOtherCaseData As CaseData = other
            ' Each value is turned into text and passed through strCheckNothing before the two are
            ' compared. For example, serial orders 12 and 12 give equal text and move on to the
            ' next test, while 12 against an unset value gives different text and returns False.
            If strCheckNothing(objOtherCaseData.intCaseSerialOrder.ToString()).Trim _
            <> strCheckNothing(intCaseSerialOrder.ToString()) Then
                Return False
            ElseIf strCheckNothing(objOtherCaseData.intCaseTypeCode.ToString()).Trim _
            <> strCheckNothing(intCaseTypeCode.ToString()) Then
                ' Reached only when the serial orders match. Case type codes are compared as text
                ' in the same way, so 3 against 3 passes and 3 against 4 returns False.
                Return False
            ElseIf strCheckNothing(objOtherCaseData.dtmCaseDate.ToString()).Trim _
            <> strCheckNothing(dtmCaseDate.ToString()) Then
                ' Dates are formatted by Date.ToString under the current culture. Two values on
                ' the same day, one at 09:00 and one at 14:00, produce different text and return
                ' False.
                Return False
            Else
                ' All three values matched. intCaseCode and every other field are ignored, so rows
                ' with case codes 5 and 9 but the same serial order, type and date count as equal
                ' here.
                Return True
            End If
        End If
        Return False
    End Function

    ''' <summary>
    ''' Key equality compares only intCaseCode as text, so codes 7 and 7 are equal and 7 and 8 are
    ''' not. An unset Nullable formats to the same empty text on both sides, so two instances with
    ''' no case code also count as the same key. Nothing and non-CaseData arguments return False.
    ''' </summary>
    Public Overrides Function blnEqualsBPK(iobjOther As BaseData) As Boolean
        If TypeOf iobjOther Is CaseData Then
            ' CType succeeds here because the TypeOf test above has already confirmed the type.
            If CType(iobjOther, CaseData).intCaseCode.ToString <> intCaseCode.ToString Then
                Return False
            Else
                Return True
            End If
        End If
        Return False
    End Function

#End Region
End Class
