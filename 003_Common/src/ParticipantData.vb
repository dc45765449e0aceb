Option Strict Off
Option Explicit On
Imports System
''' <summary>
''' Record for a party or lawyer. It holds name parts, three mobile, three office and three home
''' numbers, and mail, web, address and box details.
''' </summary>
Public Class ParticipantData
    Inherits BaseData

    ''' <summary>
    ''' Holds one participant as plain properties: four name parts plus a separately stored full
    ''' name, nine phone slots with fax, mail, web, address and box fields, lawyer and active flags,
    ''' participant type values, and a few properties without DBColumn such as balance, account and
    ''' year. Every property just reads or writes its own private field without checks. arrGetPK
    ''' names intParticipantCode as the key, while the two comparison overrides accept only a
    ''' CLocationData and match its strCLocationName against this record's strAddress;
    ''' blnCompareTwoObjects also compares intActive.
    ''' </summary>
    Private _intParticipantCode As Nullable(Of Long)
    Private _intUserCode As Nullable(Of Long)

    Private _strFirstName As String
    ''' <summary>
    ''' Backs strSecondName. The field and property are spelled differently, so search for both when
    ''' renaming.
    ''' </summary>
    Private _strSeconedName As String
    Private _strThirdName As String
    Private _strFamilyName As String
    ''' <summary>
    ''' Held as its own value. Nothing in this class builds it from the four name parts, so it must
    ''' be set separately.
    ''' </summary>
    Private _strFullName As String
    ''' <summary>
    ''' Phones are kept as text in three numbered slots per kind, so leading zeros, spaces and signs
    ''' such as + are stored as typed. No slot is filled from another.
    ''' </summary>
    Private _strMobOne As String
    Private _strMobTwo As String
    ''' <summary>
    ''' Backs strMobThird. Likewise _strOfcThree backs strOfcThird and _strHomeThree backs
    ''' strHomeThird, so the field and property names differ in all three groups.
    ''' </summary>
    Private _strMobThree As String
    Private _strOfcOne As String
    Private _strOfcTwo As String
    Private _strOfcThree As String
    Private _strHomeOne As String
    Private _strHomeTwo As String
    Private _strHomeThree As String
    Private _intActive As Nullable(Of Long)

    Private _intIsLawyer As Nullable(Of Long)
    Private _intIsOfficeLawyer As Nullable(Of Long)
    ''' <summary>
    ''' Mail, web site, address and box details are free text, and no format is checked.
    ''' </summary>
    Private _strMail As String
    Private _strWebSite As String
    Private _strPBox As String
    Private _strAddress As String
    Private _strNote As String
    Private _strFax As String
    Private _strPBoxCode As String
    Private _strOpr As String
    Private _strError As String
    Private _strLawyerName As String
    Private _intLawyerCode As Nullable(Of Long)
    Private _intPartyTypeCode As Nullable(Of Long)
    'Name of party
    Private _intPartyTypeName As String
    ''' <summary>
    ''' _IsExists lacks the int prefix used by the other numeric fields, and its property IsExists
    ''' keeps the same name.
    ''' </summary>
    Private _IsExists As Nullable(Of Long)
    Private _strSrhTel As String
    Private _intSrhPartytype As Nullable(Of Long)
    Private _intParticipantType As Nullable(Of Long)
    Private _strParticipantType As String
    ''' <summary>
    ''' _strMoneyRecord and _strSocial_NO are text, so any characters are kept and no numeric check
    ''' applies.
    ''' </summary>
    Private _strMoneyRecord As String
    Private _strSocial_NO As String
    <DBColumn()> Public Property strFullName() As String
        Get
            Return Me._strFullName
        End Get

        Set(ByVal value As String)
            Me._strFullName = value
        End Set
    End Property
    ''' <summary>
    ''' Text form of the participant type. intParticipantType holds a number separately, and neither
    ''' setter updates the other.
    ''' </summary>
    <DBColumn()> Public Property strParticipantType() As String
        Get
            Return Me._strParticipantType
        End Get

        Set(ByVal value As String)
            Me._strParticipantType = value
        End Set
    End Property

    ''' <summary>
    ''' Backed by _strAssociativeNo, declared further down with the other late backing fields.
    ''' </summary>
    <DBColumn()> Public Property strAssociativeNo() As String
        Get
            Return Me._strAssociativeNo
        End Get

        Set(ByVal value As String)
            Me._strAssociativeNo = value
        End Set
    End Property
    ''' <summary>
    ''' This property and the three after it carry no DBColumn attribute, unlike the other
    ''' properties of this class.
    ''' </summary>
    Public Property intRelatedCode() As Nullable(Of Long)
        Get
            Return Me._intRelatedCode
        End Get

        Set(ByVal value As Nullable(Of Long))
            Me._intRelatedCode = value
        End Set
    End Property

    ''' <summary>
    ''' Nullable(Of Double), so an absent balance is distinct from a balance of zero.
    ''' </summary>
    Public Property dblPartyBalance() As Nullable(Of Double)
        Get
            Return Me._dblPartyBalance
        End Get

        Set(ByVal value As Nullable(Of Double))
            Me._dblPartyBalance = value
        End Set
    End Property
    ''' <summary>
    ''' intPartyAccount and intYear, like intRelatedCode, accept any Long or no value with no range
    ''' check.
    ''' </summary>
    Public Property intPartyAccount() As Nullable(Of Long)
        Get
            Return Me._intPartyAccount
        End Get

        Set(ByVal value As Nullable(Of Long))
            Me._intPartyAccount = value
        End Set
    End Property
    Public Property intYear() As Nullable(Of Long)
        Get
            Return Me._intYear
        End Get

        Set(ByVal value As Nullable(Of Long))
            Me._intYear = value
        End Set
    End Property


    ''' <summary>
    ''' The key is given as a property name in text, so renaming intParticipantCode leaves this
    ''' entry unchanged. The initializer runs per instance, so each record owns its own array.
    ''' </summary>
    Private _arrGetPK() As String = {"intParticipantCode"}
    ''' <summary>
    ''' Backing fields for properties declared above. Member order inside a Visual Basic class has
    ''' no effect, so they may stay here.
    ''' </summary>
    Private _intYear As Nullable(Of Long)
    Private _intPartyAccount As Nullable(Of Long)
    Private _dblPartyBalance As Nullable(Of Double)
    Private _intRelatedCode As Nullable(Of Long)
    Private _strAssociativeNo As String

    ''' <summary>
    ''' Returns the same array on every call, so a write into it changes this record's key list for
    ''' later callers.
    ''' </summary>
    Overrides ReadOnly Property arrGetPK() As String()
        Get
            Return Me._arrGetPK
        End Get
    End Property
    <DBColumn()> Public Property strSocial_NO() As String
        Get
            Return _strSocial_NO
        End Get
        Set(ByVal Value As String)
            _strSocial_NO = Value
        End Set
    End Property

    ''' <summary>
    ''' intSrhPartytype and intParticipantType are two independent nullable values, and setting one
    ''' does not set the other.
    ''' </summary>
    <DBColumn()> Public Property intSrhPartytype() As Nullable(Of Long)
        Get
            Return _intSrhPartytype
        End Get
        Set(ByVal Value As Nullable(Of Long))
            _intSrhPartytype = Value
        End Set
    End Property


    <DBColumn()> Public Property intParticipantType() As Nullable(Of Long)
        Get
            Return _intParticipantType
        End Get
        Set(ByVal Value As Nullable(Of Long))
            _intParticipantType = Value
        End Set
    End Property

    <DBColumn()> Public Property strMoneyRecord() As String
        Get
            Return _strMoneyRecord
        End Get
        Set(ByVal Value As String)
            _strMoneyRecord = Value
        End Set
    End Property

    <DBColumn()> Public Property strFirstName() As String
        Get
            Return _strFirstName
        End Get
        Set(ByVal Value As String)
            _strFirstName = Value
        End Set
    End Property
    <DBColumn()> Public Property strSecondName() As String
        Get
            Return _strSeconedName
        End Get
        Set(ByVal Value As String)
            _strSeconedName = Value
        End Set
    End Property
    <DBColumn()> Public Property strThirdName() As String
        Get
            Return _strThirdName
        End Get
        Set(ByVal Value As String)
            _strThirdName = Value
        End Set
    End Property
    <DBColumn()> Public Property strFamilyName() As String
        Get
            Return _strFamilyName
        End Get
        Set(ByVal Value As String)
            _strFamilyName = Value
        End Set
    End Property


    <DBColumn()> Public Property strMail() As String
        Get
            Return _strMail
        End Get
        Set(ByVal Value As String)
            _strMail = Value
        End Set
    End Property


    <DBColumn()> Public Property strWebSite() As String
        Get
            Return _strWebSite
        End Get
        Set(ByVal Value As String)
            _strWebSite = Value
        End Set
    End Property

    ''' <summary>
    ''' Held apart from the nine phone properties and strFax. Nothing here fills it from them.
    ''' </summary>
    <DBColumn()> Public Property strSrhTel() As String
        Get
            Return _strSrhTel
        End Get
        Set(ByVal Value As String)
            _strSrhTel = Value
        End Set
    End Property
    ''' <summary>
    ''' strPBox and strPBoxCode, further down, are two independent strings.
    ''' </summary>
    <DBColumn()> Public Property strPBox() As String
        Get
            Return _strPBox
        End Get
        Set(ByVal Value As String)
            _strPBox = Value
        End Set
    End Property


    ''' <summary>
    ''' strAddress is the value both comparison overrides read from this record, so editing it
    ''' changes whether a CLocationData matches.
    ''' </summary>
    <DBColumn()> Public Property strAddress() As String
        Get
            Return _strAddress
        End Get
        Set(ByVal Value As String)
            _strAddress = Value
        End Set
    End Property

    ''' <summary>
    ''' Also read by blnCompareTwoObjects, so changing its type or text form changes how records
    ''' compare there.
    ''' </summary>
    <DBColumn()> Public Property intActive() As Nullable(Of Long)
        Get
            Return Me._intActive
        End Get

        Set(ByVal value As Nullable(Of Long))
            Me._intActive = value
        End Set
    End Property

    ''' <summary>
    ''' These flags are Nullable(Of Long), not Boolean, so each has three states: no value, zero and
    ''' any other number. Code reading them must handle the empty case.
    ''' </summary>
    <DBColumn()> Public Property intIsLawyer() As Nullable(Of Long)
        Get
            Return Me._intIsLawyer
        End Get

        Set(ByVal value As Nullable(Of Long))
            Me._intIsLawyer = value
        End Set
    End Property

    <DBColumn()> Public Property intIsOfficeLawyer() As Nullable(Of Long)
        Get
            Return Me._intIsOfficeLawyer
        End Get

        Set(ByVal value As Nullable(Of Long))
            Me._intIsOfficeLawyer = value
        End Set
    End Property

    ''' <summary>
    ''' Same three-state Nullable(Of Long) form as the lawyer flags.
    ''' </summary>
    <DBColumn()> Public Property IsExists() As Nullable(Of Long)
        Get
            Return Me._IsExists
        End Get

        Set(ByVal value As Nullable(Of Long))
            Me._IsExists = value
        End Set
    End Property

    ''' <summary>
    ''' Numeric user code, stored independently of intParticipantCode. Nothing here links the two.
    ''' </summary>
    <DBColumn()> Public Property intUserCode() As Nullable(Of Long)
        Get
            Return Me._intUserCode
        End Get

        Set(ByVal value As Nullable(Of Long))
            Me._intUserCode = value
        End Set
    End Property
    <DBColumn()> Public Property strMobOne() As String
        Get
            Return Me._strMobOne
        End Get
        Set(ByVal value As String)
            Me._strMobOne = value
        End Set
    End Property

    ''' <summary>
    ''' UserData exposes a property with the same name, intParticipantCode.
    ''' </summary>
    <DBColumn()> Public Property intParticipantCode() As Nullable(Of Long)
        Get
            ' The key named by arrGetPK. Neither comparison override below reads it, so two
            ' records with equal codes can still compare unequal there.
            Return Me._intParticipantCode
        End Get

        Set(ByVal value As Nullable(Of Long))
            Me._intParticipantCode = value
        End Set
    End Property

    <DBColumn()> Public Property strNote() As String
        Get
            Return Me._strNote
        End Get
        Set(ByVal value As String)
            Me._strNote = value
        End Set
    End Property
    <DBColumn()> Public Property strFax() As String
        Get
            Return Me._strFax
        End Get
        Set(ByVal value As String)
            Me._strFax = value
        End Set
    End Property
    <DBColumn()> Public Property strPBoxCode() As String
        Get
            Return Me._strPBoxCode
        End Get
        Set(ByVal value As String)
            Me._strPBoxCode = value
        End Set
    End Property

    <DBColumn()> Public Property strOpr() As String
        Get
            Return Me._strOpr
        End Get

        Set(ByVal value As String)
            Me._strOpr = value
        End Set
    End Property

    ''' <summary>
    ''' Exposed with DBColumn like the other properties. The class never writes it itself.
    ''' </summary>
    <DBColumn()> Public Property strError() As String
        Get
            Return Me._strError
        End Get

        Set(ByVal value As String)
            Me._strError = value
        End Set
    End Property

    <DBColumn()> Public Property strMobTwo() As String
        Get
            Return Me._strMobTwo
        End Get
        Set(ByVal value As String)
            Me._strMobTwo = value
        End Set
    End Property
    <DBColumn()> Public Property strMobThird() As String
        Get
            Return Me._strMobThree
        End Get
        Set(ByVal value As String)
            Me._strMobThree = value
        End Set
    End Property

    <DBColumn()> Public Property strOfcOne() As String
        Get
            Return Me._strOfcOne
        End Get
        Set(ByVal value As String)
            Me._strOfcOne = value
        End Set
    End Property
    <DBColumn()> Public Property strOfcTwo() As String
        Get
            Return Me._strOfcTwo
        End Get
        Set(ByVal value As String)
            Me._strOfcTwo = value
        End Set
    End Property
    <DBColumn()> Public Property strOfcThird() As String
        Get
            Return Me._strOfcThree
        End Get
        Set(ByVal value As String)
            Me._strOfcThree = value
        End Set
    End Property
    <DBColumn()> Public Property strHomeThird() As String
        Get
            Return Me._strHomeThree
        End Get
        Set(ByVal value As String)
            Me._strHomeThree = value
        End Set
    End Property

    <DBColumn()> Public Property strHomeTwo() As String
        Get
            Return Me._strHomeTwo
        End Get
        Set(ByVal value As String)
            Me._strHomeTwo = value
        End Set
    End Property

    <DBColumn()> Public Property strHomeOne() As String
        Get
            Return Me._strHomeOne
        End Get
        Set(ByVal value As String)
            Me._strHomeOne = value
        End Set
    End Property

    ''' <summary>
    ''' Returns True only for a CLocationData whose location name matches this record's strAddress
    ''' and whose intActive matches this intActive, both after strCheckNothing and compared as text.
    ''' Any other argument type, including another ParticipantData, gives False.
    ''' </summary>
    Overrides Function blnCompareTwoObjects(ByVal other As Common.BaseData) As Boolean
        ' TypeOf ... Is also accepts classes derived from CLocationData and rejects Nothing, so a
        ' Nothing argument returns False.
        If TypeOf (other) Is CLocationData Then
            ' Assigning the BaseData parameter to a CLocationData variable is an implicit
            ' narrowing conversion that compiles only under Option Strict Off. The TypeOf test
            ' above ensures it cannot fail at run time.
            Dim objOther As CLocationData = other
            ' The name check comes first, and a mismatch returns False before intActive is read.
            ' Trim is applied to the other record's text only, not to this record's.
            If strCheckNothing(objOther.strCLocationName.ToString()).Trim() <> strCheckNothing(Me.strAddress.ToString()) Then
                Return False
            End If
            ' Both values are compared as the text that Nullable.ToString gives. For example, 1
            ' and 1 both become "1" before strCheckNothing and Trim are applied.
            If strCheckNothing(objOther.intActive.ToString()).Trim() <> strCheckNothing(Me.intActive.ToString()) Then
                Return False
            End If
            Return True
        Else
            Return False
        End If
    End Function
    ''' <summary>
    ''' Treats a CLocationData as the same entity when its trimmed strCLocationName equals this
    ''' record's trimmed strAddress. Unlike blnCompareTwoObjects, intActive is not consulted, so two
    ''' records differing only there are equal here but not there.
    ''' </summary>
    Overrides Function blnEqualsBPK(ByVal iobjOther As Common.BaseData) As Boolean
        If TypeOf (iobjOther) Is CLocationData Then
            ' DirectCast cannot fail after the TypeOf test. Here strCLocationName goes to
            ' strCheckNothing directly, while the other method calls ToString on it first, and
            ' both sides are trimmed.
            If strCheckNothing(DirectCast(iobjOther, CLocationData).strCLocationName).Trim() <> strCheckNothing(Me.strAddress.ToString()).Trim() Then
                Return False
            End If
            Return True
        Else
            Return False
        End If

    End Function
End Class
