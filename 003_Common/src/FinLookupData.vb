''' <summary>
''' Stores party, contract and case values for one lookup record on top of BaseData, with every
''' property reading and writing its own private field and nothing else. Properties from intCaseID
''' onward carry the DBColumn attribute. The eight properties from intLocation through intSearchType
''' carry no attribute. arrGetPK gives intPartyCode as the key property name. All values are
''' nullable except dtmDate and dtmLastUpdatedDate.
''' </summary>
Public Class FinLookupData
    Inherits BaseData

#Region " Private Mempers "
    ''' <summary>
    ''' Declared as Long? so that Nothing can mean no party code has been set, which a zero value
    ''' could not express. Its property name is the single entry in _arrGetPK.
    ''' </summary>
    Private _intPartyCode As Long?
    Private _strPartyName As String
    Private _intActive As Long?
    Private _intContractCode As Long?
    Private _strCaseMoneyRecored As String
    Private _strCompact As String
    ''' <summary>
    ''' Unlike the nullable dates further down, this is a plain Date, so an unset value reads back
    ''' as Date.MinValue rather than Nothing. The same holds for _dtmLastUpdatedDate, so code
    ''' testing for a missing date must compare against Date.MinValue here.
    ''' </summary>
    Private _dtmDate As Date
    Private _strStatus As String
    Private _strOpr As String
    Private _strError As String
    Private _strLastUpdatedBy As String
    Private _dtmLastUpdatedDate As Date

    ''' <summary>
    ''' The fields from here down back the case and contract description properties and the unmarked
    ''' properties. Each is still a single independent value with no link to the fields above.
    ''' </summary>
    Private _intCaseID As Long?
    Private _strContractTypeName As String
    Private _strCaseName As String
    Private _strContractName As String
    Private _intContractType As Long?
    Private _intSearchType As Long?
    Private _dtmFromDate As Date?
    Private _dtmToDate As Date?
    Private _intTotlaRecoreds As Long?
    Private _intCourtType As Long?
    Private _intLocation As Long?
    Private _intYear As Long?
    Private _intSerial As Long?
    Private _strCustomCaseName As String

    ''' <summary>
    ''' Holds a property name as text rather than a reference, so the string must keep matching the
    ''' intPartyCode property exactly; rename both together.
    ''' </summary>
    Private _arrGetPK As String() = {"intPartyCode"}

#End Region

#Region " Properties "

    ''' <summary>
    ''' Returns the stored array itself, not a copy, so every caller receives the same instance.
    ''' </summary>
    Public Overrides ReadOnly Property arrGetPK() As String()
        Get
            Return _arrGetPK
        End Get
    End Property
    ''' <summary>
    ''' intLocation through intSearchType have no DBColumn attribute, unlike the properties from
    ''' intCaseID onward. Anything that picks out properties by that attribute therefore passes over
    ''' them.
    ''' </summary>
    Public Property intLocation() As Long?
        Get
            Return _intLocation
        End Get
        Set(ByVal Value As Long?)
            _intLocation = Value
        End Set
    End Property
    Public Property intCourtType() As Long?
        Get
            Return _intCourtType
        End Get
        Set(ByVal Value As Long?)
            _intCourtType = Value
        End Set
    End Property
    Public Property intSerial() As Long?
        Get
            Return _intSerial
        End Get
        Set(ByVal Value As Long?)
            _intSerial = Value
        End Set
    End Property
    Public Property intYear() As Long?
        Get
            Return _intYear
        End Get
        Set(ByVal Value As Long?)
            _intYear = Value
        End Set
    End Property
    Public Property intTotlaRecoreds() As Long?
        Get
            Return _intTotlaRecoreds
        End Get
        Set(ByVal Value As Long?)
            _intTotlaRecoreds = Value
        End Set
    End Property
    ''' <summary>
    ''' dtmToDate and dtmFromDate are independent nullable values. Either may be Nothing, and
    ''' nothing here keeps dtmFromDate at or before dtmToDate.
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
    Public Property strContractName() As String
        Get
            Return _strContractName
        End Get
        Set(ByVal Value As String)
            _strContractName = Value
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

    <DBColumn()>
    Public Property strPartyName() As String
        Get
            Return _strPartyName
        End Get
        Set(ByVal Value As String)
            _strPartyName = Value
        End Set
    End Property

    <DBColumn()>
    Public Property strStatus() As String
        Get
            Return _strStatus
        End Get
        Set(ByVal Value As String)
            _strStatus = Value
        End Set
    End Property
    <DBColumn()>
    Public Property strCompact() As String
        Get
            Return _strCompact
        End Get
        Set(ByVal Value As String)
            _strCompact = Value
        End Set
    End Property
    <DBColumn()>
    Public Property strCaseMoneyRecored() As String
        Get
            Return _strCaseMoneyRecored
        End Get
        Set(ByVal Value As String)
            _strCaseMoneyRecored = Value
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
    Public Property strError() As String
        Get
            Return _strError
        End Get
        Set(ByVal Value As String)
            _strError = Value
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
    ''' Non-nullable, so assigning Nothing from VB stores Date.MinValue rather than leaving the
    ''' value empty.
    ''' </summary>
    <DBColumn()>
    Public Property dtmLastUpdatedDate() As Date
        Get
            Return _dtmLastUpdatedDate
        End Get
        Set(ByVal Value As Date)
            _dtmLastUpdatedDate = Value
        End Set
    End Property
    <DBColumn()>
    Public Property dtmDate() As Date
        Get
            Return _dtmDate
        End Get
        Set(ByVal Value As Date)
            _dtmDate = Value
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
    ''' <summary>
    ''' The key property named in _arrGetPK. Its setter accepts Nothing, so an object can exist and
    ''' be passed around without a key value.
    ''' </summary>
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
    ''' Any Long value or Nothing is stored as given; no range of active values is enforced by this
    ''' class.
    ''' </summary>
    <DBColumn()>
    Public Property intActive() As Long?
        Get
            Return _intActive
        End Get
        Set(ByVal Value As Long?)
            _intActive = Value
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
