' Loads and saves court cases together with their parties, notes, classes, related cases, results,
' appearances, hearings, contracts, custom fields and file folders. GetCase and
' GetCase_DetailReport fill many ByRef lists in one call and mark row 0 of the case list with
' intIsExit. SaveCase later reads that flag to choose between inserting a new case and updating an
' existing one. On update, SaveCase writes the changed child lists through one SqlConnection and
' SqlTransaction, mirrors folder and file changes on disk and, when FOnlineFTP is 0, over FTP, and
' only then commits. The case loading and saving methods read the current user from the first
' entry of GlobalCls.lstLoginInfo.
Imports Common
Imports Common.JudgeData
Imports System.Data.SqlClient
Public Class CaseService
    Shared objClass As New Common.CaseClassData
    ''' <summary>
    ''' Shared by every caller in the process. SaveCase replaces it with a new JudgeData each time
    ''' it clears a case's appearances, so no value left from an earlier save is used.
    ''' </summary>
    Shared objAppearanceData As New Common.JudgeData
    Shared objWarningData As New Common.WarningData
    Shared objPartyData As New Common.PartyData
    Shared objNoteData As New Common.NoteData
    Shared objCaseFileData As New Common.CaseFileData
    Shared objCaseFolderData As New Common.FolderData
    Shared objBaseMoneyData As New Common.BasicMoneyData
    Shared objExpMoneyData As New Common.ExpensMoneyData
    Shared objClientMoneyData As New Common.ClientMoneyData
    Shared objCaseResultData As New Common.CaseResultData
    Public Shared saveCaseFirstTime() As Object
    Public Property strCategoryFolderName As String

    'Check if any judgies have the same appearance code, it will show them as default in the appearance tab, if not, it will show all judgies by court code
    Public Shared Function GetJudgesAppearance(ByVal intCourtType As Integer, ByVal intLocationCode As Integer, ByRef lstAppData As SerializableList(Of AppearanceData), ByRef lstAppearance As SerializableList(Of AppearanceJudgesData), ByRef lstAssignedJudges As SerializableList(Of JudgeData)) As SerializableList(Of JudgeData)

        ' lstJudgeData holds the full judge list for the court and location, and it is what the
        ' function returns. Judges matched to appearance links go only into lstAssignedJudges.
        Dim lstJudgeData As New SerializableList(Of JudgeData), objAppData As New AppearanceData, lstAppearanceData As New SerializableList(Of AppearanceJudgesData), objJudgeData As New JudgeData, objFilterData As New JudgeData, objFilterAppearance As New AppearanceJudgesData
        ' The same court type and location drive both the judge query and the appearance-link
        ' query, so the two lists share one scope before they are joined below.
        objJudgeData.intJudgeCourt = intCourtType : objJudgeData.intJudgeLocation = intLocationCode : objFilterAppearance.intAppearanceCourtCode = intCourtType : objFilterAppearance.intAppearanceLocationCode = intLocationCode
        ' Clearing an existing list stops repeated calls from stacking judges from an earlier
        ' court or location. A Nothing list is left as it is.
        If lstAssignedJudges IsNot Nothing Then lstAssignedJudges.Clear()
        objAppData.strOpr = "Select"
        ' The appearance list is loaded with strOpr "Select" and no court or location set on the
        ' request object. It is handed back through lstAppData.
        lstAppData = AppearanceJudgesCls.Sql_Appearance_Trans(objAppData)
        lstJudgeData = AppearanceJudgesCls.Sql_GetJudges(objJudgeData)
        ' The appearance-judge links are limited to the same court and location as the judges, so
        ' only links that can match a loaded judge come back.
        lstAppearanceData = AppearanceJudgesCls.Sql_GetAppearanceJudges(objFilterAppearance)

        ' lstAppearance receives lstDefaultView of the links, using an expression on
        ' intAppearanceCourtCode and the court type. For example, intCourtType 2 gives
        ' "[intAppearanceCourtCode=(2) Asc]".
        lstAppearance = lstAppearanceData.lstDefaultView("[intAppearanceCourtCode=(" & intCourtType.ToString & ") Asc]")
        If lstJudgeData IsNot Nothing AndAlso lstJudgeData.Count > 0 AndAlso lstAppearanceData IsNot Nothing Then
            ' Joins every appearance link with every judge. A judge linked to two appearances
            ' yields two entries in lstAssignedJudges, one per appearance code.
            For j As Integer = 0 To lstAppearanceData.Count - 1
                For i As Integer = 0 To lstJudgeData.Count - 1
                    ' All three keys must match. The comparisons are on nullable values joined
                    ' with And, so if any key is Nothing the condition is not True and the pair is
                    ' skipped.
                    If lstJudgeData(i).intJudgeCourt = lstAppearanceData(j).intAppearanceCourtCode And lstJudgeData(i).intJudgeCode = lstAppearanceData(j).intJudgeCode And lstJudgeData(i).intJudgeLocation = lstAppearanceData(j).intAppearanceLocationCode Then
                        ' A new JudgeData per match means setting the appearance code and name on
                        ' the assigned entry leaves the judge rows in lstJudgeData unchanged.
                        objFilterData = New JudgeData
                        objFilterData.intJudgeCode = lstJudgeData(i).intJudgeCode
                        objFilterData.intJudgeCourt = lstJudgeData(i).intJudgeCourt
                        objFilterData.intJudgeLocation = lstJudgeData(i).intJudgeLocation
                        objFilterData.strFullName = lstJudgeData(i).strFullName
                        objFilterData.intAppearanceCode = lstAppearanceData(j).intAppearanceCode
                        objFilterData.strAppearanceName = lstAppearanceData(j).strAppearanceName

                        ' The chief flag is set to 0 when it is missing or -1, and any other value
                        ' is copied. For example, -1 gives 0, Nothing gives 0, and 1 stays 1.
                        If lstJudgeData(i).intJudgeChief IsNot Nothing Then
                            If lstJudgeData(i).intJudgeChief.Value <> -1 Then
                                objFilterData.intJudgeChief = lstJudgeData(i).intJudgeChief
                            Else
                                objFilterData.intJudgeChief = 0
                            End If
                        Else
                            objFilterData.intJudgeChief = 0
                        End If
                        ' The caller must supply lstAssignedJudges whenever any match can occur,
                        ' because entries are added to it directly.
                        lstAssignedJudges.Add(objFilterData)
                    End If
                Next
            Next
        End If
        ' The full judge list is returned, not the assigned subset. Callers read the matches from
        ' lstAssignedJudges.
        Return lstJudgeData
    End Function

    ''' <summary>
    ''' Replaces the judges of one appearance: the first entry carries a Delete, every entry is then
    ''' added back, and finally the appearance record itself is written. The list needs at least one
    ''' entry, since item 0 is read without a count check. Each call is made on its own, with no
    ''' shared connection or transaction passed in.
    ''' </summary>
    Public Shared Function SaveAppearance(ByVal ilstAppJudgeData As SerializableList(Of JudgeData), ByVal iobjAppData As AppearanceData) As SerializableList(Of JudgeData)

        ' The Delete runs before the adds so the rows written in the loop are not removed. Item
        ' 0's strOpr is then overwritten to "Add" in the loop, so it serves both as the Delete
        ' carrier and as the first row added back.
        ilstAppJudgeData(0).strOpr = "Delete"
        AppearanceJudgesCls.Sql_AppearanceJudges_Trans(ilstAppJudgeData(0))

        For ia As Integer = 0 To ilstAppJudgeData.Count - 1
            ilstAppJudgeData(ia).strOpr = "Add"
            AppearanceJudgesCls.Sql_AppearanceJudges_Trans(ilstAppJudgeData(ia))
        Next

        ' strOpr on iobjAppData is not set here, so the operation the caller put on it decides
        ' what is written for the appearance record.
        AppearanceJudgesCls.Sql_Appearance_Trans(iobjAppData)

        ' Always Nothing; the result carries no data.
        Return Nothing
    End Function

    ''' <summary>
    ''' Read-only counterpart of GetCase for reports: it loads one existing case with its parties,
    ''' notes, classes, related cases, hearings, contracts, results and custom-field values. The
    ''' case must exist, since lstCaseData(0) is read straight after the lookup. There is no Try, so
    ''' a database error reaches the caller; a completed run returns 0.
    ''' </summary>
    Public Shared Function GetCase_DetailReport(ByVal objCaseData As CaseData, ByRef lstCaseData As SerializableList(Of CaseData), ByRef lstCaseData_Related As SerializableList(Of CaseData), ByRef lstClassAssigned As SerializableList(Of CaseClassData), ByRef lstPartyData As SerializableList(Of PartyData), ByRef lstNoteData As SerializableList(Of NoteData), ByRef lstCaseAppearance As SerializableList(Of AppearanceData), ByRef lstCaseHearing As SerializableList(Of HearingData), ByRef lstCaseResultData As SerializableList(Of CaseResultData), ByRef lstContractData As SerializableList(Of ContractData), ByRef lstCust_TheData As SerializableList(Of Case_CustomField_Data)) As Long?

        Dim lstAppearanceJudgesData As New SerializableList(Of AppearanceJudgesData)

        'To get case data by coderegbook and casecode
        objCaseData.loginLUserID = GlobalCls.lstLoginInfo(0).intUserCode
        lstCaseData = CaseCls.GetCase(objCaseData)

        'if the value =0 it's mean the case not exit and the user open it from case list
        lstCaseData(0).intIsExit = 1


        objCaseData.loginLUserID = GlobalCls.lstLoginInfo(0).intUserCode
        ' From here objCaseData holds the loaded row rather than the caller's request object.
        objCaseData = lstCaseData(0)
        Dim objCust_TheData As New Common.Case_CustomField_Data, objCust_TBuildData As New Common.CaseType_CustomField_Data
        'check if case have custom fields

        If lstCaseData(0).intCaseTypeCode IsNot Nothing AndAlso lstCaseData(0).intCaseTypeCode <> -1 Then
            objCust_TheData.strOpr = "Select"
            objCust_TBuildData.strOpr = "Select"
            objCust_TBuildData.intCaseTypeCode = lstCaseData(0).intCaseTypeCode
            objCust_TheData.intCaseTypeCode = lstCaseData(0).intCaseTypeCode
            objCust_TheData.intCaseCode = lstCaseData(0).intCaseCode
            lstCust_TheData = Ctype_CustomFieldCls.Sql_CustomField_Data_Get(objCust_TheData)
            'if not have custom fields
        Else : lstCust_TheData = New SerializableList(Of Common.Case_CustomField_Data)
        End If

        'initialize case data settings and variables
        lstCaseAppearance = New SerializableList(Of AppearanceData)
        ' These empty lists are replaced by the loads below, except lstCaseAppearance, which stays
        ' empty in the report.
        lstClassAssigned = New SerializableList(Of CaseClassData)
        lstCaseData_Related = New Common.SerializableList(Of CaseData)
        lstNoteData = New SerializableList(Of NoteData)
        lstPartyData = New SerializableList(Of PartyData)
        lstCaseHearing = New SerializableList(Of HearingData)
        lstContractData = New SerializableList(Of ContractData)

        'get case related data
        objCaseData.intLastUpdatedBy = GlobalCls.lstLoginInfo(0).intUserCode
        ' Every child load is keyed on the loaded case. Related cases and classes take the whole
        ' row; the rest take intCaseCode.
        lstCaseData_Related = CaseCls.GetRelatedCases(lstCaseData(0))
        lstClassAssigned = CaseCls.GetClassesByCaseID(lstCaseData(0))
        lstNoteData = CaseCls.Sql_Note_GetByCaseCode(lstCaseData(0).intCaseCode)
        lstPartyData = CaseCls.GetPartyByCaseID(lstCaseData(0).intCaseCode)
        ' Hearings are requested for the case code with -1 and two Nothing values for the
        ' remaining arguments, the same call GetCase makes.
        lstCaseHearing = HearingCls.Sql_Hearing_GetByCaseCode(lstCaseData(0).intCaseCode, -1, Nothing, Nothing)
        lstContractData = ContractCls.Sql_Contract_Get_By_CaseCode(lstCaseData(0).intCaseCode)
        CaseCls.GetAppearanceByCaseID(lstCaseData(0).intCaseCode)
        lstCaseResultData = CaseCls.Sql_CaseResult_GetByCaseCode(lstCaseData(0).intCaseCode)

        ' The return value is always 0 when the end is reached; it does not report whether any
        ' list came back empty.
        Return 0
    End Function

    ''' <summary>
    ''' Loads everything a case screen shows, either for a case that does not exist yet or for one
    ''' that does. Returns 0 when it completes and 999 when any exception is thrown, in which case
    ''' the ByRef lists may be only partly filled. lstcalenderdata and noofmsg are not assigned in
    ''' either branch.
    ''' </summary>
    Public Shared Function GetCase(ByVal objCaseData As CaseData, ByRef lstCaseData As SerializableList(Of CaseData), ByRef lstCaseData_Related As SerializableList(Of CaseData), ByRef lstClass As SerializableList(Of CaseClassData), ByRef lstClassAssigned As SerializableList(Of CaseClassData), ByRef lstPartyData As SerializableList(Of PartyData), ByRef lstNoteData As SerializableList(Of NoteData), ByRef lstAppearanceData As SerializableList(Of AppearanceData), ByRef lstAppearanceJudgesData As SerializableList(Of AppearanceJudgesData), ByRef lstJudgeData As SerializableList(Of JudgeData), ByRef lstCaseAppearance As SerializableList(Of AppearanceData), ByRef lstSavedCaseAppearance As SerializableList(Of AppearanceJudgesData), ByRef lstCaseHearing As SerializableList(Of HearingData), ByRef lstFTp_Folder As SerializableList(Of FTP_FolderData), ByRef lstCaseResultData As SerializableList(Of CaseResultData), ByRef lstContractData As SerializableList(Of ContractData), ByRef lstCust_BuildData As SerializableList(Of CaseType_CustomField_Data), ByRef lstCust_TheData As SerializableList(Of Case_CustomField_Data), ByRef lstcalenderdata As SerializableList(Of CalenderData), ByRef noofmsg As String) As Long?
        Try
            Dim lstAppearanceJudge As New SerializableList(Of AppearanceJudgesData)
            'To get case data by coderegbook and casecode
            objCaseData.loginLUserID = GlobalCls.lstLoginInfo(0).intUserCode
            ' The caller's objCaseData is stamped with the current user before the lookup. An
            ' empty result sends the call down the new-case branch.
            lstCaseData = CaseCls.GetCase(objCaseData)
            '------------if create the case save the deafult
            ' ----------- value and intIsExit = 0
            'This Condition is for case that not exit and
            'user open it from the folder screen
            If lstCaseData.Count = 0 Then
                ' New case: the caller's request object itself becomes row 0, stamped as created
                ' and last updated by the current user. intIsExit 0 then tells SaveCase to insert
                ' rather than update.
                objCaseData.intCreatedBy = GlobalCls.lstLoginInfo(0).intUserCode
                objCaseData.intLastUpdatedBy = GlobalCls.lstLoginInfo(0).intUserCode

                lstCaseData.Add(objCaseData)
                '-------- initialize Case_Related tab 
                lstCaseData(0).intIsExit = 0
                '--------- get the class from regbook
                lstClass = CaseCls.GetClassesByRegBook(objCaseData)
                '--------- initialize appearance tab
                lstJudgeData = JudgesService.GetJudgesAppearance(objCaseData.intCourtType, objCaseData.intLocation, lstAppearanceData, lstAppearanceJudgesData, lstJudgeData)

                '---------initialize the rest of the tabs 
                lstCaseAppearance = New SerializableList(Of AppearanceData)
                ' In the new-case branch every tab list starts empty, except lstCaseHearing and
                ' the two custom-field lists, which are left as the caller passed them.
                lstClassAssigned = New SerializableList(Of CaseClassData)
                lstCaseData_Related = New Common.SerializableList(Of CaseData)
                lstNoteData = New SerializableList(Of NoteData)
                lstPartyData = New SerializableList(Of PartyData)
                lstSavedCaseAppearance = New SerializableList(Of AppearanceJudgesData)
                lstFTp_Folder = New SerializableList(Of FTP_FolderData)
                lstCaseResultData = New SerializableList(Of CaseResultData)
                lstContractData = New SerializableList(Of ContractData)

            Else
                'This Condition for case that exit
                ' and user open it from Case_search form
                lstCaseData(0).intIsExit = 1
                'To get case Related by case_codes
                objCaseData.loginLUserID = GlobalCls.lstLoginInfo(0).intUserCode
                ' From here objCaseData holds the loaded row, so the class and judge lookups below
                ' use the stored court type, location and other values rather than the request's.
                objCaseData = lstCaseData(0)
                '---------- To get the custom fields for the case
                Dim objCust_TheData As New Common.Case_CustomField_Data, objCust_TBuildData As New Common.CaseType_CustomField_Data
                'check if case have custom fields

                If lstCaseData(0).intCaseTypeCode IsNot Nothing AndAlso lstCaseData(0).intCaseTypeCode <> -1 Then
                    objCust_TheData.strOpr = "Select"
                    objCust_TBuildData.strOpr = "Select"
                    objCust_TBuildData.intCaseTypeCode = lstCaseData(0).intCaseTypeCode
                    objCust_TheData.intCaseTypeCode = lstCaseData(0).intCaseTypeCode
                    objCust_TheData.intCaseCode = lstCaseData(0).intCaseCode
                    ' With a type code other than -1, both the field definitions for the type and
                    ' this case's stored values are loaded; otherwise both lists come back empty.
                    ' Definitions are keyed by type code alone, values by type code and case code.
                    lstCust_BuildData = Ctype_CustomFieldCls.Sql_Ctype_CustomField_Trans(objCust_TBuildData)
                    lstCust_TheData = Ctype_CustomFieldCls.Sql_CustomField_Data_Get(objCust_TheData)
                Else : lstCust_BuildData = New SerializableList(Of Common.CaseType_CustomField_Data) : lstCust_TheData = New SerializableList(Of Common.Case_CustomField_Data)
                End If

                '---------- this is the first tab "Appearance" that should be in all reports.
                ' It holds Court/County, Location, Judge data. By passing the following parameter
                ' we are filtering Judge Appearance, Form And Type matched , so we can use them in reports 
                'To get case judge Related by case_code
                lstJudgeData = JudgesService.GetJudgesAppearance(objCaseData.intCourtType, objCaseData.intLocation, lstAppearanceData, lstAppearanceJudgesData, lstJudgeData)
                ' lstCaseAppearance is reset and stays empty. The case's saved appearance is
                ' returned through lstSavedCaseAppearance instead.
                lstCaseAppearance = New SerializableList(Of AppearanceData)

                ''---------initialize the rest of the tabs
                lstClassAssigned = New SerializableList(Of CaseClassData)
                lstCaseData_Related = New Common.SerializableList(Of CaseData)
                lstNoteData = New SerializableList(Of NoteData)
                lstPartyData = New SerializableList(Of PartyData)
                lstCaseHearing = New SerializableList(Of HearingData)
                lstFTp_Folder = New SerializableList(Of FTP_FolderData)
                lstContractData = New SerializableList(Of ContractData)

                objCaseData.intLastUpdatedBy = GlobalCls.lstLoginInfo(0).intUserCode
                '------------ GET all data
                '--------- get the class from regbook
                lstClass = CaseCls.GetClassesByRegBook(objCaseData)
                lstCaseData_Related = CaseCls.GetRelatedCases(lstCaseData(0))
                lstClassAssigned = CaseCls.GetClassesByCaseID(lstCaseData(0))
                lstNoteData = CaseCls.Sql_Note_GetByCaseCode(lstCaseData(0).intCaseCode)
                lstPartyData = CaseCls.GetPartyByCaseID(lstCaseData(0).intCaseCode)
                lstCaseHearing = HearingCls.Sql_Hearing_GetByCaseCode(lstCaseData(0).intCaseCode, -1, Nothing, Nothing)
                lstContractData = ContractCls.Sql_Contract_Get_By_CaseCode(lstCaseData(0).intCaseCode)

                ' lstAppearanceJudge holds the appearance-judge rows saved for this case. The
                ' block below fills in court, location and name on its first row from the links
                ' that the judges call placed in lstAppearanceJudgesData.
                lstAppearanceJudge = CaseCls.GetAppearanceByCaseID(lstCaseData(0).intCaseCode)
                ' Folders are fetched by case code with the Case location type, the same call
                ' SaveCase uses to reload lstFolder after a commit.
                lstFTp_Folder = CaseCls.Sql_FTP_Folder_GetByRelatedCode(lstCaseData(0).intCaseCode, Common.Globals.FilesTypeLocations.Case)

                lstCaseResultData = CaseCls.Sql_CaseResult_GetByCaseCode(lstCaseData(0).intCaseCode)

                '------------ lstCaseAppearance 
                If lstAppearanceJudge.Count > 0 Then
                    ' Only row 0 of the saved rows is enriched. Each link with a matching
                    ' appearance code overwrites the three fields, so with several matches the
                    ' last one wins. A Nothing appearance code on either side makes .Value throw,
                    ' which the Catch turns into 999.
                    For i As Integer = 0 To lstAppearanceJudgesData.Count - 1
                        If lstAppearanceJudge(0).intAppearanceCode.Value = lstAppearanceJudgesData(i).intAppearanceCode.Value Then
                            lstAppearanceJudge(0).intAppearanceCourtCode = lstAppearanceJudgesData(i).intAppearanceCourtCode
                            lstAppearanceJudge(0).intAppearanceLocationCode = lstAppearanceJudgesData(i).intAppearanceLocationCode
                            lstAppearanceJudge(0).strAppearanceName = lstAppearanceJudgesData(i).strAppearanceName
                        End If
                    Next

                    ' The saved rows, with the enriched first row, are handed back as they are.
                    lstSavedCaseAppearance = lstAppearanceJudge
                Else
                    ' With no saved appearance, an existing list is emptied so rows from an
                    ' earlier case do not carry over; otherwise a new empty list is created.
                    If lstSavedCaseAppearance IsNot Nothing Then
                        lstSavedCaseAppearance.Clear()
                    Else
                        lstSavedCaseAppearance = New Common.SerializableList(Of AppearanceJudgesData)
                    End If
                End If
            End If

            Return 0
        Catch ex As Exception
            ' Any exception becomes 999, so errors do not propagate to the caller.
            Return 999
        End Try
    End Function

    ''' <summary>
    ''' Builds the judge list for one appearance code. It selects the links for intAppCode through
    ''' lstDefaultView, then joins them with the judges on court, judge code and location. It
    ''' returns one new JudgeData per match, with appearance code and name filled in and the chief
    ''' flag normalised as in GetJudgesAppearance. Unlike that method, the keys are read with
    ''' .Value, so a Nothing key throws instead of being skipped.
    ''' </summary>
    Private Shared Function GetRelatedJudgeForAppearance(ByVal lstAppearanceJdgData As SerializableList(Of AppearanceJudgesData), ByVal lstJudgeData As SerializableList(Of JudgeData), ByVal intAppCode As Integer) As SerializableList(Of JudgeData)

        ' lstLocalAppJudgesData is typed Object, so its Add call is resolved at run time through
        ' late binding.
        Dim lstLocalAppJudgesData As Object = New SerializableList(Of JudgeData), objJudgeData As JudgeData, lstSelectedApp As New SerializableList(Of AppearanceJudgesData), lstTempAssignedJudges As New SerializableList(Of JudgeData)

        ' For example, intAppCode 7 gives the expression "[intAppearanceCode=(7) Asc]".
        lstSelectedApp = lstAppearanceJdgData.lstDefaultView("[intAppearanceCode=(" & intAppCode.ToString & ") Asc]")
        If lstAppearanceJdgData IsNot Nothing Then
            For j As Integer = 0 To lstSelectedApp.Count - 1
                For i As Integer = 0 To lstJudgeData.Count - 1
                    If lstJudgeData(i).intJudgeCourt.Value = lstSelectedApp(j).intAppearanceCourtCode.Value Then
                        If lstJudgeData(i).intJudgeCode.Value = lstSelectedApp(j).intJudgeCode.Value Then
                            If lstJudgeData(i).intJudgeLocation.Value = lstSelectedApp(j).intAppearanceLocationCode.Value Then
                                objJudgeData = New JudgeData
                                objJudgeData.intJudgeCode = lstJudgeData(i).intJudgeCode
                                objJudgeData.intJudgeCourt = lstJudgeData(i).intJudgeCourt
                                objJudgeData.intJudgeLocation = lstJudgeData(i).intJudgeLocation
                                objJudgeData.strFullName = lstJudgeData(i).strFullName
                                objJudgeData.intAppearanceCode = lstSelectedApp(j).intAppearanceCode
                                objJudgeData.strAppearanceName = lstSelectedApp(j).strAppearanceName
                                If lstJudgeData(i).intJudgeChief IsNot Nothing Then
                                    If lstJudgeData(i).intJudgeChief.Value <> -1 Then
                                        objJudgeData.intJudgeChief = lstJudgeData(i).intJudgeChief
                                    Else
                                        objJudgeData.intJudgeChief = 0
                                    End If
                                Else
                                    objJudgeData.intJudgeChief = 0
                                End If
                                lstLocalAppJudgesData.Add(objJudgeData)
                                ' Continue For moves to the next judge, so only judges that do not
                                ' match the current link reach the Add below.
                                Continue For
                            End If
                        End If
                    End If
                    lstTempAssignedJudges.Add(lstJudgeData(i))
                Next
            Next
            ' Both branches return the same list, which is empty when nothing matched.
            Return lstLocalAppJudgesData
        Else
            Return lstLocalAppJudgesData
        End If

    End Function

    ''' <summary>
    ''' Saves a case from the case screen. Row 0's intIsExit picks the path. A value of 1 updates
    ''' the header, then writes every changed child list and the folder changes inside one
    ''' transaction. Any other value inserts a new case with status code 5 and records that status.
    ''' Returns 1 on success and 0 on a failed step or any exception. Returns Nothing when the
    ''' header update returns Nothing, in which case lstCaseData is also set to Nothing.
    ''' </summary>
    Public Shared Function SaveCase(ByVal objCaseData As CaseData, ByRef lstCaseData As SerializableList(Of CaseData), ByRef lstCaseData_Related As SerializableList(Of CaseData), ByRef lstClass As SerializableList(Of CaseClassData), ByRef lstPartyData As SerializableList(Of PartyData), ByRef lstNoteData As SerializableList(Of NoteData), ByRef lstAppearanceData As SerializableList(Of JudgeData), ByRef lstFolder As SerializableList(Of FTP_FolderData), ByRef lstCaseResultData As SerializableList(Of CaseResultData), ByRef lstCust_TheData As SerializableList(Of Case_CustomField_Data)) As Long?
        Try


            ' MyException carries the result of the last database or FTP call; the code treats
            ' True as success and False as a reason to stop. It starts False, so a changed item
            ' whose status is none of the three handled ones, met before any call has succeeded,
            ' ends the save with 0.
            Dim MyException As Boolean = False, lstCaseDataBeforUpdat As New SerializableList(Of CaseData)

            ' .Value throws if intIsExit is Nothing, which the Catch turns into 0. GetCase sets it
            ' to 0 for a new case and 1 for a loaded one.
            If lstCaseData(0).intIsExit.Value = 1 Then

                ' Only these four header fields are taken from objCaseData; the rest of row 0
                ' stays as it is in lstCaseData.
                lstCaseData(0).intCaseStatusCode = objCaseData.intCaseStatusCode
                lstCaseData(0).intCaseTypeCode = objCaseData.intCaseTypeCode
                lstCaseData(0).dtmCaseDate = objCaseData.dtmCaseDate
                lstCaseData(0).strCaseMoneyRecord = objCaseData.strCaseMoneyRecord

                'update main case info
                lstCaseDataBeforUpdat = CaseCls.Update(lstCaseData(0))

                ' A Nothing result ends the save without setting the return value, so the function
                ' returns Nothing and the caller's lstCaseData is cleared.
                If lstCaseDataBeforUpdat Is Nothing Then lstCaseData = Nothing : Exit Function

                ' The list returned by the update replaces the caller's, so later steps read
                ' intCaseCode from the saved row.
                lstCaseData = lstCaseDataBeforUpdat

                ' The transaction name joins "MyTrans", the user code and the current short time
                ' text. For user 12 it is "MyTrans12" followed by the time in the current
                ' culture's short format.
                Dim strName As String = "" : strName = "MyTrans" & GlobalCls.lstLoginInfo(0).intUserCode.ToString & Date.Now.ToShortTimeString()
                ' The header update above runs before this connection is opened, so it is not part
                ' of the transaction. Only the child-list and folder writes below share
                ' objTransFamily and MySqlCommand.
                Dim objConnection As New SqlConnection : objConnection.ConnectionString = GlobalCls.objLicenseAndFearturs.ConnString : objConnection.Open()
                Dim objTransFamily As SqlTransaction = objConnection.BeginTransaction(strName)
                Dim MySqlCommand As New SqlCommand : MySqlCommand.Transaction = objTransFamily
                MySqlCommand.Connection = objConnection


                Dim strDatailCase As String = " تم تعديل القضية " & lstCaseData(0).strCaseName & " "

                ' intIsExit is set to 1 on the saved row so a later save of the same list takes
                ' this update path again.
                lstCaseData(0).intIsExit = 1
                'update customfields
                Dim lstChangedCust_TheData As New Common.SerializableList(Of Common.Case_CustomField_Data)
                ' lstGetChanges is used to pick only items with a tracked change, and a Nothing
                ' result is treated as no changes. A Nothing source list throws here, and the
                ' Catch returns 0.
                lstChangedCust_TheData = lstCust_TheData.lstGetChanges
                If lstChangedCust_TheData IsNot Nothing Then
                    For i As Integer = 0 To lstChangedCust_TheData.Count - 1
                        ' Each status maps to one operation: AddNew to Add, Update to Update,
                        ' Deleted to Delete, with the case code stamped first. Items in any other
                        ' status get no database call.
                        If lstChangedCust_TheData(i).enmItemStatus = Common.BaseData.ItemStatusEnm.AddNew Then
                            lstChangedCust_TheData(i).intCaseCode = lstCaseData(0).intCaseCode
                            lstChangedCust_TheData(i).strOpr = "Add"
                            MyException = Ctype_CustomFieldCls.Sql_CustomField_Trans(lstChangedCust_TheData(i), objConnection, MySqlCommand, objTransFamily)
                        ElseIf lstChangedCust_TheData(i).enmItemStatus = Common.BaseData.ItemStatusEnm.Update Then
                            lstChangedCust_TheData(i).intCaseCode = lstCaseData(0).intCaseCode
                            lstChangedCust_TheData(i).strOpr = "Update"
                            MyException = Ctype_CustomFieldCls.Sql_CustomField_Trans(lstChangedCust_TheData(i), objConnection, MySqlCommand, objTransFamily)
                        ElseIf lstChangedCust_TheData(i).enmItemStatus = Common.BaseData.ItemStatusEnm.Deleted Then
                            lstChangedCust_TheData(i).intCaseCode = lstCaseData(0).intCaseCode
                            lstChangedCust_TheData(i).strOpr = "Delete"
                            MyException = Ctype_CustomFieldCls.Sql_CustomField_Trans(lstChangedCust_TheData(i), objConnection, MySqlCommand, objTransFamily)
                        End If
                        ' A False result stops the save with 0 at once: later lists are not
                        ' written and nothing is committed.
                        If MyException = False Then
                            SaveCase = 0
                            Exit Function
                        End If
                    Next
                End If

                Dim lstChangedCase_Related As New Common.SerializableList(Of Common.CaseData)
                lstChangedCase_Related = lstCaseData_Related.lstGetChanges
                ' A related case keeps its own code: the order written is that case's order.
                If lstChangedCase_Related IsNot Nothing Then
                    ' Each changed related case is written through the serial-order call inside
                    ' the transaction, with strOpr set from its status in the same three-way
                    ' mapping.
                    For i As Integer = 0 To lstChangedCase_Related.Count - 1
                        If lstChangedCase_Related(i).enmItemStatus = Common.BaseData.ItemStatusEnm.AddNew Then
                            lstChangedCase_Related(i).strOpr = "Add"
                            MyException = CaseCls.UpdatedRelatedCasesSerialOrder_ServiceTrans(lstChangedCase_Related(i), objConnection, MySqlCommand, objTransFamily)

                        ElseIf lstChangedCase_Related(i).enmItemStatus = Common.BaseData.ItemStatusEnm.Update Then
                            lstChangedCase_Related(i).strOpr = "Update"
                            MyException = CaseCls.UpdatedRelatedCasesSerialOrder_ServiceTrans(lstChangedCase_Related(i), objConnection, MySqlCommand, objTransFamily)

                        ElseIf lstChangedCase_Related(i).enmItemStatus = Common.BaseData.ItemStatusEnm.Deleted Then
                            lstChangedCase_Related(i).strOpr = "Delete"
                            MyException = CaseCls.UpdatedRelatedCasesSerialOrder_ServiceTrans(lstChangedCase_Related(i), objConnection, MySqlCommand, objTransFamily)

                        End If
                        If MyException = False Then
                            SaveCase = 0
                            Exit Function
                        End If
                    Next
                End If

                Dim lstChangedCase_Class As New Common.SerializableList(Of Common.CaseClassData)
                ' Classes, notes, parties and results below all follow one pattern: stamp
                ' intCaseCode, set strOpr from the status, write inside the transaction, and stop
                ' with 0 on a False result.
                lstChangedCase_Class = lstClass.lstGetChanges
                If lstChangedCase_Class IsNot Nothing Then
                    For i As Integer = 0 To lstChangedCase_Class.Count - 1
                        If lstChangedCase_Class(i).enmItemStatus = Common.BaseData.ItemStatusEnm.AddNew Then
                            lstChangedCase_Class(i).intCaseCode = lstCaseData(0).intCaseCode
                            lstChangedCase_Class(i).strOpr = "Add"
                            MyException = CaseCls.Sql_CaseClass_Trans_ServiceTrasn(lstChangedCase_Class(i), objConnection, MySqlCommand, objTransFamily)

                        ElseIf lstChangedCase_Class(i).enmItemStatus = Common.BaseData.ItemStatusEnm.Update Then
                            lstChangedCase_Class(i).intCaseCode = lstCaseData(0).intCaseCode
                            lstChangedCase_Class(i).strOpr = "Update"
                            MyException = CaseCls.Sql_CaseClass_Trans_ServiceTrasn(lstChangedCase_Class(i), objConnection, MySqlCommand, objTransFamily)

                        ElseIf lstChangedCase_Class(i).enmItemStatus = Common.BaseData.ItemStatusEnm.Deleted Then
                            lstChangedCase_Class(i).intCaseCode = lstCaseData(0).intCaseCode
                            lstChangedCase_Class(i).strOpr = "Delete"
                            MyException = CaseCls.Sql_CaseClass_Trans_ServiceTrasn(lstChangedCase_Class(i), objConnection, MySqlCommand, objTransFamily)

                        End If
                        If MyException = False Then
                            SaveCase = 0
                            Exit Function
                        End If
                    Next
                End If

                Dim lstChangedCase_Note As New Common.SerializableList(Of Common.NoteData)
                lstChangedCase_Note = lstNoteData.lstGetChanges
                If lstChangedCase_Note IsNot Nothing Then
                    For i As Integer = 0 To lstChangedCase_Note.Count - 1
                        If lstChangedCase_Note(i).enmItemStatus = Common.BaseData.ItemStatusEnm.AddNew Then
                            lstChangedCase_Note(i).intCaseCode = lstCaseData(0).intCaseCode
                            lstChangedCase_Note(i).strOpr = "Add"
                            MyException = CaseCls.Sql_Note_Trans_ServiceTrans(lstChangedCase_Note(i), objConnection, MySqlCommand, objTransFamily)

                        ElseIf lstChangedCase_Note(i).enmItemStatus = Common.BaseData.ItemStatusEnm.Update Then
                            lstChangedCase_Note(i).intCaseCode = lstCaseData(0).intCaseCode
                            lstChangedCase_Note(i).strOpr = "Update"
                            MyException = CaseCls.Sql_Note_Trans_ServiceTrans(lstChangedCase_Note(i), objConnection, MySqlCommand, objTransFamily)

                        ElseIf lstChangedCase_Note(i).enmItemStatus = Common.BaseData.ItemStatusEnm.Deleted Then
                            lstChangedCase_Note(i).intCaseCode = lstCaseData(0).intCaseCode
                            lstChangedCase_Note(i).strOpr = "Delete"
                            MyException = CaseCls.Sql_Note_Trans_ServiceTrans(lstChangedCase_Note(i), objConnection, MySqlCommand, objTransFamily)

                        End If
                        If MyException = False Then
                            SaveCase = 0
                            Exit Function
                        End If
                    Next
                End If

                Dim lstChangedCase_Party As New Common.SerializableList(Of Common.PartyData)
                lstChangedCase_Party = lstPartyData.lstGetChanges
                If lstChangedCase_Party IsNot Nothing Then
                    For i As Integer = 0 To lstChangedCase_Party.Count - 1
                        If lstChangedCase_Party(i).enmItemStatus = Common.BaseData.ItemStatusEnm.AddNew Then
                            lstChangedCase_Party(i).intCaseCode = lstCaseData(0).intCaseCode
                            lstChangedCase_Party(i).strOpr = "Add"
                            MyException = CaseCls.Sql_Party_Trans_ServiceTrans(lstChangedCase_Party(i), objConnection, MySqlCommand, objTransFamily)

                        ElseIf lstChangedCase_Party(i).enmItemStatus = Common.BaseData.ItemStatusEnm.Update Then
                            lstChangedCase_Party(i).intCaseCode = lstCaseData(0).intCaseCode
                            lstChangedCase_Party(i).strOpr = "Update"
                            MyException = CaseCls.Sql_Party_Trans_ServiceTrans(lstChangedCase_Party(i), objConnection, MySqlCommand, objTransFamily)

                        ElseIf lstChangedCase_Party(i).enmItemStatus = Common.BaseData.ItemStatusEnm.Deleted Then
                            lstChangedCase_Party(i).intCaseCode = lstCaseData(0).intCaseCode
                            lstChangedCase_Party(i).strOpr = "Delete"
                            MyException = CaseCls.Sql_Party_Trans_ServiceTrans(lstChangedCase_Party(i), objConnection, MySqlCommand, objTransFamily)

                        End If
                        If MyException = False Then
                            SaveCase = 0
                            Exit Function
                        End If
                    Next
                End If

                Dim lstChangedCase_Results As New Common.SerializableList(Of Common.CaseResultData)
                lstChangedCase_Results = lstCaseResultData.lstGetChanges
                If lstChangedCase_Results IsNot Nothing Then
                    For i As Integer = 0 To lstChangedCase_Results.Count - 1
                        If lstChangedCase_Results(i).enmItemStatus = Common.BaseData.ItemStatusEnm.AddNew Then
                            lstChangedCase_Results(i).intCaseCode = lstCaseData(0).intCaseCode
                            lstChangedCase_Results(i).strOpr = "Add"
                            MyException = CaseCls.Sql_CaseResult_Trans_ServiceTrans(lstChangedCase_Results(i), objConnection, MySqlCommand, objTransFamily)

                        ElseIf lstChangedCase_Results(i).enmItemStatus = Common.BaseData.ItemStatusEnm.Update Then
                            lstChangedCase_Results(i).intCaseCode = lstCaseData(0).intCaseCode
                            lstChangedCase_Results(i).strOpr = "Update"
                            MyException = CaseCls.Sql_CaseResult_Trans_ServiceTrans(lstChangedCase_Results(i), objConnection, MySqlCommand, objTransFamily)

                        ElseIf lstChangedCase_Results(i).enmItemStatus = Common.BaseData.ItemStatusEnm.Deleted Then
                            lstChangedCase_Results(i).intCaseCode = lstCaseData(0).intCaseCode
                            lstChangedCase_Results(i).strOpr = "Delete"
                            MyException = CaseCls.Sql_CaseResult_Trans_ServiceTrans(lstChangedCase_Results(i), objConnection, MySqlCommand, objTransFamily)

                        End If
                        If MyException = False Then
                            SaveCase = 0
                            Exit Function
                        End If
                    Next
                End If

                ' Appearances are replaced, not merged. The first row carries a Delete for the
                ' case, then every row is added back, including row 0 with its strOpr overwritten
                ' to Add. lstAppearanceData must not be Nothing, since Count is read directly.
                If lstAppearanceData.Count > 0 Then
                    lstAppearanceData(0).strOpr = "Delete"
                    lstAppearanceData(0).intCaseCode = lstCaseData(0).intCaseCode
                    MyException = CaseCls.Sql_Appearance_Trans_ServiceTrans(lstAppearanceData(0), objConnection, MySqlCommand, objTransFamily)
                    If MyException = False Then
                        SaveCase = 0
                        Exit Function
                    End If
                    For i As Integer = 0 To lstAppearanceData.Count - 1
                        lstAppearanceData(i).intCaseCode = lstCaseData(0).intCaseCode
                        lstAppearanceData(i).strOpr = "Add"
                        MyException = CaseCls.Sql_Appearance_Trans_ServiceTrans(lstAppearanceData(i), objConnection, MySqlCommand, objTransFamily)
                        If MyException = False Then
                            SaveCase = 0
                            Exit Function
                        End If
                    Next
                ElseIf lstAppearanceData.Count = 0 Then
                    ' With no rows, a fresh JudgeData holding only the case code carries the
                    ' Delete, so an empty list still sends a Delete for this case.
                    objAppearanceData = New JudgeData
                    objAppearanceData.strOpr = "Delete"
                    objAppearanceData.intCaseCode = lstCaseData(0).intCaseCode
                    MyException = CaseCls.Sql_Appearance_Trans_ServiceTrans(objAppearanceData, objConnection, MySqlCommand, objTransFamily)
                    If MyException = False Then
                        SaveCase = 0
                        Exit Function
                    End If
                End If

                Dim lstChageDatafolder As New Common.SerializableList(Of Common.FTP_FolderData)
                Dim lstChageDataFile As New Common.SerializableList(Of Common.FTP_FileData)
                Dim intRelatedCode As Long?
                ' intRelatedCode is passed to each folder write as 0, while the folder's own
                ' intRelatedCode is set to the case code.
                intRelatedCode = 0
                lstChageDatafolder = lstFolder.lstGetChanges

                ' lsfolderToDelete collects every folder touched below, whether added, updated or
                ' deleted, for the FTP step after the loop.
                Dim lsfolderToDelete As New Common.SerializableList(Of Common.FTP_FolderData)

                If lstChageDatafolder IsNot Nothing Then

                    For i As Integer = 0 To lstChageDatafolder.Count - 1
                        If lstChageDatafolder(i).enmItemStatus = Common.BaseData.ItemStatusEnm.AddNew Then
                            lstChageDatafolder(i).intRelatedCode = lstCaseData(0).intCaseCode
                            lstChageDatafolder(i).strOpr = "Add"
                            ' The folder is created through utlc_Files right after its row is
                            ' written, before the result of the write is checked.
                            MyException = CaseCls.Sql_FTP_Folder_Trans_ServiceTrans(intRelatedCode, lstChageDatafolder(i), objConnection, MySqlCommand, objTransFamily)

                            utlc_Files.Operations(Common.Globals.FileOperations.CreateFolder, lstChageDatafolder(i), Nothing)
                            ' objClone of the added folder is what is queued for the FTP step.
                            lsfolderToDelete.Add(lstChageDatafolder(i).objClone)
                            If MyException = False Then
                                SaveCase = 0
                                Exit Function
                            End If

                        ElseIf lstChageDatafolder(i).enmItemStatus = Common.BaseData.ItemStatusEnm.Update Then
                            lstChageDatafolder(i).intRelatedCode = lstCaseData(0).intCaseCode
                            lstChageDatafolder(i).strOpr = "Update"
                            ' For an updated folder, only its changed files are written; the
                            ' folder gets strOpr "Update" but no folder write is issued. A Nothing
                            ' file change list throws here, and the save returns 0.
                            lstChageDataFile = lstChageDatafolder(i).lst_FTP_Files.lstGetChanges

                            ' Added files get the folder code, a row and a created file. Updated
                            ' files are left alone. Deleted files lose both their row and their
                            ' file.
                            For j As Integer = 0 To lstChageDataFile.Count - 1
                                If lstChageDataFile(j).enmItemStatus = Common.BaseData.ItemStatusEnm.AddNew Then
                                    lstChageDataFile(j).intFolderCode = lstChageDatafolder(i).intFolderCode
                                    lstChageDataFile(j).strOpr = "Add"
                                    MyException = CaseCls.Sql_FTP_File_Trans_ServiceTrans(lstChageDataFile(j), objConnection, MySqlCommand, objTransFamily)

                                    utlc_Files.Operations(Common.Globals.FileOperations.CreateFile, lstChageDatafolder(i), lstChageDataFile(j))

                                ElseIf lstChageDataFile(j).enmItemStatus = Common.BaseData.ItemStatusEnm.Update Then

                                ElseIf lstChageDataFile(j).enmItemStatus = Common.BaseData.ItemStatusEnm.Deleted Then

                                    lstChageDataFile(j).intFolderCode = lstChageDatafolder(i).intFolderCode
                                    lstChageDataFile(j).strOpr = "Delete"
                                    MyException = CaseCls.Sql_FTP_File_Trans_ServiceTrans(lstChageDataFile(j), objConnection, MySqlCommand, objTransFamily)
                                    utlc_Files.Operations(Common.Globals.FileOperations.DeleteFile, lstChageDatafolder(i), lstChageDataFile(j))
                                End If
                                ' The folder is queued once per changed file, so a folder with
                                ' three changed files appears three times in lsfolderToDelete.
                                lsfolderToDelete.Add(lstChageDatafolder(i).objClone)
                            Next
                            ' Checked once after the file loop, so it reflects the last file write
                            ' made in the loop, or the earlier value if none was made.
                            If MyException = False Then
                                SaveCase = 0
                                Exit Function
                            End If

                        ElseIf lstChageDatafolder(i).enmItemStatus = Common.BaseData.ItemStatusEnm.Deleted Then
                            lstChageDatafolder(i).intRelatedCode = lstCaseData(0).intCaseCode
                            lstChageDatafolder(i).strOpr = "Delete"
                            MyException = CaseCls.Sql_FTP_Folder_Trans_ServiceTrans(intRelatedCode, lstChageDatafolder(i), objConnection, MySqlCommand, objTransFamily)

                            utlc_Files.Operations(Common.Globals.FileOperations.DeleteFolder, lstChageDatafolder(i), Nothing)
                            ' Deleted folders are queued as the item itself rather than as
                            ' objClone.
                            lsfolderToDelete.Add(lstChageDatafolder(i))
                        End If

                        If MyException = False Then
                            SaveCase = 0
                            Exit Function
                        End If
                    Next
                End If
                ' When FOnlineFTP is 0, the queued folders go to Util_FTP.FTP_Operations and its
                ' result becomes the success flag. Otherwise the flag keeps the last value from
                ' the steps above.
                If GlobalCls.objLicenseAndFearturs.FOnlineFTP = 0 Then
                    Dim objtest As New Common.Util_FTP
                    MyException = objtest.FTP_Operations(lsfolderToDelete)
                    objtest.Dispose()
                End If
                ' Closing the connection with the transaction still pending means the writes made
                ' through it are not committed.
                If MyException = False Then
                    objConnection.Close()
                    SaveCase = 0
                    Exit Function
                End If

                ' The commit is reached only after every list write and the FTP step left the flag
                ' True.
                objTransFamily.Commit()
                objConnection.Close()

                ' The folder list is reloaded after the commit, so the caller gets the folders as
                ' now stored for this case.
                lstFolder = CaseCls.Sql_FTP_Folder_GetByRelatedCode(lstCaseData(0).intCaseCode, Common.Globals.FilesTypeLocations.Case)
                SaveCase = 1
                Exit Function
            Else
                ' New case: status code 5 is set before the insert, and the same code is recorded
                ' in the status-progress row below with the current time.
                lstCaseData(0).intCaseStatusCode = 5

                ' Insert's result replaces lstCaseData, so row 0 carries the intCaseCode used for
                ' the progress row.
                lstCaseData = CaseCls.Insert(lstCaseData(0))

                ' Setting intIsExit to 1 makes the next SaveCase on this list take the update
                ' path.
                lstCaseData(0).intIsExit = 1

                Dim objCaseStatusProgress As New CaseStatusProgressData With {
                    .strOpr = "Add",
                    .intCaseCode = lstCaseData(0).intCaseCode,
                    .intCaseStatusCode = 5,
                    .dtmCaseStatusDate = Date.Now
                }
                objCaseStatusProgress.intCreatedBy = GlobalCls.lstLoginInfo(0).intUserCode
                objCaseStatusProgress.intLastUpdatedBy = GlobalCls.lstLoginInfo(0).intUserCode
                ' On first save, only the case header and this status row are written; the child
                ' lists passed in are not saved in this branch, and this write uses no shared
                ' transaction.
                CaseStatusProgressCls.Sql_StatusProgress_Trans(objCaseStatusProgress)
                Dim objFolderData As New FolderData
                SaveCase = 1
                Exit Function
            End If
        Catch ex As Exception
            ' Any exception on either path returns 0.
            SaveCase = 0
            Exit Function
        End Try
    End Function

    ''' <summary>
    ''' Checks a case chosen for linking and returns one of three codes. It returns -1 when the case
    ''' does not exist and -2 when both cases have a group code and the codes differ. Otherwise it
    ''' returns 0, replaces objLinkCaseData with the loaded row and fills lstPartyData with that
    ''' case's parties.
    ''' </summary>
    Public Shared Function GetLikCase(ByVal objCaseData As CaseData, ByRef objLinkCaseData As CaseData, ByRef lstPartyData As SerializableList(Of PartyData)) As Long?
        Dim lstCaseData As New SerializableList(Of CaseData)

        objLinkCaseData.loginLUserID = GlobalCls.lstLoginInfo(0).intUserCode
        'To get case data by coderegbook and casecode
        lstCaseData = CaseCls.GetCase(objLinkCaseData)
        If lstCaseData.Count = 0 Then
            ' The not-found branch stamps the created and updated user codes on objCaseData, the
            ' current case, not on the link request, before returning -1.
            objCaseData.intCreatedBy = GlobalCls.lstLoginInfo(0).intUserCode
            objCaseData.intLastUpdatedBy = GlobalCls.lstLoginInfo(0).intUserCode

            Return -1
        Else
            'ربط نفس مجموعة القضايا
            If lstCaseData(0).intCaseGroupCode IsNot Nothing AndAlso objCaseData.intCaseGroupCode IsNot Nothing AndAlso objCaseData.intCaseGroupCode <> lstCaseData(0).intCaseGroupCode Then
                Return -2
            End If

            lstPartyData = New SerializableList(Of PartyData)
            ' objLinkCaseData is ByRef, so the caller's link object is swapped for the full loaded
            ' row.
            objLinkCaseData = lstCaseData(0)
            lstPartyData = CaseCls.GetPartyByCaseID(lstCaseData(0).intCaseCode)
            Return 0
        End If
    End Function

    ''' <summary>
    ''' Writes a case's folder and file rows inside one transaction, using intFolderFileCode as the
    ''' case code. For each list, tracked changes drive Add, Update or Delete; when lstGetChanges
    ''' gives Nothing, every item in the list is added instead. The result is the flag from the last
    ''' call: a False write ends with False and no commit. Two empty lists make no call and return
    ''' False even though the commit runs.
    ''' </summary>
    Private Shared Function FileServices(ByVal intFolderFileCode As Long?, ByVal lstCaseFolderData As SerializableList(Of FolderData), ByVal lstCaseFileData As SerializableList(Of CaseFileData)) As Boolean
        Dim strName As String = "" : strName = "MyTransFile" & GlobalCls.lstLoginInfo(0).intUserCode.ToString & Date.Now.ToShortTimeString()
        ' The connection and transaction are opened before the Try, so a failure to connect
        ' reaches the caller.
        Dim objConnection As New SqlConnection : objConnection.ConnectionString = GlobalCls.objLicenseAndFearturs.ConnString : objConnection.Open()
        Dim objTransFamily As SqlTransaction = objConnection.BeginTransaction(strName)
        Dim MySqlCommand As New SqlCommand : MySqlCommand.Transaction = objTransFamily
        MySqlCommand.Connection = objConnection

        Dim MyException As Boolean = False

        Try
            Dim folderData As New SerializableList(Of FolderData)
            folderData = lstCaseFolderData.lstGetChanges

            '----------Changed Folder------------
            If folderData IsNot Nothing Then

                For i As Integer = 0 To folderData.Count - 1
                    If folderData(i).enmItemStatus = Common.BaseData.ItemStatusEnm.AddNew Then

                        folderData(i).intCaseCode = intFolderFileCode
                        folderData(i).strOpr = "Add"
                        MyException = CaseCls.Sql_Folder_Trans_ServiceTrans(folderData(i), objConnection, MySqlCommand, objTransFamily)

                    ElseIf folderData(i).enmItemStatus = Common.BaseData.ItemStatusEnm.Update Then

                        folderData(i).intCaseCode = intFolderFileCode
                        folderData(i).strOpr = "Update"
                        MyException = CaseCls.Sql_Folder_Trans_ServiceTrans(folderData(i), objConnection, MySqlCommand, objTransFamily)

                    ElseIf folderData(i).enmItemStatus = Common.BaseData.ItemStatusEnm.Deleted Then

                        folderData(i).intCaseCode = intFolderFileCode
                        folderData(i).strOpr = "Delete"
                        MyException = CaseCls.Sql_Folder_Trans_ServiceTrans(folderData(i), objConnection, MySqlCommand, objTransFamily)

                    End If

                    If MyException = False Then
                        FileServices = False
                        Exit Function
                    End If
                Next
            Else
                For i As Integer = 0 To lstCaseFolderData.Count - 1
                    lstCaseFolderData(i).strOpr = "Add"
                    lstCaseFolderData(i).intCaseCode = intFolderFileCode
                    MyException = CaseCls.Sql_Folder_Trans_ServiceTrans(lstCaseFolderData(i), objConnection, MySqlCommand, objTransFamily)

                    If MyException = False Then
                        FileServices = False
                        Exit Function
                    End If
                Next

            End If

            Dim lstCaseFileChangedData As New SerializableList(Of CaseFileData)
            lstCaseFileChangedData = lstCaseFileData.lstGetChanges
            If lstCaseFileChangedData IsNot Nothing Then

                For i As Integer = 0 To lstCaseFileChangedData.Count - 1
                    If lstCaseFileChangedData(i).enmItemStatus = Common.BaseData.ItemStatusEnm.AddNew Then
                        lstCaseFileChangedData(i).intCaseCode = intFolderFileCode
                        lstCaseFileChangedData(i).strOpr = "Add"
                        MyException = CaseCls.Sql_File_Trans_ServiceTrans(lstCaseFileChangedData(i), objConnection, MySqlCommand, objTransFamily)

                    ElseIf lstCaseFileChangedData(i).enmItemStatus = Common.BaseData.ItemStatusEnm.Update Then
                        lstCaseFileChangedData(i).intCaseCode = intFolderFileCode
                        lstCaseFileChangedData(i).strOpr = "Update"
                        MyException = CaseCls.Sql_File_Trans_ServiceTrans(lstCaseFileChangedData(i), objConnection, MySqlCommand, objTransFamily)

                    ElseIf lstCaseFileChangedData(i).enmItemStatus = Common.BaseData.ItemStatusEnm.Deleted Then
                        lstCaseFileChangedData(i).intCaseCode = intFolderFileCode
                        lstCaseFileChangedData(i).strOpr = "Delete"
                        MyException = CaseCls.Sql_File_Trans_ServiceTrans(lstCaseFileChangedData(i), objConnection, MySqlCommand, objTransFamily)

                    End If
                    If MyException = False Then
                        FileServices = False
                        Exit Function
                    End If
                Next
            Else
                For i As Integer = 0 To lstCaseFileData.Count - 1
                    lstCaseFileData(i).strOpr = "Add"
                    lstCaseFileData(i).intCaseCode = intFolderFileCode
                    MyException = CaseCls.Sql_File_Trans_ServiceTrans(lstCaseFileData(i), objConnection, MySqlCommand, objTransFamily)

                    If MyException = False Then
                        FileServices = False
                        Exit Function
                    End If
                Next
            End If

            objTransFamily.Commit()
            objConnection.Close()
            FileServices = MyException
            Exit Function
        Catch ex As Exception
            objTransFamily.Commit()
            objConnection.Close()
            FileServices = MyException
            Exit Function
        End Try
    End Function

    ''' <summary>
    ''' Instance method, unlike the rest of the class. It walks the changed folders of lstFolder and
    ''' repeats, with no database calls, the disk operations SaveCase performs for them. It creates
    ''' added folders, creates added files and deletes deleted files of updated folders, and deletes
    ''' deleted folders. It stamps RelatedCode and strOpr on the items as it goes, so the caller's
    ''' items are changed.
    ''' </summary>
    Private Sub RollBack_Of_PysicalFiles(ByVal RelatedCode As Integer, ByVal lstFolder As SerializableList(Of FTP_FolderData))
        Dim lstChageDatafolder As New Common.SerializableList(Of Common.FTP_FolderData)
        Dim lstChageDataFile As New Common.SerializableList(Of Common.FTP_FileData)
        Dim intRelatedCode As Long?
        intRelatedCode = 0
        lstChageDatafolder = lstFolder.lstGetChanges
        Dim lsfolderToDelete As New Common.SerializableList(Of Common.FTP_FolderData)

        If lstChageDatafolder IsNot Nothing Then

            For i As Integer = 0 To lstChageDatafolder.Count - 1
                If lstChageDatafolder(i).enmItemStatus = Common.BaseData.ItemStatusEnm.AddNew Then
                    lstChageDatafolder(i).intRelatedCode = RelatedCode
                    lstChageDatafolder(i).strOpr = "Add"
                    utlc_Files.Operations(Common.Globals.FileOperations.CreateFolder, lstChageDatafolder(i), Nothing)


                ElseIf lstChageDatafolder(i).enmItemStatus = Common.BaseData.ItemStatusEnm.Update Then
                    lstChageDatafolder(i).intRelatedCode = RelatedCode
                    lstChageDatafolder(i).strOpr = "Update"
                    ' The file change list is read without a Nothing check, so each folder with an
                    ' Update status must yield a list here.
                    lstChageDataFile = lstChageDatafolder(i).lst_FTP_Files.lstGetChanges

                    For j As Integer = 0 To lstChageDataFile.Count - 1
                        If lstChageDataFile(j).enmItemStatus = Common.BaseData.ItemStatusEnm.AddNew Then
                            lstChageDataFile(j).intFolderCode = lstChageDatafolder(i).intFolderCode
                            lstChageDataFile(j).strOpr = "Add"
                            utlc_Files.Operations(Common.Globals.FileOperations.CreateFile, lstChageDatafolder(i), lstChageDataFile(j))


                        ElseIf lstChageDataFile(j).enmItemStatus = Common.BaseData.ItemStatusEnm.Update Then

                        ElseIf lstChageDataFile(j).enmItemStatus = Common.BaseData.ItemStatusEnm.Deleted Then

                            lstChageDataFile(j).intFolderCode = lstChageDatafolder(i).intFolderCode
                            lstChageDataFile(j).strOpr = "Delete"
                            utlc_Files.Operations(Common.Globals.FileOperations.DeleteFile, lstChageDatafolder(i), lstChageDataFile(j))
                        End If
                    Next


                ElseIf lstChageDatafolder(i).enmItemStatus = Common.BaseData.ItemStatusEnm.Deleted Then
                    lstChageDatafolder(i).intRelatedCode = RelatedCode
                    lstChageDatafolder(i).strOpr = "Delete"

                    utlc_Files.Operations(Common.Globals.FileOperations.DeleteFolder, lstChageDatafolder(i), Nothing)

                End If
            Next
        End If
    End Sub

End Class
