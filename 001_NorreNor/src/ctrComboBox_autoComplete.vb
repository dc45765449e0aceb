' Wraps an inner combo box and a screen-opener button in a user control that loads a chosen lookup
' list and binds it in one uniform row shape. A caller sets LookupType and any filter properties
' GetData reads (intCourtType, intParaFirst, IntPartyCode, intDepartmentCode), then calls Fill.
' Fill calls GetData for the rows, sets DisplayMember and ValueMember to the source's property
' names, and then assigns DataSource. The DataSource setter copies every row into LookupData (or
' CourtTypeData) items, adds leading placeholder rows and picks the first selection. When the
' opener's dialog closes, some lookup types are filled again, and the colors track Required on
' focus and enable changes.
Imports Common

Public Class ctrComboBox_autoComplete
    Public blnNjDocumentTypesOnly As Boolean = False
    Private _dtmNewsPaperReportDateFrom As Date?
    Private _dtmNewsPaperReportDateTo As Date?
    Private _intNewsPaperReportClosed As Long?
    Private _intCourtJudgmentType As Long?
    Private _intScreenType As Long?
    Private _intUserDepartmentID As Long?
    Private _blnRemoveCurrentLocationFromList As Boolean = False
    Private _intDepartmentCode As Long?
    Private objCtype As CourtTypeData
    Private objCourtTypeData As CourtTypeData
    Private objLookupData As LookupData
    ''' <summary>
    ''' Selects which list GetData builds. Only the members that have a Case in GetData produce
    ''' rows; any other member returns an empty list.
    ''' </summary>
    Enum LookupEnum As Integer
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
        MoneyAdv
        AlertContactCategory
        TaskUsers
        Reminder_Duration
        ContractType
        ContractTypeSub
        DashBoardYears
        FeeType
        DashBoardYearsOnly_Cases
        DashBoardYearsOnly_Work
        DashBoardYearsOnly_Party
        Taxes
        ServiceCategory
        PaymentType
        FeeIsHourly
        RelatedCategory
        ServiceBYCategory
        DiscountType
        VoucherType
        VoucherStatus
        FinanceYear
        CategoriesOfServices
        Users_OnlyEmp
        ColumnType
        CourtsType_Special
        Alerts_NoneCases
        Alerts_CaseRelated
        Alerts_NotRelatedToAny
        CaseTypeAdv
        DashBoardYearsOnly_Income
    End Enum
    Private _LookupType As LookupEnum = LookupEnum.NONE 'intLookupId determine if Lookup or Entity Or if Screens menu
    '_intCourtLocationId -1 if Lookup, otherwise court location id
    '_intCourtTypeId court type
    Private _intCourtTypeId As Long?
    Private intUserId As Long
    Private _intCourtLocationId As Long = -1
    Private _IntPartyCode As Long = -1
    Private _IntPartyTypCode As Long = -1
    Private _IntExcePartyTypCode As Long = -1
    Private _strDisplayMember As String
    Private _strValueMember As String
    Private _intCourtId As Long?
    Private _intCourtTypeCode As Long?
    Private _intEventStatusCode As Long
    Private _intParticipantId As Long?
    Private _intSerial As Long?
    Private _intAccountType As Long?
    Private _intOfficerRole As Long?
    Private _intDocumentStatusCode As Long?
    Private _intFTCourtCode As Long?
    Private _intIsWork As Long?
    Private _blnRequired As Boolean
    Private _blnDisplayWordAll As Boolean
    ''' <summary>
    ''' True by default, so objGetLookupSource and objGetCtypeData put a "----" row with id -1 at
    ''' the top of every bound list.
    ''' </summary>
    Private _blnDisplayWordChoose As Boolean = True
    Private _blnDisplayOtherWord As Boolean = False
    Private _blnDisplayBindedObjectsOnly As Boolean = False
    ''' <summary>
    ''' With the placeholder row present, a list of exactly two items means one real entry. The
    ''' DataSource setter then selects that entry instead of the placeholder.
    ''' </summary>
    Private _blnChooseFirstItem As Boolean = True
    ''' <summary>
    ''' Shared by GetData, Fill and the DataSource path. GetData replaces it on every call, so it
    ''' only holds the rows of the most recent lookup.
    ''' </summary>
    Private lstLookupData As SerializableList(Of LookupData)
    ''' <summary>
    ''' Filled only by the CourtsType case of GetData. Fill binds it in place of the list GetData
    ''' returns.
    ''' </summary>
    Private lstCourtsTypeData As SerializableList(Of CourtTypeData)
    ''' <summary>
    ''' Fill, FillByParameters and FillBasedOnFilter store GetData's result here. That result is the
    ''' same object as lstLookupData at that moment.
    ''' </summary>
    Private lstRetrivedLookupData As SerializableList(Of LookupData)
    Private lstFtDepartmentData As SerializableList(Of CLocationData)
    Private lstPartyType As SerializableList(Of PartyTypeData)
    Private _intInActiveValue As Long?
    Private _intregBook As Long

    Private _intCaseTypeCode As Long?
    Private _intMediationCourtCode As Long?
    Private _intCaseID As Long?
    Private _intDocumentTypeCode As Long?
    Private _intAppCassFlag As Long?
    Private _intGovernateId As Long?
    Private _intPetitionTemplete As Long?
    Private _intPropertyTypeCode As Long?
    Private _intManualTransScreenType As Integer
    Private _intAssessmentCategoryId As Long?
    Private _intRelatedPartyType As Long?
    Private _intNpDocumentCategoryCode As Long?
    Private _blnRemovePublichRightParticpant As Boolean = False
    Private _intGroupCode As Long?
    Private _intCourtType As Long?
    Private _intParaFirst As Long?
    Public Event evValidating(ByVal objSender As ctrComboBox)
    Public Event evOpenForm(ByVal objSender As ctrComboBox)
    Public Event OpenButtonIsClicked(sender As Object, e As EventArgs)
    ''' <summary>
    ''' Raised from the inner combo's SelectedIndexChanged with the inner combo as sender. Handlers
    ''' that cast sender get the inner ComboBox, not this control.
    ''' </summary>
    Public Event cboLookUpIndexChanged(sender As Object, e As EventArgs)
    ' If cbo lookuptype is "None" then ReadOnly mode
    Public Sub Fill()
        If _LookupType <> LookupEnum.NONE Then
            ' GetData also fills the list fields that some branches below bind, such as
            ' lstCourtsTypeData for CourtsType. It must run before any of these branches.
            lstRetrivedLookupData = GetData(LookupType)
            ' Each branch names the properties of the row type that branch binds. These are
            ' strLookupText and intLookupId for LookupData, strDepartmentName and
            ' intDepartmentCode for department rows, and strCourtTypeName and intCourtTypeCode for
            ' court types.
            If LookupType = LookupEnum.FTDepartmentNameByFTCourtCode Then
                Me.DisplayMember = "strLookupText"
                Me.ValueMember = "intLookupId"
                Me.DataSource = lstLookupData
            ElseIf LookupType = LookupEnum.FTDepartmentWithTypeByFtCourtCode Then
                Me.DisplayMember = "strDepartmentName"
                Me.ValueMember = "intDepartmentCode"
                Me.DataSource = lstFtDepartmentData
            ElseIf LookupType = LookupEnum.CourtsType Then
                Me.DisplayMember = "strCourtTypeName"
                Me.ValueMember = "intCourtTypeCode"
                Me.DataSource = lstCourtsTypeData
            ElseIf LookupType = LookupEnum.RegistryBook Then
                Me.DisplayMember = "strLookupText"
                Me.ValueMember = "intLookupId"
                Me.DataSource = lstLookupData
            ElseIf LookupType = LookupEnum.CaseStatus Then '11-6-2022
                Me.DisplayMember = "strLookupText"
                Me.ValueMember = "intLookupId"
                Me.DataSource = lstLookupData
            Else
                Me.DisplayMember = "strLookupText"
                Me.ValueMember = "intLookupId"
                Me.DataSource = lstRetrivedLookupData
            End If
            ' Keeps the opener button's tooltip in step with the list that was just loaded.
            ctrScreenOpeners.ChangeToolTip(LookupType)
        End If
    End Sub
    ''' <summary>
    ''' Loads through GetData and binds with the LookupData member names, like the final branch of
    ''' Fill. It does not update the opener tooltip.
    ''' </summary>
    Public Sub FillByParameters(ByVal iintCourtTypeId As Long,
        ByVal intCourtLocationId As Long)
        If _LookupType <> LookupEnum.NONE Then
            lstRetrivedLookupData = GetData(LookupType)
            Me.DisplayMember = "strLookupText"
            Me.ValueMember = "intLookupId"
            Me.DataSource = lstRetrivedLookupData
        End If
    End Sub
    ''' <summary>
    ''' Same load-and-bind steps as FillByParameters, with the LookupData member names and no
    ''' tooltip update.
    ''' </summary>
    Public Sub FillBasedOnFilter(ParamArray objFilter() As Object)
        If _LookupType <> LookupEnum.NONE Then
            lstRetrivedLookupData = GetData(LookupType)
            Me.DisplayMember = "strLookupText"
            Me.ValueMember = "intLookupId"
            Me.DataSource = lstRetrivedLookupData
        End If
    End Sub
    ''' <summary>
    ''' Returns the rows for one lookup type. Database-backed cases build a LookupData request with
    ''' an operation name in strOpr and an optional filter in intFirstParam, then take the list the
    ''' DAL returns. Fixed cases add hard-coded rows to the empty list created first. Cases with no
    ''' statements return that empty list.
    ''' </summary>
    Private Function GetData(ByVal ienumLookupName As LookupEnum) As SerializableList(Of LookupData)
        ' A fresh empty list with its two columns named. Every call therefore starts clean, and
        ' the fixed-row cases below append to it.
        lstLookupData = New SerializableList(Of LookupData)({"intLookupId", "strLookupText"})
        Select Case ienumLookupName

            ' The field objLookupData is reused as the request for each DAL call. It holds only
            ' the request of the latest call.
            Case LookupEnum.Taxes
                objLookupData = New LookupData
                objLookupData.strOpr = "lookup"
                lstLookupData = DAL.VoucherCls.Sql_Tax_Lookup(objLookupData)

            Case LookupEnum.ServiceCategory
                objLookupData = New LookupData
                objLookupData.strOpr = "lookup"
                lstLookupData = DAL.VoucherCls.Sql_SrvCategory_Lookup(objLookupData)

            ' Filtered by intParaFirst, which the caller must set before Fill. An unset value
            ' passes Nothing as the filter.
            Case LookupEnum.ServiceBYCategory
                objLookupData = New LookupData
                objLookupData.intFirstParam = intParaFirst
                lstLookupData = DAL.VoucherCls.Sql_Srv_By_Category_Lookup(objLookupData)

            ' Leaves lstLookupData empty and fills lstCourtsTypeData instead. Fill binds the
            ' court-type list for this case.
            Case LookupEnum.CourtsType
                objCourtTypeData = New CourtTypeData
                objCourtTypeData.strOpr = "lookup"

                lstCourtsTypeData = DAL.CTypeCls.Sql_Ctype_Lookup(objCourtTypeData)


            ' Fixed rows whose ids run from 36 to 41, so they can share one id range with codes
            ' from elsewhere without clashing.
            Case LookupEnum.CourtsType_Special
                lstLookupData.Add(New LookupData() With {.intLookupId = 36, .strLookupText = "إتفاقيات"})
                lstLookupData.Add(New LookupData() With {.intLookupId = 37, .strLookupText = "إستشارات"})
                lstLookupData.Add(New LookupData() With {.intLookupId = 38, .strLookupText = "مقابلات"})
                lstLookupData.Add(New LookupData() With {.intLookupId = 39, .strLookupText = "إنذارات"})
                lstLookupData.Add(New LookupData() With {.intLookupId = 40, .strLookupText = "وكالات"})
                lstLookupData.Add(New LookupData() With {.intLookupId = 41, .strLookupText = "سندات"})
            Case LookupEnum.RegistryBook
                objLookupData = New LookupData
                objLookupData.strOpr = "lookup"
                lstLookupData = DAL.CommonCls.Sql_RegistryBook_Lookup()


            ' PartyType and ContractTypeSub both read intCourtType, which is backed by
            ' _intCourtTypeId, as the filter.
            Case LookupEnum.PartyType
                objLookupData = New LookupData
                objLookupData.strOpr = "lookup"
                objLookupData.intFirstParam = intCourtType
                lstLookupData = DAL.PartTypeCls.Sql_PartyType_Lookup(objLookupData)

            Case LookupEnum.CaseStatus
                objLookupData = New LookupData
                objLookupData.strOpr = "lookup"
                lstLookupData = DAL.CaseStatusCls.Sql_Ctype_Lookup(objLookupData)

            Case LookupEnum.FTLocations
                objLookupData = New LookupData
                objLookupData.strOpr = "lookup"
                lstLookupData = DAL.CLocationCls.Sql_Ctype_Lookup(objLookupData)
            Case LookupEnum.Users
                objLookupData = New LookupData
                objLookupData.strOpr = "User"
                lstLookupData = DAL.UsersCls.Sql_Users_Lookup(objLookupData)
            Case LookupEnum.UsersAll
                objLookupData = New LookupData
                objLookupData.strOpr = "lookup"
                lstLookupData = DAL.UsersCls.Sql_Users_Lookup(objLookupData)
            Case LookupEnum.TaskUsers
                objLookupData = New LookupData
                objLookupData.strOpr = "TasksUsers"
                lstLookupData = DAL.UsersCls.Sql_Users_Lookup(objLookupData)
            Case LookupEnum.Reminder_Duration
                objLookupData = New LookupData
                objLookupData.strOpr = "ReminderDur"
                lstLookupData = DAL.CalenderCls.Sql_Calender_Lookup(objLookupData)
            Case LookupEnum.ContractType
                objLookupData = New LookupData
                objLookupData.strOpr = "ContractType"
                lstLookupData = DAL.ContractCls._Contract_Lookups_Operations(objLookupData)
            Case LookupEnum.ContractTypeSub
                objLookupData = New LookupData
                objLookupData.strOpr = "ContractTypeSub"
                objLookupData.intFirstParam = intCourtType
                lstLookupData = DAL.ContractCls._Contract_Lookups_Operations(objLookupData)
            Case LookupEnum.Departments
                objLookupData = New LookupData
                objLookupData.strOpr = "lookup"
                lstLookupData = DAL.DepartmentsCls.Sql_Department_Lookup(objLookupData)
            ' Filtered by IntPartyCode, which defaults to -1 until the caller sets it.
            Case LookupEnum.CaseMoneyByParty
                objLookupData = New LookupData
                objLookupData.strOpr = "lookup"
                objLookupData.intFirstParam = IntPartyCode
                lstLookupData = DAL.CaseFinancialCls.Sql_CaseMoney_Lookup(objLookupData)

            ' Builds five rows from the clock, not the database. For a current year Y, ids 0 to 4
            ' map to the years Y, Y-1, Y-2, Y-3 and Y-4. A local objLookupData shadows the field
            ' inside this loop.
            Case LookupEnum.DashBoardYears
                For intYearIdx As Integer = 0 To 4
                    Dim objLookupData As New LookupData
                    objLookupData.intLookupId = intYearIdx
                    ' The Integer year is converted to the String that strLookupText holds.
                    objLookupData.strLookupText = Date.Now.Year - intYearIdx
                    lstLookupData.Add(objLookupData)
                Next
            Case LookupEnum.FeeType
                lstLookupData.Add(New LookupData() With {.intLookupId = 2, .strLookupText = "أتعاب"})

            Case LookupEnum.FeeIsHourly
                lstLookupData.Add(New LookupData() With {.intLookupId = 1, .strLookupText = "دفعات"})
                lstLookupData.Add(New LookupData() With {.intLookupId = 2, .strLookupText = "بالساعة"})
            Case LookupEnum.RelatedCategory
                lstLookupData.Add(New LookupData() With {.intLookupId = 1, .strLookupText = "قضايا منشأه"})
                lstLookupData.Add(New LookupData() With {.intLookupId = 2, .strLookupText = "أعمال بلا قضايا"})
                lstLookupData.Add(New LookupData() With {.intLookupId = 3, .strLookupText = "لا شيء"})
            Case LookupEnum.ColumnType
                lstLookupData.Add(New LookupData() With {.intLookupId = 1, .strLookupText = "Text"})
            Case LookupEnum.PaymentType
                lstLookupData.Add(New LookupData() With {.intLookupId = 1, .strLookupText = "نقدي"})
                lstLookupData.Add(New LookupData() With {.intLookupId = 2, .strLookupText = "شيك"})
                lstLookupData.Add(New LookupData() With {.intLookupId = 3, .strLookupText = "كمبيالة"})
                lstLookupData.Add(New LookupData() With {.intLookupId = 4, .strLookupText = "فيزا"})
            Case LookupEnum.VoucherStatus
                lstLookupData.Add(New LookupData() With {.intLookupId = 1, .strLookupText = "Opened"})
                lstLookupData.Add(New LookupData() With {.intLookupId = 2, .strLookupText = "Partially"})
                lstLookupData.Add(New LookupData() With {.intLookupId = 3, .strLookupText = "Paid"})
                lstLookupData.Add(New LookupData() With {.intLookupId = 4, .strLookupText = "Deleted"})
                lstLookupData.Add(New LookupData() With {.intLookupId = 5, .strLookupText = "OverDue"})
            Case LookupEnum.VoucherType
                lstLookupData.Add(New LookupData() With {.intLookupId = 1, .strLookupText = "فاتورة شراء"})
                lstLookupData.Add(New LookupData() With {.intLookupId = 2, .strLookupText = "فاتوره مبيعات"})
                lstLookupData.Add(New LookupData() With {.intLookupId = 5, .strLookupText = "تحصيل"})
                lstLookupData.Add(New LookupData() With {.intLookupId = 6, .strLookupText = "مصاريف"})
            Case LookupEnum.DiscountType
                lstLookupData.Add(New LookupData() With {.intLookupId = 1, .strLookupText = "نقدي"})
                lstLookupData.Add(New LookupData() With {.intLookupId = 2, .strLookupText = "نسبة"})
            Case LookupEnum.CategoriesOfServices
                lstLookupData.Add(New LookupData() With {.intLookupId = 7, .strLookupText = "الإضافات"})
                lstLookupData.Add(New LookupData() With {.intLookupId = 6, .strLookupText = "الإقتطاعات"})
            Case LookupEnum.FinanceYear
                objLookupData = New LookupData
                objLookupData.strOpr = "FinYear"
                lstLookupData = DAL.VoucherCls.Sql_Finance_Lookup(objLookupData)
            ' The DAL supplies the year rows, and then an extra row with id 0 is appended at the
            ' end. The "Work" and "Party" cases below follow the same pattern with a different
            ' operation name.
            Case LookupEnum.DashBoardYearsOnly_Cases
                objLookupData = New LookupData
                objLookupData.strOpr = "Case"
                lstLookupData = DAL.DashBoardCls.Sql_DashBoard_Years_Lookup(objLookupData)
                ' A new object is needed here. Reusing the request object would put the strOpr
                ' value into the added row.
                objLookupData = New LookupData
                objLookupData.intLookupId = 0
                objLookupData.strLookupText = "الجميع"
                lstLookupData.Add(objLookupData)
            Case LookupEnum.DashBoardYearsOnly_Work
                objLookupData = New LookupData
                objLookupData.strOpr = "Work"
                lstLookupData = DAL.DashBoardCls.Sql_DashBoard_Years_Lookup(objLookupData)
                objLookupData = New LookupData
                objLookupData.intLookupId = 0
                objLookupData.strLookupText = "الجميع"
                lstLookupData.Add(objLookupData)


            Case LookupEnum.DashBoardYearsOnly_Party
                objLookupData = New LookupData
                objLookupData.strOpr = "Party"
                lstLookupData = DAL.DashBoardCls.Sql_DashBoard_Years_Lookup(objLookupData)
                objLookupData = New LookupData
                objLookupData.intLookupId = 0
                objLookupData.strLookupText = "الجميع"
                lstLookupData.Add(objLookupData)
            ' Filtered by intDepartmentCode, so the caller sets that property before Fill.
            Case LookupEnum.GovProc
                objLookupData = New LookupData
                objLookupData.strOpr = "lookup"
                objLookupData.intFirstParam = intDepartmentCode
                lstLookupData = DAL.GovProcCls.Sql_GovProc_Lookup(objLookupData)
            Case LookupEnum.ParticipantType
                objLookupData = New LookupData
                lstLookupData = DAL.ParticipantCls.Sql_ParticipantType_Lookup(objLookupData)

            Case LookupEnum.UsersRoles
                objLookupData = New LookupData
                objLookupData.strOpr = "Role"
                lstLookupData = DAL.UsersCls.Sql_UsersRoles_Lookup(objLookupData)
            Case LookupEnum.CaseType
                objLookupData = New LookupData
                objLookupData.strOpr = "lookup"
                lstLookupData = DAL.CaseTypeCls.Sql_CaseType_Lookup(objLookupData)
            Case LookupEnum.CaseTypeAdv
                objLookupData = New LookupData
                objLookupData.strOpr = "GetCustNames"
                lstLookupData = DAL.CaseTypeCls.Sql_CaseType_Lookup(objLookupData)
            ' Builds a request but makes no DAL call, so the empty list from the start of GetData
            ' is returned.
            Case LookupEnum.courtTypeALLData
                objLookupData = New LookupData
                objLookupData.strOpr = "lookup"
            Case LookupEnum.CJudges
                objLookupData = New LookupData
                objLookupData.strOpr = "lookup"
                lstLookupData = DAL.JudgeCls.Sql_Judge_Lookup(objLookupData)
            Case LookupEnum.Users_OnlyEmp
                objLookupData = New LookupData
                objLookupData.strOpr = "lookup"
                lstLookupData = DAL.UsersCls.Sql_Users_Lookup(objLookupData)

            Case LookupEnum.CompanyEstablish
                objLookupData = New LookupData
                objLookupData.strOpr = "Est"
                lstLookupData = DAL.CompanyCls.Sql_Company_Lookups_Operations(objLookupData)

            Case LookupEnum.CompanyStatus
                objLookupData = New LookupData
                objLookupData.strOpr = "Status"
                lstLookupData = DAL.CompanyCls.Sql_Company_Lookups_Operations(objLookupData)

            Case LookupEnum.CompanyType
                objLookupData = New LookupData
                objLookupData.strOpr = "Type"
                lstLookupData = DAL.CompanyCls.Sql_Company_Lookups_Operations(objLookupData)

            Case LookupEnum.CompanyType2
                objLookupData = New LookupData
                objLookupData.strOpr = "Field"
                lstLookupData = DAL.CompanyCls.Sql_Company_Lookups_Operations(objLookupData)
            Case LookupEnum.CompanyComm
                objLookupData = New LookupData
                objLookupData.strOpr = "Comm"
                lstLookupData = DAL.CompanyCls.Sql_Company_Lookups_Operations(objLookupData)
            Case LookupEnum.CompanyMGT
                objLookupData = New LookupData
                objLookupData.strOpr = "Manager"
                lstLookupData = DAL.CompanyCls.Sql_Company_Lookups_Operations(objLookupData)
            Case LookupEnum.Rates
                objLookupData = New LookupData
                objLookupData.strOpr = "lookup"
                lstLookupData = DAL.RateCls.Sql_Rate_Lookup(objLookupData)

            ' The fixed Alerts ids, 1 to 9, are reused by the three Alerts_ subsets below. Each
            ' subset keeps the same id for the same text.
            Case LookupEnum.Alerts
                lstLookupData.Add(New LookupData() With {.intLookupId = 1, .strLookupText = "قضايا"})
                lstLookupData.Add(New LookupData() With {.intLookupId = 2, .strLookupText = "جلسات"})
                lstLookupData.Add(New LookupData() With {.intLookupId = 3, .strLookupText = "أعمال محاماة"})
                lstLookupData.Add(New LookupData() With {.intLookupId = 4, .strLookupText = "مصاريف"})
                lstLookupData.Add(New LookupData() With {.intLookupId = 5, .strLookupText = "فواتير"})
                lstLookupData.Add(New LookupData() With {.intLookupId = 6, .strLookupText = "مشاركين"})
                lstLookupData.Add(New LookupData() With {.intLookupId = 7, .strLookupText = "شركات"})
                lstLookupData.Add(New LookupData() With {.intLookupId = 8, .strLookupText = "مكتب"})
                lstLookupData.Add(New LookupData() With {.intLookupId = 9, .strLookupText = "أخرى"})
            Case LookupEnum.AlertContactCategory

                objLookupData = New LookupData
                objLookupData.strOpr = "AlertContact"
                lstLookupData = DAL.CompanyCls.Sql_Company_Lookups_Operations(objLookupData)

            ' A subset of the Alerts rows keeping ids 1, 2, 3 and 5.
            Case LookupEnum.Alerts_CaseRelated
                lstLookupData.Add(New LookupData() With {.intLookupId = 1, .strLookupText = "قضايا"})
                lstLookupData.Add(New LookupData() With {.intLookupId = 2, .strLookupText = "جلسات"})
                lstLookupData.Add(New LookupData() With {.intLookupId = 3, .strLookupText = "أعمال محاماة"})
                lstLookupData.Add(New LookupData() With {.intLookupId = 5, .strLookupText = "فواتير"})
            Case LookupEnum.Alerts_NoneCases
                ' The local declaration shadows the field, so these rows do not change the shared
                ' request object.
                Dim objLookupData As New LookupData
                objLookupData = New LookupData
                objLookupData.intLookupId = 3
                objLookupData.strLookupText = "أعمال محاماة"
                lstLookupData.Add(objLookupData)
                objLookupData = New LookupData
                objLookupData.intLookupId = 5
                objLookupData.strLookupText = "فواتير"
                lstLookupData.Add(objLookupData)
            Case LookupEnum.Alerts_NotRelatedToAny
                Dim objLookupData As New LookupData
                objLookupData = New LookupData
                objLookupData.intLookupId = 4
                objLookupData.strLookupText = "مصاريف"
                lstLookupData.Add(objLookupData)
                objLookupData = New LookupData
                objLookupData.intLookupId = 6
                objLookupData.strLookupText = "مشاركين"
                lstLookupData.Add(objLookupData)
                objLookupData = New LookupData
                objLookupData.intLookupId = 7
                objLookupData.strLookupText = "شركات"
                lstLookupData.Add(objLookupData)
            ' Both of these cases add nothing, so GetData returns an empty list for them.
            Case LookupEnum.FTDepartmentWithTypeByFtCourtCode
            Case LookupEnum.Nationalities

        End Select
        ' For CourtsType the real rows are in lstCourtsTypeData, not in this returned list.
        Return lstLookupData
    End Function
    ''' <summary>
    ''' Returns False when the control is Required and the placeholder id -1 is selected. When it is
    ''' not Required, AndAlso skips reading SelectedValue and the result is True.
    ''' </summary>
    Public Function strValid(ByVal ienmMode As Globals.LookUpOperationEnm) As Boolean
        Try
            ' When the control is Required and nothing is selected, SelectedValue is Nothing and
            ' ToString throws. The Catch then turns that into False.
            If (_blnRequired) AndAlso (SelectedValue.ToString = "-1") Then
                Return False
            End If
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Turns any enumerable of rows into a list of LookupData. It reads the properties named by
    ''' DisplayMember and ValueMember through reflection, and it also copies the optional extra
    ''' properties when the row type has them. Returns Nothing when there is no source.
    ''' </summary>
    Private Function objGetLookupSource(ByVal objSource As Object) As Object
        If objSource Is Nothing Then Return Nothing
        ' This local list shadows the field of the same name, so the rows built here do not change
        ' the shared list GetData filled.
        Dim lstLookupData As New List(Of LookupData)
        Dim objLookupData As LookupData
        objLookupData = New LookupData
        ' The year lookup gets two leading rows: id -2 is the blank placeholder, and id -1 is a
        ' real choice that stands for all five years. All other lookups get at most one
        ' placeholder row.
        If LookupType = LookupEnum.DashBoardYears Then

            objLookupData.intLookupId = -2
            objLookupData.strLookupText = "----"
            lstLookupData.Add(objLookupData)
            objLookupData = New LookupData
            objLookupData.intLookupId = -1
            objLookupData.strLookupText = "أخر خمسة سنين"
            lstLookupData.Add(objLookupData)
        ElseIf _blnDisplayWordChoose Then
            objLookupData.intLookupId = -1
            objLookupData.strLookupText = "----"
            lstLookupData.Add(objLookupData)
        ElseIf _blnDisplayWordAll Then
            Dim objLookupAll As New LookupData
            objLookupAll.strLookupText = "----"
            objLookupAll.intLookupId = Nothing
            Me.lstLookupData.Insert(0, objLookupAll)
        End If
        ' The source is walked late-bound, so any collection works. Each item must have a public
        ' property with the name in DisplayMember, or GetProperty returns Nothing and the GetValue
        ' call throws.
        For Each item In objSource
            objLookupData = New LookupData
            ' With no ValueMember set, intLookupId keeps its default. The value then comes from
            ' the text instead; see the member names chosen after the loop.
            If _strValueMember IsNot Nothing Then
                ' CLng requires the value property to hold something convertible to Long. For
                ' example, a Long 7 or a String "7" both become 7.
                objLookupData.intLookupId = CLng(item.GetType.GetProperty(_strValueMember).GetValue(item, Nothing))
            End If
            ' A null display value becomes an empty string, so the row still shows and ToString is
            ' never called on Nothing.
            If item.GetType.GetProperty(_strDisplayMember).GetValue(item, Nothing) Is Nothing Then
                objLookupData.strLookupText = ""
            Else
                objLookupData.strLookupText = item.GetType.GetProperty(_strDisplayMember).GetValue(item, Nothing).ToString
            End If
            ' The extra-value properties are optional. A missing property and a null value both
            ' leave the field as Nothing, and OrElse keeps GetValue from being called on a missing
            ' property.
            If item.GetType.GetProperty("objLookupExtraValue") Is Nothing OrElse item.GetType.GetProperty("objLookupExtraValue").GetValue(item, Nothing) Is Nothing Then
                objLookupData.objLookupExtraValue = Nothing
            Else
                objLookupData.objLookupExtraValue = item.GetType.GetProperty("objLookupExtraValue").GetValue(item, Nothing)
            End If
            If item.GetType.GetProperty("objLookupExtraValue_2") Is Nothing OrElse item.GetType.GetProperty("objLookupExtraValue_2").GetValue(item, Nothing) Is Nothing Then
                objLookupData.objLookupExtraValue_2 = Nothing
            Else
                objLookupData.objLookupExtraValue_2 = item.GetType.GetProperty("objLookupExtraValue_2").GetValue(item, Nothing)
            End If
            ' dblValue is unboxed as Double? through DirectCast. The source property must
            ' therefore hold a Double, or a Nothing that is caught first.
            If item.GetType.GetProperty("dblValue") Is Nothing OrElse item.GetType.GetProperty("dblValue").GetValue(item, Nothing) Is Nothing Then
                objLookupData.dblValue = Nothing
            Else
                objLookupData.dblValue = DirectCast(item.GetType.GetProperty("dblValue").GetValue(item, Nothing), Double?)
            End If
            lstLookupData.Add(objLookupData)
        Next
        ' After the rows are normalized, the control's member names point at LookupData's own
        ' properties. Binding this list again later still resolves through the same names.
        Me.DisplayMember = "strLookupText"
        Me.cboLookupData.DisplayMember = "strLookupText"
        ' Without a ValueMember the text doubles as the value. SelectedValue and blnIsEmpty then
        ' work on text rather than ids.
        If _strValueMember IsNot Nothing Then
            Me.ValueMember = "intLookupId"
            Me.cboLookupData.ValueMember = "intLookupId"
        Else
            Me.ValueMember = "strLookupText"
            Me.cboLookupData.ValueMember = "strLookupText"
        End If
        Return lstLookupData
    End Function
    ''' <summary>
    ''' The CourtsType counterpart of objGetLookupSource. It casts each item to CourtTypeData,
    ''' copies the code, name and registry-book code, and puts an optional -1 "----" row in front.
    ''' </summary>
    Private Function objGetCtypeData(ByVal objSource As Object) As Object
        If objSource Is Nothing Then Return Nothing
        Dim lstCourtsTypeData As New SerializableList(Of CourtTypeData)
        Dim objCourtTypeData As CourtTypeData


        objCourtTypeData = New CourtTypeData
        ' Only the Choose placeholder is handled here. DisplayWordAll has no effect on court-type
        ' lists.
        If _blnDisplayWordChoose Then
            objCourtTypeData.intCourtTypeCode = -1
            objCourtTypeData.strCourtTypeName = "----"
            lstCourtsTypeData.Add(objCourtTypeData)
        End If

        ' The direct CType means every item must be a CourtTypeData. Any other row type throws an
        ' InvalidCastException.
        For Each item In objSource
            objCourtTypeData = New CourtTypeData
            objCourtTypeData.intCourtTypeCode = CType(item, CourtTypeData).intCourtTypeCode
            objCourtTypeData.strCourtTypeName = CType(item, CourtTypeData).strCourtTypeName
            objCourtTypeData.intRegBookCode = CType(item, CourtTypeData).intRegBookCode
            lstCourtsTypeData.Add(objCourtTypeData)
        Next
        ' Makes the bound members match CourtTypeData properties, so later reads of SelectedValue
        ' return intCourtTypeCode.
        Me.DisplayMember = "strCourtTypeName"
        Me.ValueMember = "intCourtTypeCode"
        Me.cboLookupData.ValueMember = "intCourtTypeCode"
        Me.cboLookupData.DisplayMember = "strCourtTypeName"
        Return lstCourtsTypeData
    End Function
    ''' <summary>
    ''' Reports no selection in one of two ways. In text mode (ValueMember empty or Nothing), empty
    ''' or blank text counts as empty. In id mode, a null value or the -1 placeholder counts as
    ''' empty.
    ''' </summary>
    Public Function blnIsEmpty() As Boolean
        ' In Visual Basic, comparing a String to "" with = is also True for Nothing, so an unset
        ' ValueMember takes this branch.
        If _strValueMember = "" Then
            Return Me.SelectedValue Is Nothing OrElse Me.SelectedValue.ToString.Trim = ""
        Else
            Return Me.cboLookupData.SelectedValue Is Nothing OrElse Me.cboLookupData.SelectedValue.ToString.Trim = "-1"
        End If
    End Function
    ''' <summary>
    ''' False fills the host with the inner combo, and True lets it keep its own size and position.
    ''' </summary>
    Private Sub AdjustControlsSizes(ByVal iblnFlag As Boolean)
        If Not iblnFlag Then
            cboLookupData.Dock = DockStyle.Fill
        Else
            cboLookupData.Dock = DockStyle.None
        End If
    End Sub
    ''' <summary>
    ''' Enter moves focus to the next control in tab order, and Space opens or closes the drop-down
    ''' list.
    ''' </summary>
    Private Sub cboLookupData_KeyPress1(sender As Object, e As KeyPressEventArgs) Handles cboLookupData.KeyPress
        Select Case e.KeyChar
            ' SendKeys posts a Tab keystroke, which the form handles like a normal Tab press.
            Case Convert.ToChar(Keys.Enter)
                SendKeys.Send("{TAB}")
            Case Convert.ToChar(Keys.Space)
                If Me.cboLookupData.DroppedDown Then
                    Me.cboLookupData.DroppedDown = False
                Else
                    Me.cboLookupData.DroppedDown = True
                End If
        End Select
    End Sub
    ''' <summary>
    ''' Forwards the inner combo's selection changes to the host form as this control's own event.
    ''' </summary>
    Private Sub cboLookupData_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cboLookupData.SelectedIndexChanged

        RaiseEvent cboLookUpIndexChanged(sender, e)
    End Sub
    Private Sub ctrComboBox_autoComplete_Disposed(sender As Object, e As EventArgs) Handles Me.Disposed

    End Sub
    ''' <summary>
    ''' When the control is enabled, a Required field shows a yellow fill and an orange border. When
    ''' it is disabled, only the fill is reset to white and the border stays as it was.
    ''' </summary>
    Private Sub ctrComboBox_autoComplete_EnabledChanged(sender As Object, e As EventArgs) Handles Me.EnabledChanged
        If CType(sender, ctrComboBox_autoComplete).Enabled = True Then
            If Me.Required Then
                Me.cboLookupData.FillColor = Color.LightYellow
                Me.cboLookupData.BorderColor = Color.Orange
            Else
                Me.cboLookupData.FillColor = Color.White
                Me.cboLookupData.BorderColor = Color.SeaGreen
            End If
        Else
            Me.cboLookupData.FillColor = Color.White
        End If
    End Sub
    ''' <summary>
    ''' Setting this does not load anything. Fill or one of its variants must be called afterwards.
    ''' </summary>
    Public Property LookupType As LookupEnum
        Get
            Return _LookupType
        End Get
        Set(ByVal value As LookupEnum)
            _LookupType = value
        End Set
    End Property
    ''' <summary>
    ''' Makes strValid reject the placeholder selection. It also controls the colors chosen on
    ''' enter, leave and enable changes.
    ''' </summary>
    Public Property Required() As Boolean
        Get
            Return _blnRequired
        End Get
        Set(ByVal value As Boolean)
            _blnRequired = value
            If value Then
                Me.cboLookupData.BackColor = Color.LightYellow
            End If
        End Set
    End Property
    ''' <summary>
    ''' The setter forwards to the inner combo only. The getter still returns the base control's
    ''' color.
    ''' </summary>
    Public Overrides Property BackColor As Color
        Get
            Return MyBase.BackColor
        End Get
        Set(value As Color)
            cboLookupData.BackColor = value
        End Set
    End Property
    ''' <summary>
    ''' Shows or hides the screen-opener button. With it hidden, the layout table drops to one
    ''' column so the combo can use the freed width.
    ''' </summary>
    Public Property EnableSearch As Boolean
        Get
            Return _EnableSearch
        End Get
        Set(ByVal value As Boolean)
            _EnableSearch = value
            ctrScreenOpeners.Visible = value
            If value = False Then
                Me.tblCboPanl.ColumnCount = 1
            End If
        End Set
    End Property
    ''' <summary>
    ''' Reads and writes the inner combo's edit text, not the text of the selected row.
    ''' </summary>
    Public Property SelectedText() As String
        Get
            Return cboLookupData.Text
        End Get
        Set(ByVal value As String)
            cboLookupData.Text = value
        End Set
    End Property
    ''' <summary>
    ''' In text mode the value is the combo text, with blank text as Nothing. In id mode it is the
    ''' inner combo's bound value.
    ''' </summary>
    Public Property SelectedValue() As Object

        Get
            ' In Visual Basic this test is also True when no ValueMember has been set.
            If _strValueMember = "" Then
                If cboLookupData.Text.Trim = "" Then
                    Return Nothing
                Else
                    Return cboLookupData.Text
                End If
            Else
                Return Me.cboLookupData.SelectedValue
            End If

        End Get
        Set(ByVal value As Object)
            ' -1 always selects row 0, the placeholder when one exists, instead of searching for a
            ' row with id -1. With no data source this does nothing.
            If value = -1 Then
                If Me.cboLookupData.DataSource IsNot Nothing Then
                    Me.cboLookupData.SelectedIndex = 0
                End If
            ElseIf Me.cboLookupData.DataSource IsNot Nothing AndAlso value IsNot Nothing Then
                Me.cboLookupData.SelectedValue = value
            End If
        End Set
    End Property
    ''' <summary>
    ''' Setting a source normalizes it first, then sets the starting selection. Reading gives back
    ''' the normalized list, not the object that was assigned.
    ''' </summary>
    Public Property DataSource As Object
        Get
            Return cboLookupData.DataSource
        End Get
        Set(ByVal value As Object)
            ' CourtsType needs the court-type copier. Every other lookup goes through the generic
            ' reflection path.
            If LookupType = LookupEnum.CourtsType Then
                cboLookupData.DataSource = objGetCtypeData(value)
            Else
                cboLookupData.DataSource = objGetLookupSource(value)
            End If

            ' Two items means the placeholder plus one entry. For example, "----" and one user
            ' selects index 1, the user. The Try swallows any exception raised by selecting it.
            If cboLookupData.Items.Count = 2 And _blnChooseFirstItem Then
                Try
                    cboLookupData.SelectedIndex = 1 'Selected First Item
                Catch ex As Exception
                End Try
            ElseIf cboLookupData.Items.Count > 0 Then
                cboLookupData.SelectedIndex = 0
            End If
        End Set
    End Property

    Public Property intAssessmentCategoryId() As Long?
        Get
            Return _intAssessmentCategoryId
        End Get
        Set(ByVal value As Long?)
            _intAssessmentCategoryId = value
        End Set
    End Property
    ''' <summary>
    ''' Names the source property used for the text, which objGetLookupSource reads by reflection.
    ''' That method replaces it with "strLookupText" once the rows are normalized.
    ''' </summary>
    Public Property DisplayMember() As String
        Get
            Return _strDisplayMember
        End Get
        Set(ByVal value As String)
            _strDisplayMember = value
        End Set
    End Property
    Public Property ValueMember() As String
        Get
            Return _strValueMember
        End Get
        Set(ByVal value As String)
            _strValueMember = value
        End Set
    End Property
    Public Property intEventStatusCode() As Long
        Get
            Return _intEventStatusCode
        End Get
        Set(ByVal value As Long)
            _intEventStatusCode = value
        End Set
    End Property
    Public Property intIsWork() As Long?
        Get
            Return _intIsWork
        End Get
        Set(ByVal value As Long?)
            _intIsWork = value
        End Set
    End Property
    Public Property intCourtId() As Long?
        Get
            Return _intCourtId
        End Get
        Set(ByVal value As Long?)
            _intCourtId = value
        End Set
    End Property
    Public Property intCourtTypeCode() As Long?
        Get
            Return _intCourtTypeCode
        End Get
        Set(ByVal value As Long?)
            _intCourtTypeCode = value
        End Set
    End Property
    ''' <summary>
    ''' Backed by _intCourtTypeId rather than _intCourtType. This is the value GetData passes for
    ''' PartyType and ContractTypeSub.
    ''' </summary>
    Public Property intCourtType() As Long?
        Get
            Return _intCourtTypeId
        End Get
        Set(ByVal value As Long?)
            _intCourtTypeId = value
        End Set
    End Property
    Public Property intCourtLocation() As Long
        Get
            Return _intCourtLocationId
        End Get
        Set(ByVal value As Long)
            _intCourtLocationId = value
        End Set
    End Property
    ''' <summary>
    ''' Passed as the filter for CaseMoneyByParty. Its default of -1 applies until a caller sets it.
    ''' </summary>
    Public Property IntPartyCode() As Long
        Get
            Return _IntPartyCode
        End Get
        Set(ByVal value As Long)
            _IntPartyCode = value
        End Set
    End Property
    Public Property IntPartyTypCode() As Long
        Get
            Return _IntPartyTypCode
        End Get
        Set(ByVal value As Long)
            _IntPartyTypCode = value
        End Set
    End Property

    Public Property IntExcePartyTypCode() As Long
        Get
            Return _IntExcePartyTypCode
        End Get
        Set(ByVal value As Long)
            _IntExcePartyTypCode = value
        End Set
    End Property
    Public Property intRegBook() As Long
        Get
            Return _intregBook
        End Get
        Set(ByVal value As Long)
            _intregBook = value
        End Set
    End Property

    Public Property intCaseID() As Long?
        Get
            Return _intCaseID
        End Get
        Set(ByVal value As Long?)
            _intCaseID = value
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
    Public Property intPetitionTemplete() As Long?
        Get
            Return _intPetitionTemplete
        End Get
        Set(ByVal value As Long?)
            _intPetitionTemplete = value
        End Set
    End Property
    Public Property intPropertyTypeCode() As Long?
        Get
            Return _intPropertyTypeCode
        End Get
        Set(ByVal value As Long?)
            _intPropertyTypeCode = value
        End Set
    End Property


    Public Property dtmNewspaperReportDateFrom() As Date?
        Get
            Return _dtmNewsPaperReportDateFrom
        End Get
        Set(ByVal value As Date?)
            _dtmNewsPaperReportDateFrom = value
        End Set
    End Property
    Public Property intNewsPaperReportClosed() As Long?
        Get
            Return _intNewsPaperReportClosed
        End Get
        Set(ByVal value As Long?)
            _intNewsPaperReportClosed = value
        End Set
    End Property
    Public Property dtmNewsPaperReportDateTo() As Date?
        Get
            Return _dtmNewsPaperReportDateTo
        End Get
        Set(ByVal value As Date?)
            _dtmNewsPaperReportDateTo = value
        End Set
    End Property
    Public Property intAccountType() As Long?
        Get
            Return _intAccountType
        End Get
        Set(ByVal value As Long?)
            _intAccountType = value
        End Set
    End Property

    Public Property intDepartmentCode() As Long?
        Get
            Return _intDepartmentCode
        End Get
        Set(ByVal value As Long?)
            _intDepartmentCode = value
        End Set
    End Property
    ''' <summary>
    ''' Passed as the filter for ServiceBYCategory.
    ''' </summary>
    Public Property intParaFirst() As Long?
        Get
            Return _intParaFirst
        End Get
        Set(ByVal value As Long?)
            _intParaFirst = value
        End Set
    End Property
    Public Property intNpDocumentCategoryCode() As Long?
        Get
            Return _intNpDocumentCategoryCode
        End Get
        Set(ByVal value As Long?)
            _intNpDocumentCategoryCode = value
        End Set
    End Property
    Public Property intCourtJudgmentType() As Long?
        Get
            Return _intCourtJudgmentType
        End Get
        Set(ByVal value As Long?)
            _intCourtJudgmentType = value
        End Set
    End Property
    Public Event evTextChanged()
    ''' <summary>
    ''' The font is set after InitializeComponent, so it overrides the font set in the designer.
    ''' </summary>
    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        cboLookupData.Font = New Font("Tahoma", 8, FontStyle.Regular)
    End Sub
    Private _EnableSearch As Boolean = True
    ''' <summary>
    ''' Re-raised without arguments, so handlers read the current text through SelectedText.
    ''' </summary>
    Private Sub cboLookupData_TextChanged(sender As Object, e As EventArgs) Handles cboLookupData.TextChanged
        RaiseEvent evTextChanged()
    End Sub
    Private Sub cboLookupData_KeyUp(sender As Object, e As KeyEventArgs)
        RaiseEvent evTextChanged()
    End Sub
    ''' <summary>
    ''' Always returns False, and the setter discards the value, so the designer can set it without
    ''' any effect.
    ''' </summary>
    Public Property KeepYellowIfReadOnly As Boolean
        Get
            Return False
        End Get
        Set(value As Boolean)
        End Set
    End Property
    Private Sub ctrFormOpen_Click(sender As Object, e As EventArgs)

    End Sub
    Private _intPetitionAttachmentEnum As Integer
    ''' <summary>
    ''' Hands the current lookup type to the opener so it opens the matching screen.
    ''' </summary>
    Private Sub ctrScreenOpeners_btnOpenFrom(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctrScreenOpeners.btnOpenFrom
        ctrScreenOpeners.ScreenLookupType = LookupType
    End Sub
    ''' <summary>
    ''' Runs when the screen opened from the button closes. It reloads the list for the types below
    ''' so entries added or changed in that screen appear.
    ''' </summary>
    Private Sub ctrScreenOpeners_ShowDailogClosed(ByVal iLookupEnum As ctrScreenOpener.LookupEnum, ByVal ObjSendBaseData As BaseData, ByVal objlstData As Object) Handles ctrScreenOpeners.ShowDailogClosed
        Select Case iLookupEnum
            ' Each of these types calls Fill, which rebuilds the list and moves the selection back
            ' to the default row.
            Case ctrScreenOpener.LookupEnum.FTLocations, ctrScreenOpener.LookupEnum.PartyType, ctrScreenOpener.LookupEnum.CourtsType, ctrScreenOpener.LookupEnum.CaseStatus, ctrScreenOpener.LookupEnum.RegistryBook, ctrScreenOpener.LookupEnum.CaseType
                Fill()
            Case ctrScreenOpener.LookupEnum.Users

                Fill()
            ' These types, and any type not listed, leave the current list as it is.
            Case ctrScreenOpener.LookupEnum.CJudges, ctrScreenOpener.LookupEnum.courtTypeALLData

            Case Else
        End Select
    End Sub

    Private Sub ctrComboBox_autoComplete_RightToLeftChanged(sender As Object, e As EventArgs) Handles Me.RightToLeftChanged

    End Sub

    Private Sub cboLookupData_DrawItem(sender As Object, e As DrawItemEventArgs)

    End Sub

    ''' <summary>
    ''' On focus a Required field keeps its yellow and orange look. Other fields get a white fill
    ''' and a violet border.
    ''' </summary>
    Private Sub cboLookupData_Enter(sender As Object, e As EventArgs) Handles cboLookupData.Enter
        If Me.Required Then
            Me.cboLookupData.FillColor = Color.LightYellow
            Me.cboLookupData.BorderColor = Color.Orange
        Else
            Me.cboLookupData.FillColor = Color.White
            Me.cboLookupData.BorderColor = Color.Violet
        End If
    End Sub

    Private Sub tblCboPanl_Paint(sender As Object, e As PaintEventArgs) Handles tblCboPanl.Paint

    End Sub

    ''' <summary>
    ''' On leaving, a non-Required field's border changes to blue. A Required field keeps the same
    ''' yellow and orange look it has while focused.
    ''' </summary>
    Private Sub cboLookupData_Leave(sender As Object, e As EventArgs) Handles cboLookupData.Leave
        If Me.Required Then
            Me.cboLookupData.FillColor = Color.LightYellow
            Me.cboLookupData.BorderColor = Color.Orange
        Else
            Me.cboLookupData.FillColor = Color.White
            Me.cboLookupData.BorderColor = Color.DodgerBlue
        End If
    End Sub
End Class
