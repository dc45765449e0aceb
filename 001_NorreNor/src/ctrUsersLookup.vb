' A Windows Forms user control that keeps one chosen participant's details (names, national ID,
' contact data, address and codes) as plain properties and shows the full name in txtUserFullName.
' A participant is picked through the embedded CtrScreenOpener1. Clicking it clears the previous
' custom data, raises btnOpenPartyClick and then copies this control's context settings onto the
' opener. When the opener's dialog closes, the returned list and record are stored, some fields
' are copied into the text box and properties, and btnOpenPartyClosed is raised. Text changes in
' the name box, and calls to the two fill methods, all surface as MyTextbox_TextChanged.
Imports Common
Imports System.Windows.Forms.AutoCompleteSource
Imports System.Windows.Forms.AutoCompleteMode
Imports NorreNor.ctrScreenOpener

Public Class ctrUsersLookup
    Inherits UC_Base
    Dim _blnAddMode As Boolean = False

    Private _intLoginId As Integer
    Private _intReplaceNationCode As Long?

    Private _intDocumentTypeCode As Long?
    Private _intParticipantId As Long?
    Private _intParticipantType As Long?
    Private _strNationalID As String
    Private _strLoginName As String
    Private _strUserFirstName As String
    Private _strUserSecondName As String
    Private _strUserThirdName As String
    Private _strParticipantAddress As String
    Private _strMotherName As String
    Private _strUserFamilyName As String
    ''' <summary>
    ''' A plain Long rather than Long?, so an unset address code reads as 0, not Nothing; neither
    ''' ClearProperty nor ClearSelection resets it.
    ''' </summary>
    Private _intAddressCode As Long
    Private _strAddress As String
    Private _strPoBox As String
    Private _strParticipantMobile As String
    Private _strParticipantPhone As String
    Private _strParticipantEmail As String
    Private _strOccupation As String
    Private _strNationality As String
    Private _strCity As String


    ''' <summary>
    ''' Both dates are nullable, so Nothing stands for no date; neither clear method resets them.
    ''' </summary>
    Private _dtmBirthDate As Date?
    Private _dtmLastUpdateDate As Date?
    Private _Required As Boolean

    Private objParticipantData As ParticipantData
    ''' <summary>
    ''' Backs lstCustomPaticipantData; it starts as Nothing, is set back to Nothing on every opener
    ''' click and then holds whatever list the opener returns on close.
    ''' </summary>
    Private _lstCustomPaticipantData As SerializableList(Of ParticipantData)
    ''' <summary>
    ''' Holds the single record the opener returns; ShowDailogClosed copies the name, national ID,
    ''' code, address, mail, mobile and type from it.
    ''' </summary>
    Private _objCustomPaticipantData As ParticipantData

    Private blnIsSearch As Boolean = False

    Private _lstCustomParticipantData As New SerializableList(Of ParticipantData)
    Private _lstCustomPartyData As New SerializableList(Of PartyCaseData)

    Private _objSelectedCaseParty As New ParticipantData
    Private _blnOpenManageUsersFormAsAdmin As Boolean = False

    ''' <summary>
    ''' Starts True, while the admin flag above starts False.
    ''' </summary>
    Private _blnOpenManageUsersWithAddEdit As Boolean = True

    Private _intIsPerson As Long?

    Private _intNationCode As Long?
    Private _blnReplaceParticipantMode As Boolean = False
    Private _blnAddressRequired As Boolean = False
    Private _intJudgmentTypeAllowObjection As Long?
    Private _intPrimaryParticipantId As Long?
    Private _intIsPrimary As Long?
    Private _intCityCode As Long?
    Private _strPartyNationalNo As String
    Private _intCourtCodeForUserSearch As Long?
    Private _blnNationalNoRequired As Boolean = False

    Public Property strAddress() As String
        Get
            Return _strAddress
        End Get
        Set(ByVal value As String)
            _strAddress = value
        End Set
    End Property

    Public Property strPartyNationalNo() As String
        Get
            Return _strPartyNationalNo
        End Get
        Set(ByVal value As String)
            _strPartyNationalNo = value
        End Set
    End Property

    Public Property intPrimaryParticipantId() As Long?
        Get
            Return _intPrimaryParticipantId
        End Get
        Set(ByVal value As Long?)
            _intPrimaryParticipantId = value
        End Set
    End Property


    Public Property intIsPrimary() As Long?
        Get
            Return _intIsPrimary
        End Get
        Set(ByVal value As Long?)
            _intIsPrimary = value
        End Set
    End Property

    Public Property intCityCode() As Long?
        Get
            Return _intCityCode
        End Get
        Set(ByVal value As Long?)
            _intCityCode = value
        End Set
    End Property


    Public Property intNationCode() As Long?
        Get
            Return _intNationCode
        End Get
        Set(ByVal value As Long?)
            _intNationCode = value
        End Set
    End Property

    Public Property intJudgmentTypeAllowObjection() As Long?
        Get
            Return _intJudgmentTypeAllowObjection
        End Get
        Set(ByVal value As Long?)
            _intJudgmentTypeAllowObjection = value
        End Set
    End Property

    Public Property blnReplaceParticipantMode() As Boolean
        Get
            Return _blnReplaceParticipantMode
        End Get
        Set(ByVal value As Boolean)
            _blnReplaceParticipantMode = value
        End Set
    End Property

    Public Property blnAddressRequired() As Boolean
        Get
            Return _blnAddressRequired
        End Get
        Set(ByVal value As Boolean)
            _blnAddressRequired = value
        End Set
    End Property

    Public Property intIsPerson() As Long?
        Get
            Return _intIsPerson
        End Get
        Set(ByVal value As Long?)
            _intIsPerson = value
        End Set
    End Property

    Public Property blnAddMode() As Boolean
        Get
            Return _blnAddMode
        End Get
        Set(ByVal value As Boolean)
            _blnAddMode = value

        End Set
    End Property
    Public Property intReplaceNationCode() As Long?
        Get
            Return _intReplaceNationCode

        End Get
        Set(ByVal value As Long?)
            _intReplaceNationCode = value

        End Set
    End Property
    Public Property blnOpenManageUsersFormAsAdmin() As Boolean
        Get
            Return _blnOpenManageUsersFormAsAdmin

        End Get
        Set(ByVal value As Boolean)
            _blnOpenManageUsersFormAsAdmin = value

        End Set
    End Property
    Public Property blnOpenManageUsersWithAddEdit() As Boolean
        Get
            Return _blnOpenManageUsersWithAddEdit

        End Get
        Set(ByVal value As Boolean)
            _blnOpenManageUsersWithAddEdit = value

        End Set
    End Property
    Public Property lstCustomPartyData() As SerializableList(Of PartyCaseData)
        Get
            Return _lstCustomPartyData
        End Get
        Set(ByVal value As SerializableList(Of PartyCaseData))
            _lstCustomPartyData = value
        End Set
    End Property

    Public Property lstCustomPaticipantData() As SerializableList(Of ParticipantData)
        Get
            Return _lstCustomPaticipantData
        End Get
        Set(ByVal value As SerializableList(Of ParticipantData))
            _lstCustomPaticipantData = value
        End Set
    End Property

    Public Property objCustomPaticipantData() As ParticipantData
        Get
            Return _objCustomPaticipantData
        End Get
        Set(ByVal value As ParticipantData)
            _objCustomPaticipantData = value
        End Set
    End Property


    ''' <summary>
    ''' The setter stores the flag and then passes it to AdjustControls, so every assignment goes
    ''' through that call, even when the value does not change.
    ''' </summary>
    Public Property AllowSearch() As Boolean
        Get
            Return blnIsSearch
        End Get
        Set(ByVal value As Boolean)
            blnIsSearch = value
            AdjustControls(value)
        End Set
    End Property
    Public ReadOnly Property objSelectedObject() As ParticipantData
        Get
            objSelectedObject = objParticipantData
        End Get

    End Property
    ''' <summary>
    ''' Has no backing field of its own: reading and writing go straight to the Required setting of
    ''' txtUserFullName, so it always matches the text box.
    ''' </summary>
    Public Property FullNameFieldIsRequired() As Boolean
        Get
            Return txtUserFullName.Required

        End Get
        Set(ByVal value As Boolean)
            txtUserFullName.Required = value
        End Set
    End Property

    Public Property intLoginId() As Integer
        Get
            Return _intLoginId
        End Get
        Set(ByVal value As Integer)
            _intLoginId = value
        End Set
    End Property

    Public Property intCourtCodeForUserSearch() As Long?
        Get
            Return _intCourtCodeForUserSearch
        End Get
        Set(ByVal value As Long?)
            _intCourtCodeForUserSearch = value
        End Set
    End Property

    Public Property intParticipantId() As Long?
        Get
            Return _intParticipantId
        End Get
        Set(ByVal value As Long?)
            _intParticipantId = value
        End Set
    End Property
    Public Property intParticipantType() As Long?
        Get
            Return _intParticipantType

        End Get
        Set(ByVal value As Long?)
            _intParticipantType = value

        End Set
    End Property
    Public Property intDocumentTypeCode() As Long?
        Get
            Return _intDocumentTypeCode
        End Get
        Set(ByVal value As Long?)
            _intDocumentTypeCode = value
        End Set
    End Property

    Public Property strNationalID() As String
        Get
            Return _strNationalID
        End Get
        Set(ByVal value As String)
            _strNationalID = value
        End Set
    End Property
    Public Property strMotherName() As String
        Get
            Return _strMotherName
        End Get
        Set(ByVal value As String)
            _strMotherName = value
        End Set
    End Property

    Public Property strLoginName() As String
        Get
            Return _strLoginName
        End Get
        Set(ByVal value As String)
            _strLoginName = value
        End Set
    End Property

    Public Property strUserFirstName() As String
        Get
            Return _strUserFirstName
        End Get
        Set(ByVal value As String)
            _strUserFirstName = value
        End Set
    End Property
    Public Property strUserSecondName() As String
        Get
            Return _strUserSecondName
        End Get
        Set(ByVal value As String)
            _strUserSecondName = value
        End Set
    End Property

    Public Property strUserThirdName() As String
        Get
            Return _strUserThirdName
        End Get
        Set(ByVal value As String)
            _strUserThirdName = value
        End Set
    End Property

    Public Property strUserFamilyName() As String
        Get
            Return _strUserFamilyName
        End Get
        Set(ByVal value As String)
            _strUserFamilyName = value
        End Set
    End Property
    Public Property strParticipantAddress() As String
        Get
            Return _strParticipantAddress
        End Get
        Set(ByVal value As String)
            _strParticipantAddress = value
        End Set
    End Property

    Public Property intAddressCode() As Long
        Get
            Return _intAddressCode
        End Get
        Set(ByVal value As Long)
            _intAddressCode = value
        End Set
    End Property
    Public Property strParticipantMobile() As String
        Get
            Return _strParticipantMobile
        End Get
        Set(ByVal value As String)
            _strParticipantMobile = value
        End Set
    End Property

    Public Property strParticipantPhone() As String
        Get
            Return _strParticipantPhone
        End Get
        Set(ByVal value As String)
            _strParticipantPhone = value
        End Set
    End Property
    Public Property strParticipantEmail() As String
        Get
            Return _strParticipantEmail
        End Get
        Set(ByVal value As String)
            _strParticipantEmail = value
        End Set
    End Property
    Public Property strPoBox() As String
        Get
            Return _strPoBox
        End Get
        Set(ByVal value As String)
            _strPoBox = value
        End Set
    End Property

    Public Property strOccupation() As String
        Get
            Return _strOccupation
        End Get
        Set(ByVal value As String)
            _strOccupation = value
        End Set
    End Property
    Public Property strNationality() As String
        Get
            Return _strNationality
        End Get
        Set(ByVal value As String)
            _strNationality = value
        End Set
    End Property

    Public Property strCity() As String
        Get
            Return _strCity
        End Get
        Set(ByVal value As String)
            _strCity = value
        End Set
    End Property

    Public Property dtmBirthDate() As Date?
        Get
            Return _dtmBirthDate
        End Get
        Set(ByVal value As Date?)
            _dtmBirthDate = value
        End Set
    End Property

    Public Property dtmLastUpdateDate() As Date?
        Get
            Return _dtmLastUpdateDate
        End Get
        Set(ByVal value As Date?)
            _dtmLastUpdateDate = value
        End Set
    End Property

    ''' <summary>
    ''' Keeps a separate flag and does not touch txtUserFullName; use FullNameFieldIsRequired to
    ''' change the text box itself.
    ''' </summary>
    Public Property Required As Boolean
        Get
            Required = _Required
        End Get
        Set(value As Boolean)
            _Required = value
        End Set
    End Property

    ''' <summary>
    ''' The setter discards the incoming color and always assigns SystemColors.Control, so designer
    ''' or code assignments cannot change the background; the getter just reads the base value.
    ''' </summary>
    Public Overrides Property BackColor As System.Drawing.Color
        Get
            Return MyBase.BackColor
        End Get
        Set(ByVal value As System.Drawing.Color)
            MyBase.BackColor = SystemColors.Control
        End Set
    End Property
    ''' <summary>
    ''' Joins the four stored name parts with single spaces and does no trimming, so empty parts
    ''' leave extra spaces: first "Ali", second "", third "" and family "Omar" give "Ali   Omar"
    ''' with three spaces. It is built from the properties, not from txtUserFullName, so it can
    ''' differ from the text shown after a dialog selection.
    ''' </summary>
    Public ReadOnly Property strFullName() As String
        Get
            Return strUserFirstName & " " & strUserSecondName & " " & strUserThirdName & " " & strUserFamilyName
        End Get
    End Property

    ''' <summary>
    ''' Resets the name, contact, address and descriptive strings to "" rather than Nothing. It
    ''' leaves the IDs, codes, dates, login ID and strAddress untouched, so callers that need a full
    ''' reset must clear those too.
    ''' </summary>
    Public Sub ClearProperty()

        Me.strUserFirstName = ""
        Me.strUserSecondName = ""
        Me.strUserFamilyName = ""
        Me.strUserThirdName = ""
        Me.strPoBox = ""
        Me.strParticipantAddress = ""
        Me.strParticipantEmail = ""
        Me.strParticipantPhone = ""
        Me.strParticipantMobile = ""
        Me.strMotherName = ""
        Me.strNationalID = ""
        Me.strCity = ""
        Me.strOccupation = ""
        Me.strNationality = ""

        ' Clearing the text box fires its TextChanged, which is relayed as MyTextbox_TextChanged,
        ' but only if the text was not already empty.
        Me.txtUserFullName.Text = ""
        ' Set to Nothing, unlike the strings above, which get "".
        Me.intJudgmentTypeAllowObjection = Nothing

    End Sub

    ''' <summary>
    ''' The flag is not read; the method only raises MyTextbox_TextChanged with Nothing as sender
    ''' and arguments, so subscribers must accept Nothing for both. Handlers run inside the Try, so
    ''' any exception they throw is caught and discarded here.
    ''' </summary>
    Public Sub fillParticipantAddress(Optional ByVal iblnFromOutSideFlag As Boolean = False)
        Try
            RaiseEvent MyTextbox_TextChanged(Nothing, Nothing)

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Behaves exactly like fillParticipantAddress: the flag is ignored, the event is raised with
    ''' Nothing arguments and handler exceptions are swallowed.
    ''' </summary>
    Public Sub fillNPParticipantAddress(Optional ByVal iblnFromOutSideFlag As Boolean = False)
        Try
            RaiseEvent MyTextbox_TextChanged(Nothing, Nothing)

        Catch ex As Exception
        End Try
    End Sub

    Public Overloads Function Focus() As Boolean

    End Function

    ''' <summary>
    ''' Resets only the login ID (to 0) and the displayed name; participant ID, national ID and the
    ''' other properties keep their values.
    ''' </summary>
    Public Sub ClearSelection()
        _intLoginId = 0
        txtUserFullName.Text = ""
    End Sub

    ''' <summary>
    ''' For every mode it returns Nothing; only an exception inside the Try would make it return
    ''' that exception's message instead.
    ''' </summary>
    Public Function strValid(ByVal ienmMode As Common.Globals.LookUpOperationEnm) As String
        Try
            strValid = Nothing

        Catch ex As Exception
            strValid = ex.Message
        End Try
    End Function
    ''' <summary>
    ''' Looks only at the displayed text, not at the stored properties, and trims it first, so a box
    ''' holding "   " counts as empty.
    ''' </summary>
    Public Function blnIsEmpty() As Boolean
        blnIsEmpty = (txtUserFullName.Text.Trim = "")
    End Function

    Private Sub AdjustControls(ByVal iblnFlag As Boolean)

    End Sub
    ''' <summary>
    ''' Re-raises the text box's own sender and arguments, so subscribers receive the text box as
    ''' sender, whereas the fill methods pass Nothing.
    ''' </summary>
    Private Sub txtUserFullName_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtUserFullName.TextChanged
        RaiseEvent MyTextbox_TextChanged(sender, e)
    End Sub

    Private Sub ctrUsersLookup_GotFocus(sender As Object, e As EventArgs) Handles MyBase.GotFocus
        Me.Focus()
    End Sub

    ''' <summary>
    ''' Returns at once in the designer so that no runtime work happens there; at run time nothing
    ''' further is done on load.
    ''' </summary>
    Private Sub ctrUsersLookup_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If DesignMode Then Exit Sub
    End Sub

    Public Event evBtnGeteUserIsBeingValidated()
    Public Event UserSelected(ByVal intLoginId As Integer)
    Public Event MyTextbox_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)

    ''' <summary>
    ''' Reading always gives False and assignments are discarded, so setting this property has no
    ''' effect.
    ''' </summary>
    Public Property KeepYellowIfReadOnly() As Boolean
        Get
            Return False
        End Get
        Set(ByVal value As Boolean)

        End Set
    End Property

    ''' <summary>
    ''' Starts at ParticipantType.None; each opener click copies the current value onto
    ''' CtrScreenOpener1.
    ''' </summary>
    Private _ScreenUserType As Common.Globals.ParticipantType = Globals.ParticipantType.None
    ''' <summary>
    ''' Not initialised, so it holds the enum's default of 0, which is
    ''' FTDepartmentNameByFTCourtCode, not NONE (-1).
    ''' </summary>
    Private _LookupType As ctrUsersLookup.LookupEnum

    Private _blnBtnGetUserVisible As Boolean

    Private _blnRemoveOrganizationTabFromfrmParticipant As Boolean = False
    Private _blnClickSearchInParticipantForm As Boolean = False

    Public Property Lookup() As ctrUsersLookup.LookupEnum
        Get
            Return _LookupType
        End Get
        Set(ByVal value As ctrUsersLookup.LookupEnum)
            _LookupType = value
        End Set
    End Property

    Public Property ScreenParticipantType() As Common.Globals.ParticipantType
        Get
            Return _ScreenUserType
        End Get
        Set(ByVal value As Common.Globals.ParticipantType)
            _ScreenUserType = value
        End Set
    End Property

    Public Property blnRemoveOrganizationTabFromfrmParticipant() As Boolean
        Get
            Return _blnRemoveOrganizationTabFromfrmParticipant
        End Get
        Set(ByVal value As Boolean)
            _blnRemoveOrganizationTabFromfrmParticipant = value
        End Set
    End Property

    Public Property blnClickSearchInParticipantForm() As Boolean
        Get
            Return _blnClickSearchInParticipantForm
        End Get
        Set(ByVal value As Boolean)
            _blnClickSearchInParticipantForm = value
        End Set
    End Property

    Public Event btnScreenOpenClick(ByVal objdata As BaseData)
    Public Event btnOpenPartyClick()
    Public Event btnOpenPartyClosed()
