' Wraps an inner combo box, cboLookupData, in a user control that loads a lookup list chosen by
' LookupType and shows it with an optional placeholder row. Callers set LookupType and any filter
' properties, then call Fill. GetData builds a list either from fixed entries or from a DAL lookup
' call. Fill sets DisplayMember and ValueMember, then the DataSource setter reshapes the items
' into LookupData or CourtTypeData rows, binds them to the inner combo and selects the first row.
' That order matters because the reshaping reads the stored member names by reflection. The
' control also colours the combo for required fields, turns Enter into Tab, relays index and text
' changes as its own events, and reloads itself when the screen-opener dialog closes.
Imports System.Collections.Generic
Imports System.ComponentModel
Imports System.Drawing
Imports System.Data
Imports System.Windows.Forms
Imports Common
Imports DAL

''' <summary>
''' cboLookupData, tblCboPanl and ctrScreenOpeners are the child controls this class drives. Every
''' displayed item, selection and colour change goes through cboLookupData, while this class's own
''' DisplayMember, ValueMember and DataSource properties act as a front for it.
''' </summary>
Public Class ctrComboBox
    ''' <summary>
    ''' Loads the list for the current LookupType and binds it. Each branch sets DisplayMember and
    ''' ValueMember before DataSource because the DataSource setter reads those names by reflection
    ''' to build rows. Reversing the order would map items with whatever names were stored before.
    ''' Any exception raised while loading or binding ends the method at the empty Catch without
    ''' rethrowing, so the combo keeps what it showed before and the opener tooltip is not updated.
    ''' </summary>
    Public Sub Fill()

        Try

            ' NONE (-1) is the field's initial value, so a control whose LookupType was never set
            ' returns here without touching the combo.
            If _LookupType = LookupEnum.NONE Then Exit Sub

            ' GetData also assigns lstLookupData and, for CourtsType, lstCourtsTypeData. The
            ' branches below each pick the field that holds the rows for their type, so GetData
            ' must run before any of them.
            lstRetrivedLookupData = GetData(LookupType)

            If LookupType = LookupEnum.FTDepartmentNameByFTCourtCode Then
                ' lstLookupData is the same instance GetData just returned, so this branch binds
                ' the same rows as the default branch, under the same member names.
                DisplayMember = "strLookupText"
                ValueMember = "intLookupId"
                DataSource = lstLookupData

            ElseIf LookupType = LookupEnum.FTDepartmentWithTypeByFtCourtCode Then
                ' Binds the location rows held in lstFtDepartmentData by department name and code.
                ' GetData has an empty case for this type, so the load above does not change that
                ' field.
                DisplayMember = "strDepartmentName"
                ValueMember = "intDepartmentCode"
                DataSource = lstFtDepartmentData

            ElseIf LookupType = LookupEnum.CourtsType Then
                ' The rows come from lstCourtsTypeData rather than the returned list. The
                ' DataSource setter routes this type to objGetCtypeData, which keeps
                ' intCourtTypeCode as the value and strCourtTypeName as the text.
                DisplayMember = "strCourtTypeName" ' No need to Define any other obj from ctrlist in this case
                ValueMember = "intCourtTypeCode"
                DataSource = lstCourtsTypeData

            ElseIf LookupType = LookupEnum.RegistryBook Then

                DisplayMember = "strLookupText" ' No need to Define any other obj from ctrlist in this case
                ValueMember = "intLookupId"
                DataSource = lstLookupData

            ElseIf LookupType = LookupEnum.CaseStatus Then

                DisplayMember = "strLookupText"
                ValueMember = "intLookupId"
                DataSource = lstLookupData


            ElseIf LookupType = LookupEnum.AlertContactCategory Then

                DisplayMember = "strLookupText"
                ValueMember = "intLookupId"
                DataSource = lstLookupData

            Else

                ' Every type without its own branch ends here, including the types for which
                ' GetData adds nothing. An empty list still binds, and shows only the placeholder
                ' row when _blnDisplayWordChoose is on.
                DisplayMember = "strLookupText" 'Default Values
                ValueMember = "intLookupId"
                DataSource = lstRetrivedLookupData

            End If

            ' Only reached when loading and binding succeeded, since an exception above jumps
            ' straight to the Catch and skips the tooltip update.
            ctrScreenOpeners.ChangeToolTip(LookupType)

        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Runs the same load-and-bind sequence as Fill's default branch, always with strLookupText and
    ''' intLookupId as member names, whatever LookupType is. GetData takes its filters from this
    ''' control's properties, such as intCourtType and intParaFirst. There is no Try here, so unlike
    ''' Fill, exceptions from the DAL or from binding reach the caller.
    ''' </summary>
    Public Sub FillByParameters(ByVal iintCourtTypeId As Long, intCourtLocationId As Long)

        If _LookupType = LookupEnum.NONE Then Exit Sub

        lstRetrivedLookupData = GetData(LookupType)

        DisplayMember = "strLookupText"
        ValueMember = "intLookupId"
        DataSource = lstRetrivedLookupData

    End Sub

    ''' <summary>
    ''' Same load-and-bind sequence as FillByParameters, and like it returns early for NONE and lets
    ''' exceptions from loading or binding reach the caller.
    ''' </summary>
    Public Sub FillBasedOnFilter(ParamArray objFilter As Object())

        If _LookupType = LookupEnum.NONE Then Exit Sub

        lstRetrivedLookupData = GetData(LookupType)

        DisplayMember = "strLookupText"
        ValueMember = "intLookupId"
        DataSource = lstRetrivedLookupData

    End Sub

    ''' <summary>
    ''' Request object for the CourtsType lookup. GetData assigns a new instance every time it
    ''' builds that list.
    ''' </summary>
    Private objCourtTypeData As Common.CourtTypeData
    Public blnNjDocumentTypesOnly As Boolean = False
    Private _dtmNewsPaperReportDateFrom As Date?
    Private _dtmNewsPaperReportDateTo As Date?
    Private _intNewsPaperReportClosed As Long?
    Dim _intCourtJudgmentType As Long?
    Dim _intScreenType As Long?
    Dim _intUserDepartmentID As Long?
    Dim _blnRemoveCurrentLocationFromList As Boolean = False
    Dim _intDepartmentCode As Long?
    Private objCtype As CourtTypeData
    ''' <summary>
    ''' Request object shared by most GetData cases, each of which assigns a new instance. The
    ''' DashBoardYearsOnly cases then reuse this field for the trailing row they append, so
    ''' afterwards it points at an item inside the returned list.
    ''' </summary>
    Private objLookupData As LookupData

    ''' <summary>
    ''' Selects which list GetData builds. While it is NONE, Fill, FillByParameters and
    ''' FillBasedOnFilter return without loading.
    ''' </summary>
    Private _LookupType As LookupEnum = LookupEnum.NONE
    Private _intCourtTypeId As Long?
    Private intUserId As Long
    Private _intCourtLocationId As Long = -1
    Dim _IntPartyCode As Long = -1
    Private _IntPartyTypCode As Long = -1
    Private _IntExcePartyTypCode As Long = -1
    ''' <summary>
    ''' Name of the source property to show. objGetLookupSource reads it by reflection and then
    ''' overwrites it with strLookupText, so after a bind it names the inner row property, not the
    ''' caller's.
    ''' </summary>
    Private _strDisplayMember As String
    ''' <summary>
    ''' Name of the source property used as the value. Whether it is set decides if rows carry
    ''' numeric ids or use their text as the value, and which branch blnIsEmpty and the
    ''' SelectedValue getter take.
    ''' </summary>
    Private _strValueMember As String
    Dim _intCourtId As Long?
    Dim _intCourtTypeCode As Long?
    Private _intEventStatusCode As Long

    Dim _intParticipantId As Long?
    Dim _intSerial As Long?
    Dim _intAccountType As Long?
    Dim _intOfficerRole As Long?
    Dim _intDocumentStatusCode As Long?
    Dim _intFTCourtCode As Long?
    Dim _intIsWork As Long?
    Dim _blnRequired As Boolean
    Dim _blnDisplayWordAll As Boolean
    ''' <summary>
    ''' True by default, so bound lists start with a row whose id is -1 unless a caller clears the
    ''' flag.
    ''' </summary>
    Dim _blnDisplayWordChoose As Boolean = True
    Private _blnDisplayOtherWord As Boolean = False
    Dim _blnDisplayBindedObjectsOnly As Boolean = False
    ''' <summary>
    ''' Read by the DataSource setter only when exactly two items end up in the combo.
    ''' </summary>
    Dim _blnChooseFirstItem As Boolean = True
    ''' <summary>
    ''' Recreated and returned by every GetData call, so it always holds the rows from the latest
    ''' load.
    ''' </summary>
    Dim lstLookupData As Common.SerializableList(Of Common.LookupData)
    ''' <summary>
    ''' Assigned only by the CourtsType case of GetData and bound only by Fill's CourtsType branch.
    ''' </summary>
    Dim lstCourtsTypeData As Common.SerializableList(Of Common.CourtTypeData)
    ''' <summary>
    ''' Holds the list the last GetData call returned, which is the same instance as lstLookupData
    ''' at that moment.
    ''' </summary>
    Dim lstRetrivedLookupData As Common.SerializableList(Of Common.LookupData)
    Dim lstFtDepartmentData As Common.SerializableList(Of Common.CLocationData)
    Dim lstPartyType As Common.SerializableList(Of Common.PartyTypeData)

    Dim _intInActiveValue As Long?

    Dim _intregBook As Long = -1
    Dim _intCaseTypeCode As Long?
    Dim _intMediationCourtCode As Long?
    Dim _intCaseID As Long?
    Dim _intDocumentTypeCode As Long?
    Dim _intAppCassFlag As Long?
    Dim _intGovernateId As Long?
    Dim _intPetitionTemplete As Long?
    Dim _intPropertyTypeCode As Long?
    Dim _intManualTransScreenType As Integer
    Dim _intAssessmentCategoryId As Long?
    Dim _intRelatedPartyType As Long?
    Dim _intNpDocumentCategoryCode As Long?

    Dim _blnRemovePublichRightParticpant As Boolean = False
    Dim _intGroupCode As Long?

    Dim _intCourtType As Long?
    Dim _intParaFirst As Long?
    Dim _EnableSearch As Boolean = True

    Dim _intPetitionAttachmentEnum As Integer

    ''' <summary>
    ''' Builds the rows for the given type. Fixed types add LookupData entries to a new list in the
    ''' order written, which is also the display order. DAL types replace the list with the one the
    ''' call returns, passing a request whose strOpr, and for some types intFirstParam, comes from
    ''' this control. Types with no case, or with an empty case, return the new empty list.
    ''' </summary>
    Private Function GetData(ByVal ienumLookupName As LookupEnum) As Common.SerializableList(Of Common.LookupData)
        ' Recreated on every call, so the fixed entries never pile up across repeated fills of the
        ' same control.
        lstLookupData = New Common.SerializableList(Of Common.LookupData)("intLookupId", "strLookupText")

        Select Case ienumLookupName

            Case LookupEnum.Taxes
                objLookupData = New Common.LookupData
                objLookupData.strOpr = "lookup"
                lstLookupData = DAL.VoucherCls.Sql_Tax_Lookup(objLookupData)
            Case LookupEnum.ServiceCategory
                objLookupData = New Common.LookupData
                objLookupData.strOpr = "lookup"
                lstLookupData = DAL.VoucherCls.Sql_SrvCategory_Lookup(objLookupData)
            Case LookupEnum.ServiceBYCategory
                objLookupData = New Common.LookupData
                ' intParaFirst has to be set before Fill for the service-by-category and
                ' sub-service lists. Its current value is copied into intFirstParam as it is.
                objLookupData.intFirstParam = intParaFirst
                lstLookupData = DAL.VoucherCls.Sql_Srv_By_Category_Lookup(objLookupData)

            Case LookupEnum.ServiceSub
                objLookupData = New Common.LookupData
                objLookupData.intFirstParam = intParaFirst
                lstLookupData = DAL.VoucherCls.Sql_SrvSUB_By_Category_Lookup(objLookupData)

            Case LookupEnum.CourtsType

                ' The result goes to lstCourtsTypeData, not lstLookupData, so the list GetData
                ' returns for this type is the empty one made at the top. Fill binds
                ' lstCourtsTypeData instead.
                objCourtTypeData = New Common.CourtTypeData
                objCourtTypeData.strOpr = "lookup"
                lstCourtsTypeData = DAL.CTypeCls.Sql_Ctype_Lookup(objCourtTypeData)

            Case LookupEnum.ExternalProvider

                Dim objLookups As New Common.LookupData
                ' A single fixed entry with id 1.
                objLookups.intLookupId = 1
                objLookups.strLookupText = "Google"
                lstLookupData.Add(objLookups)

            Case LookupEnum.CourtsType_Special

                Dim objLookups As New Common.LookupData
                ' Ids 36 to 41 in ascending order. These numbers are what SelectedValue returns
                ' for each entry, not their positions in the combo.
                objLookups.intLookupId = 36
                objLookups.strLookupText = "إتفاقيات"
                lstLookupData.Add(objLookups)

                objLookups = New Common.LookupData
                objLookups.intLookupId = 37
                objLookups.strLookupText = "إستشارات"
                lstLookupData.Add(objLookups)

                objLookups = New Common.LookupData
                objLookups.intLookupId = 38
                objLookups.strLookupText = "مقابلات"
                lstLookupData.Add(objLookups)

                objLookups = New Common.LookupData
                objLookups.intLookupId = 39
                objLookups.strLookupText = "إنذارات"
                lstLookupData.Add(objLookups)

                objLookups = New Common.LookupData
                objLookups.intLookupId = 40
                objLookups.strLookupText = "وكالات"
                lstLookupData.Add(objLookups)

                objLookups = New Common.LookupData
                objLookups.intLookupId = 41
                objLookups.strLookupText = "سندات"
                lstLookupData.Add(objLookups)

            Case LookupEnum.RegistryBook

                objLookupData = New Common.LookupData()
                objLookupData.strOpr = "lookup"
                ' The request built above is not passed on, because this DAL call takes no
                ' arguments.
                lstLookupData = DAL.CommonCls.Sql_RegistryBook_Lookup()


            Case LookupEnum.PartyType

                objLookupData = New Common.LookupData
                objLookupData.strOpr = "lookup"
                ' Filtered by intCourtType, which reads _intCourtTypeId.
                objLookupData.intFirstParam = intCourtType
                lstLookupData = DAL.PartTypeCls.Sql_PartyType_Lookup(objLookupData)

            Case LookupEnum.Months

                Dim objLookups As New Common.LookupData
                ' Ids 1 to 12 follow calendar order, so SelectedValue gives the month number
                ' directly, and index equals id once the -1 placeholder row is counted as index 0.
                objLookups.intLookupId = 1
                objLookups.strLookupText = "January"
                lstLookupData.Add(objLookups)

                objLookups = New Common.LookupData
                objLookups.intLookupId = 2
                objLookups.strLookupText = "February"
                lstLookupData.Add(objLookups)

                objLookups = New Common.LookupData
                objLookups.intLookupId = 3
                objLookups.strLookupText = "March"
                lstLookupData.Add(objLookups)

                objLookups = New Common.LookupData
                objLookups.intLookupId = 4
                objLookups.strLookupText = "April"
                lstLookupData.Add(objLookups)

                objLookups = New Common.LookupData
                objLookups.intLookupId = 5
                objLookups.strLookupText = "May"
                lstLookupData.Add(objLookups)

                objLookups = New Common.LookupData
                objLookups.intLookupId = 6
                objLookups.strLookupText = "June"
                lstLookupData.Add(objLookups)

                objLookups = New Common.LookupData
                objLookups.intLookupId = 7
                objLookups.strLookupText = "July"
                lstLookupData.Add(objLookups)

                objLookups = New Common.LookupData
                objLookups.intLookupId = 8
                objLookups.strLookupText = "August"
                lstLookupData.Add(objLookups)

                objLookups = New Common.LookupData
                objLookups.intLookupId = 9
                objLookups.strLookupText = "September"
                lstLookupData.Add(objLookups)

                objLookups = New Common.LookupData
                objLookups.intLookupId = 10
                objLookups.strLookupText = "October"
                lstLookupData.Add(objLookups)

                objLookups = New Common.LookupData
                objLookups.intLookupId = 11
                objLookups.strLookupText = "November"
                lstLookupData.Add(objLookups)

                objLookups = New Common.LookupData
                objLookups.intLookupId = 12
                objLookups.strLookupText = "December"
                lstLookupData.Add(objLookups)

            Case LookupEnum.PartySide

                Dim objLookups As New Common.LookupData
                ' Three fixed entries with ids 1, 2 and 3 in ascending order.
                objLookups.intLookupId = 1
                objLookups.strLookupText = "الموكل"
                lstLookupData.Add(objLookups)

                objLookups = New Common.LookupData
                objLookups.intLookupId = 2
                objLookups.strLookupText = "الخصم"
                lstLookupData.Add(objLookups)

                objLookups = New Common.LookupData
                objLookups.intLookupId = 3
                objLookups.strLookupText = "أخرين"
                lstLookupData.Add(objLookups)

            Case LookupEnum.PartyDefinition

                objLookupData = New Common.LookupData()
                objLookupData.strOpr = "PartyDefinition"
                ' Uses the same DAL method as PartyType, but with a different strOpr and no
                ' intFirstParam filter.
                lstLookupData = DAL.PartTypeCls.Sql_PartyType_Lookup(objLookupData)

            Case LookupEnum.CaseStatus
                objLookupData = New LookupData
                objLookupData.strOpr = "lookup"
                lstLookupData = DAL.CaseStatusCls.Sql_Ctype_Lookup(objLookupData)

            Case LookupEnum.FTLocations
                objLookupData = New LookupData()
                objLookupData.strOpr = "lookup"
                lstLookupData = DAL.CLocationCls.Sql_Ctype_Lookup(objLookupData)

            Case LookupEnum.Users

                objLookupData = New Common.LookupData()
                objLookupData.strOpr = "User"
                ' Users, UsersAll, OfficeLawyers, TaskUsers and Users_OnlyEmp all call
                ' Sql_Users_Lookup and differ only in the strOpr they send.
                lstLookupData = DAL.UsersCls.Sql_Users_Lookup(objLookupData)

            Case LookupEnum.UsersAll

                objLookupData = New Common.LookupData()
                objLookupData.strOpr = "GetEMP"
                lstLookupData = DAL.UsersCls.Sql_Users_Lookup(objLookupData)

            Case LookupEnum.OfficeLawyers

                objLookupData = New Common.LookupData()
                objLookupData.strOpr = "GetLawyers"
                lstLookupData = DAL.UsersCls.Sql_Users_Lookup(objLookupData)

            Case LookupEnum.TaskUsers
                objLookupData = New Common.LookupData()
                objLookupData.strOpr = "TsksUsrLimited"
                lstLookupData = DAL.UsersCls.Sql_Users_Lookup(objLookupData)

            Case LookupEnum.Reminder_Duration
                objLookupData = New Common.LookupData()
                objLookupData.strOpr = "ReminderDur"
                lstLookupData = DAL.CalenderCls.Sql_Calender_Lookup(objLookupData)

            Case LookupEnum.ContractType
                objLookupData = New Common.LookupData()
                objLookupData.strOpr = "ContractType"
                lstLookupData = DAL.ContractCls._Contract_Lookups_Operations(objLookupData)

            Case LookupEnum.ContractTypeSub
                objLookupData = New Common.LookupData()
                objLookupData.strOpr = "ContractTypeSub"
                ' Reuses intCourtType as the filter, the same property PartyType reads.
                objLookupData.intFirstParam = intCourtType
                lstLookupData = DAL.ContractCls._Contract_Lookups_Operations(objLookupData)

            Case LookupEnum.Departments
                objLookupData = New Common.LookupData()
                objLookupData.strOpr = "lookup"
                lstLookupData = DAL.DepartmentsCls.Sql_Department_Lookup(objLookupData)

            Case LookupEnum.CaseMoneyByParty
                objLookupData = New Common.LookupData()
                objLookupData.strOpr = "lookup"
                ' IntPartyCode starts at -1, so the party filter must be assigned before Fill to
                ' get one party's rows.
                objLookupData.intFirstParam = IntPartyCode
                lstLookupData = DAL.CaseFinancialCls.Sql_CaseMoney_Lookup(objLookupData)


            Case LookupEnum.DashBoardYears

                ' Builds five entries with ids 0 to 4 and texts counting down from the current
                ' year. With current year Y, id 0 shows Y and id 4 shows Y - 4. The id is the
                ' offset, not the year, so callers reading SelectedValue get the offset and must
                ' subtract it from the year themselves.
                For i = 0 To 4
                    Dim objLookups As New Common.LookupData
                    objLookups.intLookupId = i
                    objLookups.strLookupText = CStr(Date.Now.Year - i)
                    lstLookupData.Add(objLookups)
                Next

            Case LookupEnum.FeeType
                Dim objLookups As New Common.LookupData
                ' One fixed entry, with id 2 rather than 1.
                objLookups.intLookupId = 2
                objLookups.strLookupText = "أتعاب"
                lstLookupData.Add(objLookups)

            Case LookupEnum.FeeIsHourly
                Dim objLookups As New Common.LookupData
                ' Two entries with ids 1 and 2.
                objLookups.intLookupId = 1
                objLookups.strLookupText = "دفعات"
                lstLookupData.Add(objLookups)

                objLookups = New Common.LookupData
                objLookups.intLookupId = 2
                objLookups.strLookupText = "بالساعة"
                lstLookupData.Add(objLookups)

            Case LookupEnum.RelatedCategory_CaseWork

                Dim objLookups As New Common.LookupData
                objLookups.intLookupId = 1
                objLookups.strLookupText = "قضايا منشأه"
                lstLookupData.Add(objLookups)

                objLookups = New Common.LookupData
                objLookups.intLookupId = 3
                objLookups.strLookupText = "أعمال بلا قضايا"
                lstLookupData.Add(objLookups)

                objLookups = New Common.LookupData
                ' Id 0 is added last, so it appears below the other two entries even though it is
                ' the smallest id.
                objLookups.intLookupId = 0
                objLookups.strLookupText = "لا شيء"
                lstLookupData.Add(objLookups)


            Case LookupEnum.RelatedCategory_All
                Dim objLookups As New Common.LookupData
                ' Entries appear in the order added, with ids 12, 10, 5, 8, 2 and 0, so index and
                ' id do not line up.
                objLookups.intLookupId = 12
                objLookups.strLookupText = "أصول"
                lstLookupData.Add(objLookups)

                objLookups = New Common.LookupData
                objLookups.intLookupId = 10
                objLookups.strLookupText = "تحصيلات"
                lstLookupData.Add(objLookups)

                objLookups = New Common.LookupData
                objLookups.intLookupId = 5
                objLookups.strLookupText = "شركات"
                lstLookupData.Add(objLookups)

                objLookups = New Common.LookupData
                objLookups.intLookupId = 8
                objLookups.strLookupText = "مصاريف"
                lstLookupData.Add(objLookups)

                objLookups = New Common.LookupData
                objLookups.intLookupId = 2
                objLookups.strLookupText = "أعمال بلا قضايا"
                lstLookupData.Add(objLookups)

                objLookups = New Common.LookupData
                objLookups.intLookupId = 0
                objLookups.strLookupText = "لا شيء"
                lstLookupData.Add(objLookups)

            Case LookupEnum.ColumnType
                Dim objLookups As New Common.LookupData
                ' One fixed entry with id 1.
                objLookups.intLookupId = 1
                objLookups.strLookupText = "Text"
                lstLookupData.Add(objLookups)

            Case LookupEnum.PaymentType

                Dim objLookups As New Common.LookupData
                ' Ids 1 to 4 in ascending order.
                objLookups.intLookupId = 1
                objLookups.strLookupText = "نقدي"
                lstLookupData.Add(objLookups)

                objLookups = New Common.LookupData
                objLookups.intLookupId = 2
                objLookups.strLookupText = "شيك"
                lstLookupData.Add(objLookups)

                objLookups = New Common.LookupData
                objLookups.intLookupId = 3
                objLookups.strLookupText = "كمبيالة"
                lstLookupData.Add(objLookups)

                objLookups = New Common.LookupData
                objLookups.intLookupId = 4
                objLookups.strLookupText = "فيزا"
                lstLookupData.Add(objLookups)


            Case LookupEnum.VoucherStatus

                Dim objLookups As New Common.LookupData
                ' Ids 1 to 5 in ascending order, with English texts unlike most fixed lists here.
                objLookups.intLookupId = 1
                objLookups.strLookupText = "Opened"
                lstLookupData.Add(objLookups)

                objLookups = New Common.LookupData
                objLookups.intLookupId = 2
                objLookups.strLookupText = "Partially"
                lstLookupData.Add(objLookups)

                objLookups = New Common.LookupData
                objLookups.intLookupId = 3
                objLookups.strLookupText = "Paid"
                lstLookupData.Add(objLookups)

                objLookups = New Common.LookupData
                objLookups.intLookupId = 4
                objLookups.strLookupText = "Deleted"
                lstLookupData.Add(objLookups)

                objLookups = New Common.LookupData
                objLookups.intLookupId = 5
                objLookups.strLookupText = "OverDue"
                lstLookupData.Add(objLookups)


            Case LookupEnum.VoucherType
                Dim objLookups As New Common.LookupData
                ' The ids skip 3 and 4, so the list holds 1, 2, 5 and 6.
                objLookups.intLookupId = 1
                objLookups.strLookupText = "فاتورة شراء"
                lstLookupData.Add(objLookups)

                objLookups = New Common.LookupData
                objLookups.intLookupId = 2
                objLookups.strLookupText = "فاتوره مبيعات"
                lstLookupData.Add(objLookups)

                objLookups = New Common.LookupData
                objLookups.intLookupId = 5
                objLookups.strLookupText = "تحصيل"
                lstLookupData.Add(objLookups)

                objLookups = New Common.LookupData
                objLookups.intLookupId = 6
                objLookups.strLookupText = "مصاريف"
                lstLookupData.Add(objLookups)

            Case LookupEnum.DiscountType
                Dim objLookups As New Common.LookupData
                objLookups.intLookupId = 1
                objLookups.strLookupText = "نقدي"
                lstLookupData.Add(objLookups)

                objLookups = New Common.LookupData
                objLookups.intLookupId = 2
                objLookups.strLookupText = "نسبة"
                lstLookupData.Add(objLookups)

            Case LookupEnum.CategoriesOfServices

                Dim objLookups As New Common.LookupData
                ' Id 7 is added before id 6, so it is shown first.
                objLookups.intLookupId = 7
                objLookups.strLookupText = "الإضافات"
                lstLookupData.Add(objLookups)

                objLookups = New Common.LookupData
                objLookups.intLookupId = 6
                objLookups.strLookupText = "الإقتطاعات"
                lstLookupData.Add(objLookups)

            Case LookupEnum.FinanceYear

                objLookupData = New Common.LookupData()
                objLookupData.strOpr = "FinYear"
                ' The financial years come from the voucher DAL with strOpr FinYear and no extra
                ' rows added here.
                lstLookupData = DAL.VoucherCls.Sql_Finance_Lookup(objLookupData)

            Case LookupEnum.DashBoardYearsOnly_Cases

                objLookupData = New Common.LookupData
                ' The years come from the DAL with strOpr Case. An id 0 entry is then appended, so
                ' it appears after all years and after the -1 placeholder that binding adds at the
                ' top.
                objLookupData.strOpr = "Case"
                lstLookupData = DAL.DashBoardCls.Sql_DashBoard_Years_Lookup(objLookupData)

                ' objLookupData is reassigned and that new instance is itself added to the list.
                objLookupData = New Common.LookupData
                objLookupData.intLookupId = 0
                objLookupData.strLookupText = "الجميع"
                lstLookupData.Add(objLookupData)

            Case LookupEnum.DashBoardYearsOnly_Work

                objLookupData = New Common.LookupData
                objLookupData.strOpr = "Work"
                ' Work, Party, Income and Outcome repeat the Case pattern with their own strOpr
                ' and the same trailing id 0 entry.
                lstLookupData = DAL.DashBoardCls.Sql_DashBoard_Years_Lookup(objLookupData)

                objLookupData = New Common.LookupData
                objLookupData.intLookupId = 0
                objLookupData.strLookupText = "الجميع"
                lstLookupData.Add(objLookupData)

            Case LookupEnum.DashBoardYearsOnly_Party

                objLookupData = New Common.LookupData
                objLookupData.strOpr = "Party"
                lstLookupData = DAL.DashBoardCls.Sql_DashBoard_Years_Lookup(objLookupData)

                objLookupData = New Common.LookupData
                objLookupData.intLookupId = 0
                objLookupData.strLookupText = "الجميع"
                lstLookupData.Add(objLookupData)


            Case LookupEnum.DashBoardYearsOnly_Income

                objLookupData = New Common.LookupData
                objLookupData.strOpr = "Income"
                lstLookupData = DAL.DashBoardCls.Sql_DashBoard_Years_Lookup(objLookupData)

                objLookupData = New Common.LookupData
                objLookupData.intLookupId = 0
                objLookupData.strLookupText = "الجميع"
                lstLookupData.Add(objLookupData)

            Case LookupEnum.DashBoardYearsOnly_Outcome

                objLookupData = New Common.LookupData
                objLookupData.strOpr = "Outcome"
                lstLookupData = DAL.DashBoardCls.Sql_DashBoard_Years_Lookup(objLookupData)

                objLookupData = New Common.LookupData
                objLookupData.intLookupId = 0
                objLookupData.strLookupText = "الجميع"
                lstLookupData.Add(objLookupData)

            Case LookupEnum.GovProc

                objLookupData = New Common.LookupData()
                objLookupData.strOpr = "lookup"
                ' Filtered by intDepartmentCode, which must be set before Fill.
                objLookupData.intFirstParam = intDepartmentCode
                lstLookupData = DAL.GovProcCls.Sql_GovProc_Lookup(objLookupData)

            Case LookupEnum.ParticipantType

                objLookupData = New Common.LookupData()
                ' The request is sent without strOpr or any filter.
                lstLookupData = DAL.ParticipantCls.Sql_ParticipantType_Lookup(objLookupData)


            Case LookupEnum.UsersRoles

                objLookupData = New Common.LookupData()
                objLookupData.strOpr = "Role"
                lstLookupData = DAL.UsersCls.Sql_UsersRoles_Lookup(objLookupData)


            Case LookupEnum.CaseType
                objLookupData = New LookupData
                objLookupData.strOpr = "lookup"
                lstLookupData = DAL.CaseTypeCls.Sql_CaseType_Lookup(objLookupData)

            Case LookupEnum.CaseTypeAdv

                objLookupData = New LookupData
                objLookupData.strOpr = "GetCustNames"
                ' Same DAL method as CaseType, but with strOpr GetCustNames.
                lstLookupData = DAL.CaseTypeCls.Sql_CaseType_Lookup(objLookupData)

            Case LookupEnum.courtTypeALLData

                objLookupData = New LookupData
                ' Only the request is prepared. No call follows, so this type returns the empty
                ' new list.
                objLookupData.strOpr = "lookup"

            Case LookupEnum.CJudges

                objLookupData = New Common.LookupData()
                objLookupData.strOpr = "lookup"
                ' Judges are loaded with strOpr lookup and no filter.
                lstLookupData = DAL.JudgeCls.Sql_Judge_Lookup(objLookupData)

            Case LookupEnum.Users_OnlyEmp

                objLookupData = New LookupData
                objLookupData.strOpr = "lookup"
                lstLookupData = DAL.UsersCls.Sql_Users_Lookup(objLookupData)


            Case LookupEnum.CompanyEstablish

                objLookupData = New Common.LookupData()
                objLookupData.strOpr = "Est"
                ' CompanyEstablish, CompanyStatus, CompanyType, CompanyType2, CompanyComm,
                ' CompanyMGT and AlertContactCategory share one DAL method and differ only by
                ' strOpr.
                lstLookupData = DAL.CompanyCls.Sql_Company_Lookups_Operations(objLookupData)

            Case LookupEnum.CompanyStatus

                objLookupData = New Common.LookupData()
                objLookupData.strOpr = "Status"
                lstLookupData = DAL.CompanyCls.Sql_Company_Lookups_Operations(objLookupData)

            Case LookupEnum.CompanyType

                objLookupData = New Common.LookupData()
                objLookupData.strOpr = "Type"
                lstLookupData = DAL.CompanyCls.Sql_Company_Lookups_Operations(objLookupData)

            Case LookupEnum.CompanyType2

                objLookupData = New Common.LookupData()
                objLookupData.strOpr = "Field"
                lstLookupData = DAL.CompanyCls.Sql_Company_Lookups_Operations(objLookupData)

            Case LookupEnum.CompanyComm

                objLookupData = New Common.LookupData()
                objLookupData.strOpr = "Comm"
                lstLookupData = DAL.CompanyCls.Sql_Company_Lookups_Operations(objLookupData)

            Case LookupEnum.CompanyMGT

                objLookupData = New Common.LookupData()
                objLookupData.strOpr = "Manager"
                lstLookupData = DAL.CompanyCls.Sql_Company_Lookups_Operations(objLookupData)

            Case LookupEnum.Rates

                objLookupData = New Common.LookupData()
                objLookupData.strOpr = "lookup"
                ' Rates are loaded with strOpr lookup and no filter.
                lstLookupData = DAL.RateCls.Sql_Rate_Lookup(objLookupData)

            Case LookupEnum.Alerts
                Dim objLookups As New Common.LookupData
                ' Display order is 1, 2, 3, 8, 7, 4, 5, 6, 0, so index and id differ from the
                ' fourth entry onward.
                objLookups.intLookupId = 1
                objLookups.strLookupText = "قضايا"
                lstLookupData.Add(objLookups)

                objLookups = New Common.LookupData
                objLookups.intLookupId = 2
                objLookups.strLookupText = "جلسات"
                lstLookupData.Add(objLookups)

                objLookups = New Common.LookupData
                objLookups.intLookupId = 3
                objLookups.strLookupText = "أعمال محاماة"
                lstLookupData.Add(objLookups)

                objLookups = New Common.LookupData
                objLookups.intLookupId = 8
                objLookups.strLookupText = "مصاريف"
                lstLookupData.Add(objLookups)

                objLookups = New Common.LookupData
                objLookups.intLookupId = 7
                objLookups.strLookupText = "فواتير"
                lstLookupData.Add(objLookups)

                objLookups = New Common.LookupData
                objLookups.intLookupId = 4
                objLookups.strLookupText = "مشاركين"
                lstLookupData.Add(objLookups)

                objLookups = New Common.LookupData
                objLookups.intLookupId = 5
                objLookups.strLookupText = "شركات"
                lstLookupData.Add(objLookups)

                objLookups = New Common.LookupData
                objLookups.intLookupId = 6
                objLookups.strLookupText = "مكتب"
                lstLookupData.Add(objLookups)

                objLookups = New Common.LookupData
                objLookups.intLookupId = 0
                objLookups.strLookupText = "أخرى"
                lstLookupData.Add(objLookups)


            Case LookupEnum.AlertContactCategory

                objLookupData = New Common.LookupData()
                objLookupData.strOpr = "AlertContact"
                lstLookupData = DAL.CompanyCls.Sql_Company_Lookups_Operations(objLookupData)

            Case LookupEnum.Alerts_CaseRelated
                Dim objLookups As New Common.LookupData
                ' Holds the Alerts ids 1, 2, 3 and 7 in that order, under the same texts as in
                ' Alerts.
                objLookups.intLookupId = 1
                objLookups.strLookupText = "قضايا"
                lstLookupData.Add(objLookups)

                objLookups = New Common.LookupData
                objLookups.intLookupId = 2
                objLookups.strLookupText = "جلسات"
                lstLookupData.Add(objLookups)

                objLookups = New Common.LookupData
                objLookups.intLookupId = 3
                objLookups.strLookupText = "أعمال محاماة"
                lstLookupData.Add(objLookups)

                objLookups = New Common.LookupData
                objLookups.intLookupId = 7
                objLookups.strLookupText = "فواتير"
                lstLookupData.Add(objLookups)

            Case LookupEnum.Alerts_NoneCases
                Dim objLookups As New Common.LookupData

                ' The instance created on the Dim line is replaced before use. The list ends up
                ' with ids 3 and 7 only.
                objLookups = New Common.LookupData
                objLookups.intLookupId = 3
                objLookups.strLookupText = "أعمال محاماة"
                lstLookupData.Add(objLookups)

                objLookups = New Common.LookupData
                objLookups.intLookupId = 7
                objLookups.strLookupText = "فواتير"
                lstLookupData.Add(objLookups)

            Case LookupEnum.Alerts_NotRelatedToAny
                Dim objLookups As New Common.LookupData

                ' The Dim instance is again replaced at once. This list holds ids 2, 4, 5 and 6.
                objLookups = New Common.LookupData
                objLookups.intLookupId = 2
                objLookups.strLookupText = "جلسات"
                lstLookupData.Add(objLookups)

                objLookups = New Common.LookupData
                objLookups.intLookupId = 4
                objLookups.strLookupText = "مشاركين"
                lstLookupData.Add(objLookups)

                objLookups = New Common.LookupData
                objLookups.intLookupId = 5
                objLookups.strLookupText = "شركات"
                lstLookupData.Add(objLookups)

                objLookups = New Common.LookupData
                objLookups.intLookupId = 6
                objLookups.strLookupText = "مكتب"
                lstLookupData.Add(objLookups)

            ' Both cases have no statements, so they return the empty list created at the top of
            ' the function.
            Case LookupEnum.FTDepartmentWithTypeByFtCourtCode
            Case LookupEnum.Nationalities


        End Select

        Return lstLookupData

    End Function
    ''' <summary>
    ''' Returns False only when Required is set and the selected value reads as -1, which is the id
    ''' of the placeholder row. Otherwise it returns True.
    ''' </summary>
    Public Function strValid(ByVal ienmMode As Common.Globals.LookUpOperationEnm) As Boolean

        Try

            If _blnRequired Then

                ' When nothing is selected, SelectedValue is Nothing and ToString throws. The
                ' Catch turns that into False as well, so an empty required combo also fails.
                If SelectedValue.ToString = "-1" Then
                    strValid = False
                    Exit Function
                End If

            End If

            ' Non-required combos return True without reading the selection at all.
            Return True

        Catch ex As Exception

            Return False

        End Try

    End Function

    ''' <summary>
    ''' Converts any enumerable into a new List(Of LookupData), reading the properties named by
    ''' _strValueMember and _strDisplayMember by reflection, then points the member names at the
    ''' LookupData properties. Example: three source items with _blnDisplayWordChoose left True give
    ''' four rows, the first with id -1 and text "----". The DataSource setter then selects that
    ''' first row.
    ''' </summary>
    Private Function objGetLookupSource(ByVal objSource As Object) As Object

        ' If calling this function then the Lookup implement will be according to LookupData class
        '----------------------------------------------------------------------------------------
        If objSource Is Nothing Then Return Nothing

        Dim lstData As New List(Of Common.LookupData)
        Dim objData As New LookupData

        ' DashBoardYears always gets a -1 row with its own text, even when both placeholder flags
        ' are off. For other types the Choose flag takes priority over the All flag.
        If LookupType = LookupEnum.DashBoardYears Then
            objData.intLookupId = -1
            objData.strLookupText = "الجميع"
            lstData.Add(objData)
        ElseIf _blnDisplayWordChoose Then
            objData.intLookupId = -1
            objData.strLookupText = "----"
            lstData.Add(objData)
        ElseIf _blnDisplayWordAll Then

            Dim objLookups As New Common.LookupData
            objLookups.strLookupText = "----"
            ' This row's id comes from assigning Nothing rather than -1, so it does not match the
            ' "-1" checks in strValid and blnIsEmpty.
            objLookups.intLookupId = Nothing
            lstData.Add(objLookups)

        End If
        ' Late-bound loop, so objSource must be enumerable. Each item needs a readable property
        ' named by _strDisplayMember; otherwise GetProperty returns Nothing and the GetValue call
        ' on it throws.
        For Each objTempData In objSource

            objData = New LookupData

            ' When no value member was named, intLookupId keeps its default and the text becomes
            ' the value further down. CLng throws for a value that cannot be converted to a Long.
            If _strValueMember IsNot Nothing Then
                'This Condition Added Here because we save Objects now to ValueMember instead of saving ID Value so To not ovveride ValueMember 
                'to IntLookupId once It has been set have to allow binding ctr to any object and Get its Property 
                objData.intLookupId = CLng(objTempData.GetType.GetProperty(_strValueMember).GetValue(objTempData, Nothing))
            End If

            ' A null display value becomes an empty string, so the combo shows a blank row instead
            ' of failing on ToString.
            If objTempData.GetType.GetProperty(_strDisplayMember).GetValue(objTempData, Nothing) Is Nothing Then
                objData.strLookupText = ""
            Else
                objData.strLookupText = objTempData.GetType.GetProperty(_strDisplayMember).GetValue(objTempData, Nothing).ToString
            End If

            ' Each extra field is copied only when the source type has the property and its value
            ' is non-null, otherwise it is cleared. LookupData items passed in keep their extras,
            ' while other types get none unless they declare the same property names.
            If objTempData.GetType.GetProperty("objLookupExtraValue") Is Nothing OrElse objTempData.GetType.GetProperty("objLookupExtraValue").GetValue(objTempData, Nothing) Is Nothing Then
                objData.objLookupExtraValue = Nothing
            Else
                objData.objLookupExtraValue = objTempData.GetType.GetProperty("objLookupExtraValue").GetValue(objTempData, Nothing)
            End If

            If objTempData.GetType.GetProperty("objLookupExtraValue_2") Is Nothing OrElse objTempData.GetType.GetProperty("objLookupExtraValue_2").GetValue(objTempData, Nothing) Is Nothing Then
                objData.objLookupExtraValue_2 = Nothing
            Else
                objData.objLookupExtraValue_2 = objTempData.GetType.GetProperty("objLookupExtraValue_2").GetValue(objTempData, Nothing)
            End If

            If objTempData.GetType.GetProperty("dblValue") Is Nothing OrElse objTempData.GetType.GetProperty("dblValue").GetValue(objTempData, Nothing) Is Nothing Then
                objData.dblValue = Nothing
            Else
                objData.dblValue = objTempData.GetType.GetProperty("dblValue").GetValue(objTempData, Nothing)
            End If

            If objTempData.GetType.GetProperty("intUserCode") Is Nothing OrElse objTempData.GetType.GetProperty("intUserCode").GetValue(objTempData, Nothing) Is Nothing Then
                objData.intUserCode = Nothing
            Else
                objData.intUserCode = objTempData.GetType.GetProperty("intUserCode").GetValue(objTempData, Nothing)
            End If

            ' strPartyName on the source is copied into strUserName on the row, a differently
            ' named property.
            If objTempData.GetType.GetProperty("strPartyName") Is Nothing OrElse objTempData.GetType.GetProperty("strPartyName").GetValue(objTempData, Nothing) Is Nothing Then
                objData.strUserName = Nothing
            Else
                objData.strUserName = objTempData.GetType.GetProperty("strPartyName").GetValue(objTempData, Nothing)
            End If

            lstData.Add(objData)

        Next

        ' The member names are overwritten after the loop. A later bind then reads LookupData
        ' property names unless the caller sets them again, which Fill always does before
        ' assigning DataSource.
        DisplayMember = "strLookupText"
        cboLookupData.DisplayMember = "strLookupText"

        ' The value is intLookupId only when a value member was named. Otherwise the display text
        ' also serves as the value.
        If _strValueMember IsNot Nothing Then
            ValueMember = "intLookupId"
            cboLookupData.ValueMember = "intLookupId"
        Else
            ValueMember = "strLookupText"
            cboLookupData.ValueMember = "strLookupText"
        End If

        Return lstData

    End Function
    ''' <summary>
    ''' Copies CourtTypeData items into a new list, keeping code, name and registry book code, and
    ''' adds a -1 row only when the Choose flag is set. The All flag and the DashBoardYears row do
    ''' not apply here. Every item must be a CourtTypeData, or the CType cast throws.
    ''' </summary>
    Private Function objGetCtypeData(ByVal objSource As Object) As Object

        ' If calling this function then the Lookup implement will be according to LookupData class
        '----------------------------------------------------------------------------------------
        If objSource Is Nothing Then Return Nothing

        Dim lstData As New Common.SerializableList(Of Common.CourtTypeData)
        Dim objData As New CourtTypeData

        If _blnDisplayWordChoose Then
            objData.intCourtTypeCode = -1
            objData.strCourtTypeName = "----"
            lstData.Add(objData)
        End If

        For Each objTempData In objSource

            objData = New CourtTypeData
            objData.intCourtTypeCode = CType(objTempData, Common.CourtTypeData).intCourtTypeCode
            objData.strCourtTypeName = CType(objTempData, Common.CourtTypeData).strCourtTypeName
            objData.intRegBookCode = CType(objTempData, Common.CourtTypeData).intRegBookCode
            lstData.Add(objData)

        Next
        ' Pins the member names to the CourtTypeData properties, overwriting whatever Fill set, so
        ' later reads of ValueMember give intCourtTypeCode.
        DisplayMember = "strCourtTypeName"
        ValueMember = "intCourtTypeCode"
        cboLookupData.ValueMember = "intCourtTypeCode"
        cboLookupData.DisplayMember = "strCourtTypeName"
        Return lstData

    End Function
    ''' <summary>
    ''' In VB both Nothing and an empty string compare equal to "", so the first branch covers an
    ''' unset value member. After any non-null DataSource assignment, both reshaping functions have
    ''' set ValueMember, so the second branch is the one used once bound. Example: with the
    ''' placeholder selected, the inner SelectedValue is -1, its string is "-1", and the result is
    ''' True.
    ''' </summary>
    Public Function blnIsEmpty() As Boolean

        If _strValueMember = "" Then

            Return SelectedValue Is Nothing OrElse SelectedValue.ToString.Trim = ""

        Else

            Return cboLookupData.SelectedValue Is Nothing OrElse cboLookupData.SelectedValue.ToString.Trim = "-1"

        End If
    End Function
    ''' <summary>
    ''' False makes the combo fill its host cell. True returns it to its own size and position.
    ''' </summary>
    Private Sub AdjustControlsSizes(ByVal iblnFlag As Boolean)
        If Not iblnFlag Then
            cboLookupData.Dock = DockStyle.Fill
        Else
            cboLookupData.Dock = DockStyle.None
        End If
    End Sub
    ''' <summary>
    ''' Enter is turned into Tab so focus moves to the next control instead of the key reaching the
    ''' combo. Space opens a closed drop-down and closes an open one.
    ''' </summary>
    Private Sub cboLookupData_KeyPress1(sender As Object, e As KeyPressEventArgs) Handles cboLookupData.KeyPress
        Select Case e.KeyChar
            Case Chr(Keys.Enter)
                SendKeys.Send("{TAB}")
                Exit Sub
            Case Chr(Keys.Space)
                If cboLookupData.DroppedDown Then
                    cboLookupData.DroppedDown = False
                Else
                    cboLookupData.DroppedDown = True
                End If
        End Select

    End Sub
    ''' <summary>
    ''' Re-raises the inner index change with the inner combo as sender, so handlers see
    ''' cboLookupData rather than this control. It also fires for index changes made by code, such
    ''' as the selection made during a bind.
    ''' </summary>
    Private Sub cboLookupData_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles cboLookupData.SelectedIndexChanged

        RaiseEvent cboLookUpIndexChanged(sender, e)

    End Sub
    Private Sub ctrComboBox_Disposed(sender As Object, e As EventArgs) Handles Me.Disposed
    End Sub
    Private Sub ctrComboBox_EnabledChanged(sender As Object, e As EventArgs) Handles Me.EnabledChanged

        ' The sender cast assumes the event came from this control. Disabling only resets the fill
        ' colour, and the border keeps its last colour.
        If CType(sender, ctrComboBox).Enabled Then
            If Required Then
                cboLookupData.FillColor = System.Drawing.Color.LightYellow
                cboLookupData.BorderColor = Color.Orange
            Else
                cboLookupData.FillColor = Color.White
                cboLookupData.BorderColor = Color.SeaGreen
            End If
        Else
            cboLookupData.FillColor = Color.White
        End If

    End Sub
    ''' <summary>
    ''' Setting the type does not load anything, so call Fill afterwards to rebuild the list.
    ''' </summary>
    Public Property LookupType() As LookupEnum
        Get
            Return _LookupType
        End Get
        Set(ByVal value As LookupEnum)
            _LookupType = value
        End Set
    End Property
    ''' <summary>
    ''' Setting True tints the inner combo at once. Setting False leaves its BackColor as it was;
    ''' the Enter, Leave and EnabledChanged handlers later apply FillColor and BorderColor from the
    ''' flag.
    ''' </summary>
    Public Property Required() As Boolean
        Get
            Return _blnRequired
        End Get
        Set(value As Boolean)
            _blnRequired = value
            If value = True Then cboLookupData.BackColor = Color.LightYellow
        End Set
    End Property
    ''' <summary>
    ''' The assigned colour goes to the inner combo only. Reading the property returns this
    ''' control's own BackColor, which the setter does not change.
    ''' </summary>
    Public Overrides Property BackColor As System.Drawing.Color
        Get
            Return MyBase.BackColor
        End Get
        Set(value As System.Drawing.Color)
            cboLookupData.BackColor = value
        End Set
    End Property
    ''' <summary>
    ''' False hides the opener and collapses the layout to one column. True shows the opener again
    ''' but leaves the column count as it is.
    ''' </summary>
    Public Property EnableSearch() As Boolean
        Get
            Return _EnableSearch
        End Get
        Set(value As Boolean)

            _EnableSearch = value
            ctrScreenOpeners.Visible = value

            If Not value Then
                Me.tblCboPanl.ColumnCount = 1
            End If
        End Set
    End Property
    Public Property SelectedText() As String
        Get
            Return cboLookupData.Text
        End Get
        Set(value As String)
            cboLookupData.Text = value
        End Set
    End Property
    ''' <summary>
    ''' Without a value member, the text is the value and blank text reads as Nothing. With one, the
    ''' inner combo's bound value is returned, which is -1 for the placeholder row.
    ''' </summary>
    Public Property SelectedValue() As Object
        Get
            If _strValueMember = "" Then
                If cboLookupData.Text.Trim = "" Then Return Nothing
                Return cboLookupData.Text
            Else
                Return cboLookupData.SelectedValue
            End If
        End Get
        Set(value As Object)
            ' A numeric -1 selects index 0 instead of searching for the value, so it also selects
            ' the first real row when no placeholder was added. Without a DataSource, any assigned
            ' value is ignored, including -1.
            If IsNumeric(value) AndAlso (value = -1) Then
                If cboLookupData.DataSource IsNot Nothing Then

                    cboLookupData.SelectedIndex = 0
                    Exit Property
                End If
            ElseIf cboLookupData.DataSource IsNot Nothing AndAlso value IsNot Nothing Then
                cboLookupData.SelectedValue = value
            End If

        End Set
    End Property
    ''' <summary>
    ''' The getter returns the reshaped list built by the setter, not the object that was assigned.
    ''' </summary>
    Public Property DataSource() As Object
        Get
            Return cboLookupData.DataSource
        End Get
        Set(value As Object)

            ' CourtsType keeps CourtTypeData rows; every other type is converted to LookupData
            ' rows.
            If LookupType = LookupEnum.CourtsType Then
                cboLookupData.DataSource = objGetCtypeData(value)
            Else
                cboLookupData.DataSource = objGetLookupSource(value)
            End If

            ' Both branches select index 0, which is the placeholder when one was added. The
            ' two-item branch also ignores a failing selection. An empty list, or a source that
            ' reshapes to Nothing, leaves nothing selected.
            If cboLookupData.Items.Count = 2 And _blnChooseFirstItem = True Then
                Try
                    cboLookupData.SelectedIndex = 0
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
    ''' Only stored here. The inner combo's own member names are set by the two reshaping functions.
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
        Set(value As Long?)
            _intCourtTypeCode = value
        End Set
    End Property

    ''' <summary>
    ''' Backed by _intCourtTypeId. GetData passes it as the filter for PartyType and
    ''' ContractTypeSub.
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
    ''' Filter for CaseMoneyByParty. It stays -1 until assigned.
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
        Set(value As Long?)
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
    ''' <summary>
    ''' Filter that GetData passes for GovProc.
    ''' </summary>
    Public Property intDepartmentCode() As Long?
        Get
            Return _intDepartmentCode
        End Get
        Set(ByVal value As Long?)
            _intDepartmentCode = value
        End Set
    End Property

    ''' <summary>
    ''' Filter that GetData passes for ServiceBYCategory and ServiceSub.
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

    Public Event evValidating(ByVal objSender As ctrComboBox)
    Public Event evOpenForm(ByVal objSender As ctrComboBox)
    Public Event OpenButtonIsClicked(sender As Object, e As System.EventArgs)
    ''' <summary>
    ''' Raised from the inner combo's SelectedIndexChanged, so subscribers can run during Fill as
    ''' well as when the user picks an item.
    ''' </summary>
    Public Event cboLookUpIndexChanged(sender As Object, e As System.EventArgs)
    ''' <summary>
    ''' Raised from the inner combo's TextChanged, which covers both typing and selection changes.
    ''' </summary>
    Public Event evTextChanged()


    ''' <summary>
    ''' The font is set after InitializeComponent, so it replaces the font that initialization gave
    ''' the inner combo.
    ''' </summary>
    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

        cboLookupData.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)

    End Sub

    Private Sub cboLookupData_TextChanged(sender As Object, e As EventArgs) Handles cboLookupData.TextChanged
        RaiseEvent evTextChanged()
    End Sub
    Private Sub cboLookupData_KeyUp(sender As Object, e As KeyEventArgs)
        RaiseEvent evTextChanged()
    End Sub

    ''' <summary>
    ''' Reads always return False, and assigned values are not stored anywhere.
    ''' </summary>
    Public Property KeepYellowIfReadOnly As Boolean
        Get
            Return False
        End Get
        Set(value As Boolean)

        End Set
    End Property


#Region "Open Lookup"
    Private Sub ctrFormOpen_Click(sender As Object, e As EventArgs)

    End Sub
    ''' <summary>
    ''' Hands the current LookupType to the opener when its open button fires, so the opener knows
    ''' which list this combo shows.
    ''' </summary>
    Private Sub ctrScreenOpeners_btnOpenFrom(sender As Object, e As EventArgs) Handles ctrScreenOpeners.btnOpenFrom
        ctrScreenOpeners.ScreenLookupType = LookupType

    End Sub
    ''' <summary>
    ''' After the opener's dialog closes, the listed types reload through Fill so the combo reflects
    ''' the current data. CJudges and courtTypeALLData take no action. The cases compare
    ''' ctrScreenOpener.LookupEnum, a separate enum from this class's LookupEnum.
    ''' </summary>
    Private Sub ctrScreenOpeners_ShowDailogClosed(iLookupEnum As ctrScreenOpener.LookupEnum, ObjSendBaseData As BaseData, objlstData As Object) Handles ctrScreenOpeners.ShowDailogClosed


        Select Case iLookupEnum
            Case Is = ctrScreenOpener.LookupEnum.FTLocations, ctrScreenOpener.LookupEnum.PartyType,
                ctrScreenOpener.LookupEnum.CourtsType, ctrScreenOpener.LookupEnum.CaseStatus,
                ctrScreenOpener.LookupEnum.RegistryBook, ctrScreenOpener.LookupEnum.CaseType
                Fill()
            Case ctrScreenOpener.LookupEnum.Users
                Fill()
            Case ctrScreenOpener.LookupEnum.CJudges, ctrScreenOpener.LookupEnum.courtTypeALLData 'Open From Judges Screen
        End Select

    End Sub
    Private Sub ctrComboBox_RightToLeftChanged(sender As Object, e As EventArgs) Handles Me.RightToLeftChanged

    End Sub

    Private Sub cboLookupData_DrawItem(sender As Object, e As DrawItemEventArgs)

    End Sub

