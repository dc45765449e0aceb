''' <summary>
''' Carries a related case record in separate DBColumn-marked properties over private fields. It
''' holds court type, location, year and serial plus new year and serial, a register book, case and
''' other dates, and status, type and appearance codes alongside their text names. It also holds
''' first, second, third and family name strings and a telephone string. No property validates or
''' derives anything: every setter stores its value as given and every getter returns it unchanged.
''' arrGetPK gives intCaseCode as the key property name, and the record also carries its own
''' intRelatedCaseID and group codes as plain values.
''' </summary>
Public Class RelatedCaseData
    Inherits BaseData

#Region " Private Mempers "
    Private _intCaseSerialOrder As Long?
    Private _intCaseCode As Long?
    Private _strCaseName As String
    Private _intOfficeCode As Long?
    Private _intCaseGroupCode As Long?
    Private _intLinkedCaseGroupCode As Long?
    Private _intCourtType As Long?
    Private _intLocation As Long?
    Private _intYear As Long?
    Private _intSerial As Long?
    Private _intNewYear As Long?
    Private _intNewSerial As Long?
    Private _intRegBook As Long?
    ''' <summary>
    ''' Declared as nullable DateTime, which is the same type as Date? in VB, so Nothing marks an
    ''' absent case date. _dtmLastUpdatedDate and _dtmToCasedDate follow the same rule.
    ''' </summary>
    Private _dtmCaseDate As DateTime?
    Private _intActive As Long?
    Private _intRelatedCaseID As Long?
    Private _intAppearanceCode As Long?
    ''' <summary>
    ''' The spelling differs in letter case from the intCaseTypeCode property. VB identifiers ignore
    ''' case, but outside code and the DBColumn attribute see only the property name.
    ''' </summary>
    Private _intCasetypeCode As Long?
    Private _strOpr As String
    Private _strError As String
    Private _strLastUpdatedBy As String
    Private _dtmLastUpdatedDate As DateTime?
    Private _intIsExit As Long?

    Private _strCaserorderSerial As String
    Private _intCaseStatusCode As Long?
    Private _strFirstName As String
    ''' <summary>
    ''' Backs the strSecondName property, so text searches for the property name will not find this
    ''' field and the reverse.
    ''' </summary>
    Private _strSeconedName As String
    Private _strThirdName As String
    Private _strFamilyName As String
    Private _strTel As String
    Private _dtmToCasedDate As DateTime?
    Private _strCaseStatusName As String
    Private _strCaseTypeName As String
    ''' <summary>
    ''' A string kept apart from the Long? fields _intAppearanceCode and _intCurrentAppearanceCode.
    ''' These are three independent values, and setting one never updates the others.
    ''' </summary>
    Private _strAppearanceCode As String
    Private _intCurrentAppearanceCode As Long?
    ''' <summary>
    ''' Holds a property name as text, so it must keep spelling the intCaseCode property exactly
    ''' when either is renamed.
    ''' </summary>
    Private _arrGetPK As String() = {"intCaseCode"}
#End Region

#Region " Properties "
    ''' <summary>
    ''' Returns the stored array itself rather than a copy, so every caller shares the same
    ''' instance.
    ''' </summary>
    Public Overrides ReadOnly Property arrGetPK() As String()
        Get
            Return _arrGetPK
        End Get
    End Property

    <DBColumn()>
    Public Property intIsExit() As Long?
        Get
            Return _intIsExit
        End Get
        Set(ByVal Value As Long?)
            _intIsExit = Value
        End Set
    End Property
    <DBColumn()>
    Public Property intLinkedCaseGroupCode() As Long?
        Get
            Return _intLinkedCaseGroupCode
        End Get
        Set(ByVal Value As Long?)
            _intLinkedCaseGroupCode = Value
        End Set
    End Property
    ''' <summary>
    ''' Reads and writes _intCasetypeCode. strCaseTypeName further down is stored separately and is
    ''' not looked up from this code.
    ''' </summary>
    <DBColumn()>
    Public Property intCaseTypeCode() As Long?
        Get
            Return _intCasetypeCode
        End Get
        Set(ByVal Value As Long?)
            _intCasetypeCode = Value
        End Set
    End Property

    ''' <summary>
    ''' Kept separately from intAppearanceCode and strAppearanceCode; nothing copies one appearance
    ''' value into another.
    ''' </summary>
    <DBColumn()>
    Public Property intCurrentAppearanceCode() As Long?
        Get
            Return _intCurrentAppearanceCode
        End Get
        Set(ByVal Value As Long?)
            _intCurrentAppearanceCode = Value
        End Set
    End Property

    <DBColumn()>
    Public Property intCaseStatusCode() As Long?
        Get
            Return _intCaseStatusCode
        End Get
        Set(ByVal Value As Long?)
            _intCaseStatusCode = Value
        End Set
    End Property
   
    <DBColumn()>
    Public Property intAppearanceCode() As Long?
        Get
            Return _intAppearanceCode
        End Get
        Set(ByVal Value As Long?)
            _intAppearanceCode = Value
        End Set
    End Property

    <DBColumn()>
    Public Property intRelatedCaseID() As Long?
        Get
            Return _intRelatedCaseID
        End Get
        Set(ByVal Value As Long?)
            _intRelatedCaseID = Value
        End Set
    End Property

    <DBColumn()>
    Public Property dtmCaseDate() As DateTime?
        Get
            Return _dtmCaseDate
        End Get
        Set(ByVal Value As DateTime?)
            _dtmCaseDate = Value
        End Set
    End Property

    <DBColumn()>
    Public Property intRegBook() As Long?
        Get
            Return _intRegBook
        End Get
        Set(ByVal Value As Long?)
            _intRegBook = Value
        End Set
    End Property

    ''' <summary>
    ''' intSerial and intYear sit beside intNewSerial and intNewYear as independent values, so
    ''' setting the new pair leaves the original pair unchanged.
    ''' </summary>
    <DBColumn()>
    Public Property intSerial() As Long?
        Get
            Return _intSerial
        End Get
        Set(ByVal Value As Long?)
            _intSerial = Value
        End Set
    End Property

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
    Public Property intNewSerial() As Long?
        Get
            Return _intNewSerial
        End Get
        Set(ByVal Value As Long?)
            _intNewSerial = Value
        End Set
    End Property

    <DBColumn()>
    Public Property intNewYear() As Long?
        Get
            Return _intNewYear
        End Get
        Set(ByVal Value As Long?)
            _intNewYear = Value
        End Set
    End Property
    <DBColumn()>
    Public Property intLocation() As Long?
        Get
            Return _intLocation
        End Get
        Set(ByVal Value As Long?)
            _intLocation = Value
        End Set
    End Property

    <DBColumn()>
    Public Property intCourtType() As Long?
        Get
            Return _intCourtType
        End Get
        Set(ByVal Value As Long?)
            _intCourtType = Value
        End Set
    End Property

    <DBColumn()>
    Public Property intCaseGroupCode() As Long?
        Get
            Return _intCaseGroupCode
        End Get
        Set(ByVal Value As Long?)
            _intCaseGroupCode = Value
        End Set
    End Property

    ''' <summary>
    ''' The key property named in _arrGetPK. Its setter accepts Nothing, so a record can be built
    ''' before its case code is known.
    ''' </summary>
    <DBColumn()>
    Public Property intCaseCode() As Long?
        Get
            Return _intCaseCode
        End Get
        Set(ByVal Value As Long?)
            _intCaseCode = Value
        End Set
    End Property

    <DBColumn()>
    Public Property intCaseSerialOrder() As Long?
        Get
            Return _intCaseSerialOrder
        End Get
        Set(ByVal Value As Long?)
            _intCaseSerialOrder = Value
        End Set
    End Property

    <DBColumn()>
    Public Property intOfficeCode() As Long?
        Get
            Return _intOfficeCode
        End Get
        Set(ByVal Value As Long?)
            _intOfficeCode = Value
        End Set
    End Property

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
    Public Property strCaseTypeName() As String
        Get
            Return _strCaseTypeName
        End Get
        Set(ByVal Value As String)
            _strCaseTypeName = Value
        End Set
    End Property

    ''' <summary>
    ''' A stored display string that is never derived from intCaseStatusCode here; keeping the two
    ''' in agreement is up to whoever fills the object.
    ''' </summary>
    <DBColumn()>
    Public Property strCaseStatusName() As String
        Get
            Return _strCaseStatusName
        End Get
        Set(ByVal Value As String)
            _strCaseStatusName = Value
        End Set
    End Property

    <DBColumn()>
    Public Property strAppearanceCode() As String
        Get
            Return _strAppearanceCode
        End Get
        Set(ByVal Value As String)
            _strAppearanceCode = Value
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
    ''' A string field separate from the Long? intCaseSerialOrder. Setting one does not update the
    ''' other, and no format is checked.
    ''' </summary>
    <DBColumn()>
    Public Property strCaserorderSerial() As String
        Get
            Return _strCaserorderSerial
        End Get
        Set(ByVal Value As String)
            _strCaserorderSerial = Value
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
    Public Property intActive() As Long?
        Get
            Return _intActive
        End Get
        Set(ByVal Value As Long?)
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
    ''' Nullable here, so Nothing can stand for a missing update date instead of a default Date
    ''' value.
    ''' </summary>
    <DBColumn()>
    Public Property dtmLastUpdatedDate() As DateTime?
        Get
            Return _dtmLastUpdatedDate
        End Get
        Set(ByVal Value As DateTime?)
            _dtmLastUpdatedDate = Value
        End Set
    End Property

    <DBColumn()>
    Public Property dtmToCasedDate() As DateTime?
        Get
            Return _dtmToCasedDate
        End Get
        Set(ByVal Value As DateTime?)
            _dtmToCasedDate = Value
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

    ''' <summary>
    ''' Reads and writes _strSeconedName; the property name is the spelling that outside code uses.
    ''' </summary>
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
    ''' Kept as a string, so leading zeros, spaces or symbols in the number are preserved exactly as
    ''' assigned.
    ''' </summary>
    <DBColumn()>
    Public Property strTel() As String
        Get
            Return _strTel
        End Get
        Set(ByVal Value As String)
            _strTel = Value
        End Set
    End Property

#End Region

#Region " Methods "

    ' compare with another object
    Public Overrides Function blnCompareTwoObjects(ByVal other As BaseData) As Boolean
        Return True
    End Function

    ' comparing the primary key for two objects
    Public Overrides Function blnEqualsBPK(ByVal iobjOther As BaseData) As Boolean
        Return True
    End Function

#End Region

End Class