#Region "Methods"
    ''' <summary>
    ''' Explicit values run from -1 (NONE) to 43 with no gaps. This enum only feeds the Lookup
    ''' property; the opener is driven by its own ctrScreenOpener.LookupEnum type.
    ''' </summary>
    Public Enum LookupEnum
        NONE = -1
        FTDepartmentNameByFTCourtCode = 0
        FTDepartmentWithTypeByFtCourtCode = 1
        Nationalities = 2
        FTLocations = 3
        CJudges = 4
        CourtsType = 5
        courtTypeALLData = 6
        RegistryBook = 7
        CaseStatus = 8
        PartyType = 9
        Participant = 10
        CaseClass = 11
        Appearance = 12
        Judges = 13
        Users = 14
        UsersRoles = 15
        CaseType = 16
        Alerts = 17
        Cases = 18
        Hearing = 19
        CaseDetail = 20
        HearingSearch = 21
        ClientInfo = 22
        ClientCustomHearing = 23
        CaseBasicAndExpenss = 24
        CustomBasicAndExpenss = 25
        ParticipantType = 26
        UsersAll = 27
        OfficeExpenss = 28
        Departments = 29
        CaseProcedure = 30
        GovProc = 31
        CaseMoneyByParty = 32
        Rates = 33
        CompanyType = 34
        CompanyType2 = 35
        CompanyEstablish = 36
        CompanyStatus = 37
        CompanyComm = 38
        CompanyMGT = 39
        NoneCaseProc = 40
        NoneCaseProcSearch = 41
        xCompany = 42
        CompanyManagerTitle = 43
    End Enum
