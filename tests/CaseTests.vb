Imports Common
Imports DAL
Imports Xunit

''' <summary>
''' Cases, hearings, case money and the calendar through the DAL as the case, hearing, money and schedule screens
''' call it: a case saved with its parties, classes, judge and a hearing, found by number, party and judge, linked,
''' updated, unlinked and deleted; hearings found by date; money rows and their totals; calendar items by month,
''' by reminder time and deleted.
''' </summary>
<Collection("CaseService globals")>
Public Class CaseTests

    Private Const User As Long = 1

    ''' <summary>A case serial no earlier run has used.</summary>
    Private Shared Function NewSerial() As Long
        Return (Guid.NewGuid().GetHashCode() And &H3FFFFFFF) + 1
    End Function

    Private Shared Function NewCase(serial As Long, Optional relatedTo As Long? = Nothing) As CaseData
        Dim lst = CaseCls.Insert(New CaseData With {.intLocation = 1, .intCourtType = 1, .intSerial = serial, .intYear = 2026,
            .dtmCaseDate = Date.Today, .intCaseStatusCode = 5, .intCreatedBy = User, .intLastUpdatedBy = User,
            .intRelatedCaseID = relatedTo, .strCaseHeaderTitle = "desc " & serial})
        Assert.NotNull(lst)
        Return Assert.Single(lst)
    End Function

    Private Shared Function NewParty(first As String, family As String, Optional mobile As String = Nothing) As Long
        Dim lst = ParticipantCls.Sql_Party_Trans(New ParticipantData With {.strOpr = "Add", .strFirstName = first,
            .strFamilyName = family, .strMobOne = mobile, .intActive = 1, .intCreatedBy = User, .intLastUpdatedBy = User})
        Assert.NotNull(lst)
        Return lst(0).intParticipantCode.Value
    End Function

    Private Shared Sub AddParty(caseCode As Long, partyCode As Long, side As Long)
        CaseCls.Sql_Party_Trans(New PartyData With {.strOpr = "Add", .intCaseCode = caseCode, .intPartyCode = partyCode,
            .intPartySide = side, .intCreatedBy = User, .intLastUpdatedBy = User})
    End Sub

    Private Shared Function AddHearing(caseCode As Long, day As Date, reason As String) As HearingData
        Dim lst = HearingCls.Sql_Hearing_Trans(New HearingData With {.strOpr = "Add", .intCaseCode = caseCode,
            .strHearingReason = reason, .dtmFromDate = day, .dtmTimeDate = day, .intUserID = User, .intHearingType = 1,
            .intLastUpdatedBy = User})
        Assert.NotNull(lst)
        Return Assert.Single(lst, Function(h) h.strHearingReason = reason)
    End Function

    Private Shared Function ByNumber(serial As Long) As CaseData
        Return New CaseData With {.intLocation = 1, .intCourtType = 1, .intSerial = serial, .intYear = 2026, .loginLUserID = User}
    End Function

    <Fact>
    Public Sub CaseSavedWithPartiesClassJudgeAndHearingIsFoundByNumberPartyAndJudge()
        TestDb.UseTestDatabase()
        Dim client = TestDb.Unique("client"), other = TestDb.Unique("other"), phone = TestDb.Unique("07")
        Dim judgeName = TestDb.Unique("judge")
        Dim serial = NewSerial()
        Dim c = NewCase(serial)
        Assert.True(c.intCaseCode > 0)

        AddParty(c.intCaseCode, NewParty(client, "Family"), 1)
        AddParty(c.intCaseCode, NewParty("Other", other, phone), 2)
        CaseCls.Sql_CaseClass_Trans(New CaseClassData With {.strOpr = "Add", .intCaseCode = c.intCaseCode, .intCaseClassCode = 7, .intMainClass = 1})
        Dim judge = JudgeCls.Sql_Judge_Trans(New JudgeData With {.strOpr = "Add", .strFirstName = "J", .strFamilyName = judgeName,
            .intActive = 1, .intCreatedBy = User, .intLastUpdatedBy = User})
        CaseCls.Sql_Appearance_Trans(New JudgeData With {.strOpr = "Add", .intCaseCode = c.intCaseCode,
            .intJudgeCode = judge(0).intJudgeCode, .intJudgeChief = 1})
        AddHearing(c.intCaseCode, Date.Today.AddDays(3), "first hearing")

        Dim found = Assert.Single(CaseCls.GetCase(ByNumber(serial)))
        Assert.Equal(c.intCaseCode, found.intCaseCode)
        Assert.Equal(c.intCaseCode, Assert.Single(CaseCls.CheckcaseIsExists(ByNumber(serial))).intCaseCode)
        Assert.Equal(2, CaseCls.GetPartyByCaseID(c.intCaseCode).Count)
        Assert.Equal(1L, Assert.Single(CaseCls.GetClassesByCaseID(c)).intMainClass.Value)
        Assert.Single(HearingCls.Sql_Hearing_GetByCaseCode(c.intCaseCode, 0, Nothing, Nothing))

        Dim byParty = CaseCls.SearchByParty(New CaseData With {.strFirstName = client})
        Assert.Contains(byParty, Function(x) x.intCaseCode = c.intCaseCode AndAlso x.strOfficeAttParty.Contains(client) AndAlso x.strPlaintiffAttParty.Contains(other))
        Assert.Contains(CaseCls.SearchByParty(New CaseData With {.strTel = phone, .intSrhPartytype = 2}), Function(x) x.intCaseCode = c.intCaseCode)
        Assert.Empty(CaseCls.SearchByParty(New CaseData With {.strTel = phone, .intSrhPartytype = 1}))
        Assert.Contains(CaseCls.SearchByJudge(New CaseData With {.strFamilyName = judgeName}), Function(x) x.intCaseCode = c.intCaseCode)
    End Sub

    <Fact>
    Public Sub CaseNumberThatExistsIsRefused()
        TestDb.UseTestDatabase()
        Dim serial = NewSerial()
        Assert.Equal(-1L, Assert.Single(CaseCls.CheckcaseIsExists(ByNumber(serial))).intCaseCode.Value)
        Dim c = NewCase(serial)
        Assert.Equal(c.intCaseCode, Assert.Single(CaseCls.CheckcaseIsExists(ByNumber(serial))).intCaseCode)
        Assert.Empty(CaseCls.Insert(ByNumber(serial)))

        Dim other = NewCase(NewSerial())
        other.intSerial = serial
        Assert.Empty(CaseCls.Update(other))
    End Sub

    <Fact>
    Public Sub CaseReservedToAnotherUserIsNotOpened()
        TestDb.UseTestDatabase()
        Dim c = NewCase(NewSerial())
        c.intExculsive = 99999
        Assert.Single(CaseCls.Update(c))
        Assert.Equal(-100L, CaseCls.CheckcaseIsExists(ByNumber(c.intSerial.Value))(0).intCaseCode.Value)
    End Sub

    <Fact>
    Public Sub RelatedCasesKeepTheirOrderWhenOneIsUpdatedUnlinkedOrDeleted()
        TestDb.UseTestDatabase()
        Dim c1 = NewCase(NewSerial())
        Dim c2 = NewCase(NewSerial(), c1.intCaseCode)
        Dim c3 = NewCase(NewSerial(), c1.intCaseCode)
        Dim related = CaseCls.GetRelatedCases(c1)
        Assert.Equal({c1.intCaseCode, c2.intCaseCode, c3.intCaseCode}, related.Select(Function(x) x.intCaseCode).ToArray())
        Assert.Equal({1L, 2L, 3L}, related.Select(Function(x) x.intCaseSerialOrder.Value).ToArray())

        c2.intCaseStatusCode = 6
        c2.strCaseHeaderTitle = "changed"
        Dim updated = Assert.Single(CaseCls.Update(c2))
        Assert.Equal("changed", updated.strCaseHeaderTitle)
        Assert.Equal(related(0).intCaseGroupCode, updated.intCaseGroupCode)

        CaseCls.Unlink(c2)
        related = CaseCls.GetRelatedCases(c1)
        Assert.Equal({c1.intCaseCode, c3.intCaseCode}, related.Select(Function(x) x.intCaseCode).ToArray())
        Assert.Equal({1L, 2L}, related.Select(Function(x) x.intCaseSerialOrder.Value).ToArray())

        CaseCls.UpdatedRelatedCasesSerialOrder(New CaseData With {.intCaseCode = c3.intCaseCode, .intCaseSerialOrder = 1})
        Assert.Equal({c3.intCaseCode, c1.intCaseCode}, CaseCls.GetRelatedCases(c1).Select(Function(x) x.intCaseCode).ToArray())
    End Sub

    <Fact>
    Public Sub DeletedCaseTakesItsPartiesHearingsAndMoney()
        TestDb.UseTestDatabase()
        Dim c = NewCase(NewSerial())
        Dim kept = NewCase(NewSerial(), c.intCaseCode)
        AddParty(c.intCaseCode, NewParty(TestDb.Unique("p"), "Family"), 1)
        AddHearing(c.intCaseCode, Date.Today, "to go")
        CaseFinancialCls.Sql_CaseMoneyRecored_Trans(New CaseFinFeesData With {.strOpr = "Add", .intCaseID = c.intCaseCode,
            .strName = "fee", .dblValue = 10, .IsFee = 1, .intCreatedBy = User, .intLastUpdatedBy = User})

        CaseCls.Delete(c)
        Assert.Empty(CaseCls.GetCase(New CaseData With {.intCaseCode = c.intCaseCode}))
        Assert.Empty(CaseCls.GetPartyByCaseID(c.intCaseCode))
        Assert.Empty(HearingCls.Sql_Hearing_GetByCaseCode(c.intCaseCode, 0, Nothing, Nothing))
        Assert.Empty(CaseFinancialCls.Sql_CaseMoneyRecored_Get_By_Code(New CaseFinFeesData With {.intCaseID = c.intCaseCode}))
        Assert.Single(CaseCls.GetCase(New CaseData With {.intCaseCode = kept.intCaseCode}))
        Assert.Empty(CaseCls.GetRelatedCases(kept))
    End Sub

    <Fact>
    Public Sub HearingsAreFoundByDateRange()
        TestDb.UseTestDatabase()
        Dim c = NewCase(NewSerial())
        Dim day = New Date(2090, 1, 1).AddDays(Guid.NewGuid().GetHashCode() And &HFFF)
        AddHearing(c.intCaseCode, day.AddHours(10), "in range")
        AddHearing(c.intCaseCode, day.AddDays(2), "later")
        AddHearing(c.intCaseCode, day.AddDays(9), "after")

        Assert.Equal(2, HearingCls.Sql_Hearing_GetByCaseCode(c.intCaseCode, 0, day, day.AddDays(5)).Count)
    End Sub

    <Fact>
    Public Sub CaseMoneyAddedAndItsTotalsRead()
        TestDb.UseTestDatabase()
        Dim c = NewCase(NewSerial())
        Dim record = TestDb.Unique("M")
        For Each value In {100.5, 200.0}
            CaseFinancialCls.Sql_CaseMoneyRecored_Trans(New CaseFinFeesData With {.strOpr = "Add", .intCaseID = c.intCaseCode,
                .strCaseMoneyCode = record, .strName = "fee", .dblValue = value, .IsFee = 1, .blnIsPaid = 0,
                .dtmDueDate = Date.Today, .intCreatedBy = User, .intLastUpdatedBy = User})
        Next

        Dim rows = CaseFinancialCls.Sql_CaseMoneyRecored_Get_By_Code(New CaseFinFeesData With {.intCaseID = c.intCaseCode})
        Assert.Equal(300.5, rows.Sum(Function(r) r.dblValue.Value), 3)
        Dim found = CaseFinancialCls.Sql_CaseMoneyRecored_Search(New CaseFinFeesData With {.strCaseMoneyCode = record})
        Assert.Equal(2, found.Count)
        Assert.All(found, Sub(r) Assert.Equal(c.intCaseCode, r.intCaseID))

        Dim agreed = New CaseFinFeesData With {.strOpr = "add", .strCaseMoneyCode = record, .dblAgreedAmount = 1000, .intCreatedBy = User}
        Assert.Equal(1000.0, Assert.Single(CaseFinancialCls.Sql_AgreedAmount_Trans(agreed)).dblAgreedAmount.Value)
        agreed.strOpr = "update" : agreed.dblAgreedAmount = 1200
        CaseFinancialCls.Sql_AgreedAmount_Trans(agreed)
        agreed.strOpr = "select"
        Assert.Equal(1200.0, Assert.Single(CaseFinancialCls.Sql_AgreedAmount_Trans(agreed)).dblAgreedAmount.Value)
    End Sub

    <Fact>
    Public Sub AWarningSavedReturnsOneAndIsReadBack()
        TestDb.UseTestDatabase()
        Dim c = NewCase(NewSerial())
        Dim name = TestDb.Unique("W")
        Assert.Equal(1, CaseCls.Sql_Warning_Trans(New WarningData With {.strOpr = "Add", .intCaseCode = c.intCaseCode,
            .strWarningName = name, .dtmWarningDate = Date.Today, .intCreatedBy = User}))
        Assert.Equal(name, Assert.Single(CaseCls.Sql_Warning_GetWarningByCaseCode(c.intCaseCode)).strWarningName)
    End Sub

    <Fact>
    Public Sub AnAlertPartyWithoutItsAlertIsNotSavedAndReturnsNothing()
        TestDb.UseTestDatabase()
        Assert.Null(AlertCls.Sql_Alert_Party_Trans(New AlertPartyData With {.strOpr = "Add", .intUserCode = User}))
    End Sub

    <Fact>
    Public Sub CalendarItemFoundByMonthAndReminderTimeThenDeleted()
        TestDb.UseTestDatabase()
        Dim start = Date.Now.AddMinutes(10)
        Dim item = New CalenderData With {.strOpr = "Add", .strTitle = TestDb.Unique("task"), .intTEMType = Globals.ScreenCalenderCategoryEnum.Tasks, .intTEMCategoryCode = 4,
            .dtmDueDate = start, .tmStart = start, .tmEnd = start.AddHours(1), .intTEMStatus = Globals.TEMStatus.NewStatus, .intRMD_Dur_Time = 15,
            .intSendTo = User, .intSendFrom = User, .intLastUpdatedBy = User}
        Dim code = CalenderCls.Sql_Calender_Trans(item)
        Assert.True(code > 0)
        item.strOpr = "Add" : item.tmStart = start.AddDays(40) : item.tmEnd = item.tmStart.Value.AddHours(1)
        Dim notDue = CalenderCls.Sql_Calender_Trans(item)

        Dim month = CalenderCls.Sql_Calender_Search_ByMonth(New CalenderData With {.strOpr = "Search", .intSendTo = User,
            .intYear = start.Year, .intMonth = start.Month})
        Assert.Contains(month, Function(x) x.intTEMCode = code)
        Assert.DoesNotContain(month, Function(x) x.intTEMCode = notDue)

        Dim newOnes As SerializableList(Of CalenderData) = Nothing, count As Long? = Nothing
        Dim due = CalenderCls.Sql_Calender_Search_Reminder(CInt(User), newOnes, count)
        Assert.Contains(due, Function(x) x.intTEMCode = code)
        Assert.DoesNotContain(due, Function(x) x.intTEMCode = notDue)

        CalenderCls.Sql_Calender_Trans(code)
        CalenderCls.Sql_Calender_Trans(notDue)
        Assert.Empty(CalenderCls.sql_Calender_Get_By_TEMCode(code))
        Assert.DoesNotContain(CalenderCls.Sql_Calender_Search_Reminder(CInt(User), newOnes, count), Function(x) x.intTEMCode = code)
    End Sub

    ''' <summary>
    ''' As the case screen saves: the first save registers the number (status 5, its first status in the history);
    ''' the next saves the parties and classes added on its tabs, in one transaction.
    ''' </summary>
    <Fact>
    Public Sub CaseSavedThroughCaseServiceAsTheCaseScreenDoes()
        TestDb.UseTestDatabase()
        GlobalCls.objLicenseAndFearturs.FOnlineFTP = 1
        GlobalCls.lstLoginInfo = New SerializableList(Of UserData) From {New UserData With {.intUserCode = User}}
        Dim serial = NewSerial()
        Dim screen = ByNumber(serial)
        screen.dtmCaseDate = Date.Today
        Dim lstCase As New SerializableList(Of CaseData) From {New CaseData With {.intLocation = 1, .intCourtType = 1,
            .intSerial = serial, .intYear = 2026, .dtmCaseDate = Date.Today, .intIsExit = 0, .intCreatedBy = User, .intLastUpdatedBy = User}}
        Dim related As New SerializableList(Of CaseData), classes As New SerializableList(Of CaseClassData)
        Dim parties As New SerializableList(Of PartyData), notes As New SerializableList(Of NoteData)
        Dim judges As New SerializableList(Of JudgeData), folders As New SerializableList(Of FTP_FolderData)
        Dim results As New SerializableList(Of CaseResultData), custom As New SerializableList(Of Case_CustomField_Data)
        Assert.Equal(1L, CaseService.SaveCase(screen, lstCase, related, classes, parties, notes, judges, folders, results, custom))
        Dim code = lstCase(0).intCaseCode
        Assert.Equal(code, Assert.Single(CaseCls.GetCase(ByNumber(serial))).intCaseCode)
        Assert.Equal(5L, Assert.Single(CaseStatusProgressCls.Sql_StatusProgress_Trans(New CaseStatusProgressData With {.strOpr = "Select", .intCaseCode = code})).intCaseStatusCode.Value)

        parties.TrackChanges() : classes.TrackChanges()
        Dim client = TestDb.Unique("client")
        parties.Add(New PartyData With {.intPartyCode = NewParty(client, "Family"), .intPartySide = 1})
        classes.Add(New CaseClassData With {.intCaseClassCode = 3, .intMainClass = 1, .strCaseClassName = "main"})
        screen.intCaseStatusCode = 6
        Assert.Equal(1L, CaseService.SaveCase(screen, lstCase, related, classes, parties, notes, judges, folders, results, custom))

        Assert.Equal(6L, Assert.Single(CaseCls.GetCase(New CaseData With {.intCaseCode = code})).intCaseStatusCode.Value)
        Assert.Equal(client & " Family", Assert.Single(CaseCls.GetPartyByCaseID(code)).strPartyName)
        Assert.Equal(3L, Assert.Single(CaseCls.GetClassesByCaseID(New CaseData With {.intCaseCode = code})).intCaseClassCode.Value)
    End Sub

End Class

''' <summary>CaseService reads the login and the features from GlobalCls: its tests run when no other class runs.</summary>
<CollectionDefinition("CaseService globals", DisableParallelization:=True)>
Public Class CaseServiceGlobalsCollection
End Class