#End Region

    ''' <summary>
    ''' On focus, required fields stay yellow with an orange border. Others get a white fill and a
    ''' violet border, which Leave swaps for DodgerBlue.
    ''' </summary>
    Private Sub cboLookupData_Enter(sender As Object, e As EventArgs) Handles cboLookupData.Enter

        If Required Then
            cboLookupData.FillColor = System.Drawing.Color.LightYellow
            cboLookupData.BorderColor = Color.Orange
        Else
            cboLookupData.FillColor = Color.White
            cboLookupData.BorderColor = Color.Violet
        End If

    End Sub

    Private Sub tblCboPanl_Paint(sender As Object, e As PaintEventArgs) Handles tblCboPanl.Paint

    End Sub
    ''' <summary>
    ''' Restores the resting colours. Only the border of non-required fields differs from the
    ''' focused look.
    ''' </summary>
    Private Sub cboLookupData_Leave(sender As Object, e As EventArgs) Handles cboLookupData.Leave

        If Required Then
            cboLookupData.FillColor = System.Drawing.Color.LightYellow
            cboLookupData.BorderColor = Color.Orange
        Else
            cboLookupData.FillColor = Color.White
            cboLookupData.BorderColor = Color.DodgerBlue
        End If

    End Sub

    Private Sub cboLookupData_DrawItem_1(sender As Object, e As DrawItemEventArgs) Handles cboLookupData.DrawItem
        If LookupType = LookupEnum.AlertContactCategory Then

            For Each currentItem As Object In cboLookupData.Items

                Dim item As Object = TryCast(currentItem, LookupData)

                If (item IsNot Nothing) AndAlso (item = 1) Then
                End If

            Next
        End If

    End Sub

    ''' <summary>
    ''' Values are explicit, so adding or moving a member does not shift the others. NONE (-1) makes
    ''' the fill methods return without loading, and DashBoardYears (50) is the only value that
    ''' changes how objGetLookupSource builds the placeholder row.
    ''' </summary>
    Public Enum LookupEnum As Integer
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
        MoneyAdv = 44
        AlertContactCategory = 45
        TaskUsers = 46
        Reminder_Duration = 47
        ContractType = 48
        ContractTypeSub = 49
        DashBoardYears = 50
        FeeType = 51
        DashBoardYearsOnly_Cases = 52
        DashBoardYearsOnly_Work = 53
        DashBoardYearsOnly_Party = 54
        Taxes = 55
        ServiceCategory = 56
        PaymentType = 57
        FeeIsHourly = 58
        RelatedCategory_All = 59
        ServiceBYCategory = 60
        DiscountType = 61
        VoucherType = 62
        VoucherStatus = 63
        FinanceYear = 64
        CategoriesOfServices = 65
        Users_OnlyEmp = 66
        ColumnType = 67
        CourtsType_Special = 68
        Alerts_NoneCases = 69
        Alerts_CaseRelated = 70
        Alerts_NotRelatedToAny = 71
        CaseTypeAdv = 72
        DashBoardYearsOnly_Income = 73
        PartyDefinition = 74
        RelatedCategory_CaseWork = 75
        PartySide = 76
        Months = 77
        OfficeLawyers = 78
        DashBoardYearsOnly_Outcome = 79
        ServiceSub = 80
        ExternalProvider = 81
    End Enum

End Class