#End Region
    ''' <summary>
    ''' Clears the stored list and record first, so a later close without a selection does not leave
    ''' the previous pick in those two properties.
    ''' </summary>
    Private Sub CtrScreenOpener1_btnOpenFrom(sender As Object, e As EventArgs) Handles CtrScreenOpener1.btnOpenFrom
        lstCustomPaticipantData = Nothing
        objCustomPaticipantData = Nothing
        ' Raised before the settings are copied below, so handlers can still change the related
        ' category, related code, related-party flag or participant type on this control and have
        ' the new values passed to the opener.
        RaiseEvent btnOpenPartyClick()
        CtrScreenOpener1.intRelatedCategory = Me.intRelatedCategory
        CtrScreenOpener1.intRelatedCode = Me.intRelatedCode
        CtrScreenOpener1.ShowRelatedParty = Me.ShowRelatedParty
        CtrScreenOpener1.ScreenParticipantType = Me.ScreenParticipantType
        ' Always asks for the opener's Participant lookup, whatever this control's own Lookup
        ' property holds.
        CtrScreenOpener1.ScreenLookupType = ctrScreenOpener.LookupEnum.Participant
    End Sub
    Private Sub CtrScreenOpener1_Scroll(sender As Object, e As ScrollEventArgs) Handles CtrScreenOpener1.Scroll

    End Sub

    ''' <summary>
    ''' Stores whatever the dialog hands back. The list arrives as Object and the record as
    ''' BaseData, and both are converted on assignment to the SerializableList and ParticipantData
    ''' types of the properties.
    ''' </summary>
    Private Sub CtrScreenOpener1_ShowDailogClosed(iLookupEnum As ctrScreenOpener.LookupEnum, ObjSendBaseData As BaseData, objlstData As Object) Handles CtrScreenOpener1.ShowDailogClosed
        lstCustomPaticipantData = objlstData

        objCustomPaticipantData = ObjSendBaseData
        ' Copying depends only on the list holding at least one item. If it is Nothing or empty,
        ' the text box and properties keep their earlier values, while the stored list and record
        ' have still been replaced.
        If lstCustomPaticipantData IsNot Nothing AndAlso lstCustomPaticipantData.Count > 0 Then

            ' Only these seven values are taken over. Name parts, phone, PO box, city and the
            ' other properties stay as they were, so strFullName may not match the text shown
            ' here.
            txtUserFullName.Text = objCustomPaticipantData.strFullName
            strNationalID = objCustomPaticipantData.strSocial_NO
            intParticipantId = objCustomPaticipantData.intParticipantCode
            strParticipantAddress = objCustomPaticipantData.strAddress
            strParticipantEmail = objCustomPaticipantData.strMail
            strParticipantMobile = objCustomPaticipantData.strMobOne
            intParticipantType = objCustomPaticipantData.intParticipantType
        End If

        ' Raised on both paths, whether or not anything was copied, so listeners should check
        ' lstCustomPaticipantData or the text to see whether a participant was chosen.
        RaiseEvent btnOpenPartyClosed()
    End Sub

    ''' <summary>
    ''' Both start as Nothing and are set only through their public properties.
    ''' </summary>
    Private _intParticipantIdForParticipantForm As Long? = Nothing

    Private _intParticipantIsPerson As Long? = Nothing


    Public Property intParticipantIdForParticipantForm() As Long?
        Get
            Return _intParticipantIdForParticipantForm
        End Get
        Set(ByVal value As Long?)
            _intParticipantIdForParticipantForm = value
        End Set
    End Property

    Public Property intParticipantIsPerson() As Long?
        Get
            Return _intParticipantIsPerson
        End Get
        Set(ByVal value As Long?)
            _intParticipantIsPerson = value
        End Set
    End Property

    ''' <summary>
    ''' Only stored and returned here; the flag is not applied to any child control or check in this
    ''' class.
    ''' </summary>
    Public Property blnNationalNoRequired() As Boolean
        Get
            Return _blnNationalNoRequired
        End Get
        Set(ByVal value As Boolean)
            _blnNationalNoRequired = value
        End Set
    End Property
End Class
