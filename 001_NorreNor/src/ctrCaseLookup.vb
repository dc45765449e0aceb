' A Windows Forms user control that shows one chosen participant's full name in a text box and
' lets the host open a participant picker through the embedded CtrScreenOpener1. Clicking the
' opener clears any earlier picker result, raises btnOpenPartyClick, then sets the opener to a
' participant lookup of type ScreenUserLawerType. When the dialog closes, its list and single
' object are stored, the object's name is shown when the list is non-empty, and btnOpenPartyClosed
' is raised. Every text box change, including those from clearing methods, is relayed to the host
' through MyTextbox_TextChanged. Many public properties only hold participant details for the
' host, and ClearProperty resets the text ones.
Imports Common
Imports DAL
Imports Common.Globals
Public Class CtrCaseLookup
    ''' <summary>
    ''' NONE is -1 and each later member takes the previous value plus one, so
    ''' FTDepartmentNameByFTCourtCode is 0 and FTDepartmentWithTypeByFtCourtCode is 1. This enum is
    ''' separate from ctrScreenOpener.LookupEnum, which the opener is actually given.
    ''' </summary>
    Enum LookupEnum
        NONE = -1
        FTDepartmentNameByFTCourtCode
        FTDepartmentWithTypeByFtCourtCode
        Nationalities
        FTLocations
        CJudges
        CourtsType
        courtTypeALLData
        RegistryBook
        CaseStatus
        PartyType
        Participant
        CaseClass
        Appearance
        Judges
        Users
        UsersRoles
        CaseType
        Alerts
        Cases
        Hearing
        CaseDetail
        HearingSearch
        ClientInfo
        ClientCustomHearing
        CaseBasicAndExpenss
        CustomBasicAndExpenss
        ParticipantType
        'Reason: looking for all users
        UsersAll
        OfficeExpenss
        Departments
        CaseProcedure
        GovProc
        CaseMoneyByParty
        Rates
        CompanyType
        CompanyType2
        CompanyEstablish
        CompanyStatus
        CompanyComm
        CompanyMGT
        NoneCaseProc
        NoneCaseProcSearch
        xCompany
        CompanyManagerTitle

    End Enum

    Public Event btnScreenOpenClick(ByVal objdata As BaseData)
    Public Event btnOpenPartyClick()
    Public Event btnOpenPartyClosed()

    Public Property strPartyNationalNo As String
    Public Property intPrimaryParticipantId As Nullable(Of Long)
    Public Property intIsPrimary As Nullable(Of Long)
    Public Property intCityCode As Nullable(Of Long)
    Public Property intNationCode As Nullable(Of Long)


    Public Property intJudgmentTypeAllowObjection As Nullable(Of Long)
    Public Property blnReplaceParticipantMode As Boolean = False
    Public Property blnAddressRequired As Boolean = False

    Public Property intIsPerson As Nullable(Of Long)

    Public Property blnAddMode As Boolean = False

    Public Property intReplaceNationCode As Nullable(Of Long)

    Public Property blnOpenManageUsersFormAsAdmin As Boolean = False
    Public Property blnOpenManageUsersWithAddEdit As Boolean = True
    ''' <summary>
    ''' Starts as an empty list, whereas lstCustomPaticipantData below starts as Nothing and is only
    ''' filled from the picker dialog.
    ''' </summary>
    Public Property lstCustomPartyData As New SerializableList(Of PartyCaseData)
    ''' <summary>
    ''' Set to Nothing when the opener is clicked and replaced by the dialog's list when it closes,
    ''' so Nothing means no result from the latest opening.
    ''' </summary>
    Public Property lstCustomPaticipantData As SerializableList(Of ParticipantData)
    Public Property objCustomPaticipantData As ParticipantData

    Dim blnIsSearch As Boolean = False
    ''' <summary>
    ''' The setter stores the flag and also passes it to AdjustControls, so assigning the property
    ''' has a side effect beyond storage.
    ''' </summary>
    Public Property AllowSearch As Boolean
        Get
            Return blnIsSearch
        End Get
        Set(value As Boolean)
            blnIsSearch = value
            AdjustControls(value)
        End Set
    End Property
    Dim objParticipantData As ParticipantData

    Dim _lstCustomParticipantData As New SerializableList(Of ParticipantData)

    Public ReadOnly Property objSelectedObject() As ParticipantData
        Get
            Return objParticipantData
        End Get
    End Property

    Dim _objSelectedCaseParty As New ParticipantData
    ''' <summary>
    ''' Reads and writes the text box's own Required flag; this is unrelated to the Required
    ''' property further down, which only holds _Required.
    ''' </summary>
    Public Property FullNameFieldIsRequired As Boolean
        Get
            Return txtUserFullName.Required
        End Get
        Set(value As Boolean)
            txtUserFullName.Required = value
        End Set
    End Property
    Public Property intLoginId As Integer
    Public Property intCourtCodeForUserSearch As Nullable(Of Long)
    Public Property intParticipantId As Integer
    Public Property intDocumentTypeCode As Nullable(Of Long)

    Public Property strNationalID As String
    Public Property strMotherName As String
    Public Property strLoginName As String
    Public Property strUserFirstName As String
    Public Property strUserSecondName As String
    Public Property strUserThirdName As String
    Public Property strUserFamilyName As String
    Public Property strParticipantAddress As String
    Public Property intAddressCode As Long
    Dim _strAddress As Long
    Public Property strParticipantMobile As String
    Public Property strParticipantPhone As String
    Public Property strParticipantEmail As String
    Public Property strPoBox As String
    Public Property strOccupation As String
    Public Property strNationality As String
    Public Property strCity As String
    Public Property dtmBirthDate As Nullable(Of DateTime)
    Public Property dtmLastUpdateDate As Nullable(Of DateTime)
    Dim _Required As Boolean
    ''' <summary>
    ''' The setter discards the assigned value and always applies SystemColors.Control, so designer
    ''' or caller colours never take effect.
    ''' </summary>
    Public Overrides Property BackColor As Color
        Get
            Return MyBase.BackColor
        End Get
        Set(value As Color)
            MyBase.BackColor = SystemColors.Control
        End Set
    End Property

    Public Property Required As Boolean
        Get
            Return _Required
        End Get
        Set(value As Boolean)
            _Required = value
        End Set
    End Property
    ''' <summary>
    ''' Joins the four name parts with single spaces, and empty or Nothing parts still add their
    ''' separator, e.g. "A", "", "", "B" gives "A   B" with three spaces.
    ''' </summary>
    Public ReadOnly Property strFullName As String
        Get
            Return strUserFirstName & " " & strUserSecondName & " " & strUserThirdName & " " & strUserFamilyName
        End Get
    End Property
    ''' <summary>
    ''' As an enum field it starts at 0, so Lookup is FTDepartmentNameByFTCourtCode, not NONE, until
    ''' something assigns it.
    ''' </summary>
    Dim _LookupType As LookupEnum

    Public Property Lookup As LookupEnum
        Get
            Return _LookupType
        End Get
        Set(value As LookupEnum)
            _LookupType = value
        End Set
    End Property
    ''' <summary>
    ''' Defaults to ParticipantType.Other; this is the type handed to the opener on each click.
    ''' </summary>
    Dim _ScreenUserType As ParticipantType = ParticipantType.Other
    Public Property ScreenUserLawerType As ParticipantType
        Get
            Return _ScreenUserType
        End Get
        Set(value As ParticipantType)
            _ScreenUserType = value
        End Set
    End Property

    Dim _blnBtnGetUserVisible As Boolean
    Dim _blnRemoveOrganizationTabFromfrmParticipant As Boolean = False
    Dim _blnClickSearchInParticipantForm As Boolean = False
    Dim _intParticipantIdForParticipantForm As Nullable(Of Long) = Nothing

    Public Property blnRemoveOrganizationTabFromfrmParticipant As Boolean
        Get
            Return _blnRemoveOrganizationTabFromfrmParticipant
        End Get
        Set(value As Boolean)
            _blnRemoveOrganizationTabFromfrmParticipant = value
        End Set
    End Property

    Public Property blnClickSearchInParticipantForm As Boolean
        Get
            Return _blnClickSearchInParticipantForm
        End Get
        Set(value As Boolean)
            _blnClickSearchInParticipantForm = value
        End Set
    End Property

    Public Property intParticipantIdForParticipantForm As Nullable(Of Long)
        Get
            Return _intParticipantIdForParticipantForm
        End Get
        Set(value As Nullable(Of Long))
            _intParticipantIdForParticipantForm = value
        End Set
    End Property

    Dim _intParticipantIsPerson As Nullable(Of Long) = Nothing

    Public Property intParticipantIsPerson As Nullable(Of Long)
        Get
            Return _intParticipantIsPerson
        End Get
        Set(value As Nullable(Of Long))
            _intParticipantIsPerson = value
        End Set
    End Property

    Dim _blnNationalNoRequired As Boolean = False

    Public Property blnNationalNoRequired As Boolean
        Get
            Return _blnNationalNoRequired
        End Get
        Set(value As Boolean)
            _blnNationalNoRequired = value
        End Set
    End Property

    ''' <summary>
    ''' Resets the name parts, contact and nationality strings and the judgment type, but leaves
    ''' ids, dates and intAddressCode untouched. Emptying the text box also fires
    ''' MyTextbox_TextChanged through the TextChanged handler.
    ''' </summary>
    Public Sub ClearProperty()
        strUserFirstName = ""
        strUserSecondName = ""
        strUserFamilyName = ""
        strUserThirdName = ""
        strPoBox = ""
        strParticipantAddress = ""
        strParticipantEmail = ""
        strParticipantPhone = ""
        strParticipantMobile = ""
        strMotherName = ""
        strNationalID = ""
        strCity = ""
        strOccupation = ""
        strNationality = ""
        txtUserFullName.Text = ""
        intJudgmentTypeAllowObjection = Nothing
    End Sub


    Public Sub fillParticipantAddress(Optional ByVal iblnFromOutSideFlag As Boolean = False)
        Try
            ' Raised with a Nothing sender and Nothing arguments, so handlers of
            ' MyTextbox_TextChanged must not dereference either.
            RaiseEvent MyTextbox_TextChanged(Nothing, Nothing)
            Exit Sub
        Catch ex As Exception
        End Try
    End Sub
    Public Sub fillNPParticipantAddress(Optional ByVal iblnFromOutSideFlag As Boolean = False)
        Try
            RaiseEvent MyTextbox_TextChanged(Nothing, Nothing)
            Exit Sub
        Catch ex As Exception
        End Try
    End Sub

    Public Overloads Function Focus() As Boolean

    End Function

    ''' <summary>
    ''' Writes the backing field of the auto-property intLoginId directly, setting the selection id
    ''' to 0 alongside emptying the displayed name.
    ''' </summary>
    Public Sub ClearSelection()
        '17-08-2014--new property to hold the selcted value from control without relying on text value
        _intLoginId = 0
        txtUserFullName.Text = ""
    End Sub

    Public Function strValid(ByVal ienmMode As LookUpOperationEnm) As String
        Try
            Return Nothing
        Catch ex As Exception
            Return ex.Message()
        End Try

    End Function
    ''' <summary>
    ''' Whitespace-only text counts as empty; the check looks only at the text box, not at
    ''' intLoginId.
    ''' </summary>
    Function blnIsEmpty() As Boolean
        Return txtUserFullName.Text.Trim() = ""

    End Function

    Private Sub AdjustControls(ByVal iblnFlag As Boolean)
        If iblnFlag Then
        Else
        End If
    End Sub
    Event MyTextbox_TextChanged(ByVal sender As Object, ByVal e As EventArgs)

    ''' <summary>
    ''' Passes the text box's own sender and arguments through unchanged, unlike the fill methods,
    ''' which pass Nothing.
    ''' </summary>
    Private Sub txtUserFullName_TextChanged(sender As Object, e As EventArgs) Handles txtUserFullName.TextChanged
        RaiseEvent MyTextbox_TextChanged(sender, e)
    End Sub

    Event evBtnGeteUserIsBeingValidated()
    Event UserSelected(ByVal intLoginId As Integer)

    Private Sub CtrCaseLookup_GotFocus(sender As Object, e As EventArgs) Handles Me.GotFocus
        Focus()
    End Sub

    ''' <summary>
    ''' Exits early in the designer so runtime-only setup is not run on the design surface.
    ''' </summary>
    Private Sub CtrCaseLookup_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If Me.DesignMode Then Exit Sub
    End Sub

    ''' <summary>
    ''' The getter always returns False and the setter discards its value.
    ''' </summary>
    Public Property KeepYellowIfReadOnly As Boolean
        Get
            Return False
        End Get
        Set(value As Boolean)
        End Set
    End Property

    ''' <summary>
    ''' Clearing both result fields first keeps an earlier pick from being read as the answer to
    ''' this opening.
    ''' </summary>
    Private Sub CtrScreenOpener1_btnOpenFrom(sender As Object, e As EventArgs) Handles CtrScreenOpener1.btnOpenFrom
        lstCustomPaticipantData = Nothing
        objCustomPaticipantData = Nothing

        ' Raised before the opener is configured, so handlers run while the result fields are
        ' already Nothing.
        RaiseEvent btnOpenPartyClick()

        ' The opener is set to a participant lookup with the current ScreenUserLawerType each
        ' time, so changes to that property take effect on the next click.
        CtrScreenOpener1.ScreenParticipantType = ScreenUserLawerType
        CtrScreenOpener1.ScreenLookupType = ctrScreenOpener.LookupEnum.Participant

    End Sub


    ''' <summary>
    ''' Both assignments convert implicitly from Object and BaseData, so the dialog must pass a
    ''' SerializableList(Of ParticipantData) and a ParticipantData, or Nothing, for them to succeed.
    ''' </summary>
    Private Sub CtrScreenOpener1_ShowDailogClosed(iLookupEnum As ctrScreenOpener.LookupEnum, ObjSendBaseData As Common.BaseData, objlstData As Object) Handles CtrScreenOpener1.ShowDailogClosed
        lstCustomPaticipantData = objlstData
        objCustomPaticipantData = ObjSendBaseData

        ' The list only decides whether a name is shown, and the name comes from the single
        ' returned object. With Nothing or an empty list the text box keeps its previous text.
        If lstCustomPaticipantData IsNot Nothing AndAlso lstCustomPaticipantData.Count > 0 Then

            Me.txtUserFullName.Text = objCustomPaticipantData.strFullName

        End If
        ' Raised whether or not a name was shown, so hosts should check lstCustomPaticipantData
        ' themselves.
        RaiseEvent btnOpenPartyClosed()

    End Sub

End Class
