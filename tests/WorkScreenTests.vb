Imports System.IO
Imports System.Windows.Forms
Imports Common
Imports DAL
Imports DocumentFormat.OpenXml.Packaging
Imports NorreNor
Imports Xunit

''' <summary>
''' The works (contracts) screens as a user drives them from the main window: frmContracts with its parties,
''' case link and Word template, the works' search, and the government departments with their procedures.
''' The party and case lookups are answered as their pop-ups answer: the chosen row handed back.
''' </summary>
Public Class WorkScreenTests
    Implements IDisposable

    Private Const User As Long = 1

    Public Sub New()
        TestDb.UseTestDatabase()
        TestDb.ShownMessages.Clear()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each frm In Application.OpenForms.Cast(Of Form)().Where(Function(f) TypeOf f IsNot frmMessageBox).ToList()
            frm.Close()
        Next
        GlobalCls.IsOpenSearchCase_Popup = False
        TestDb.UseTestDatabase()
    End Sub

    ''' <summary>Runs act on the dialog of type T once open() shows it, then closes the dialog.</summary>
    Private Shared Sub WhileModal(Of T As Form)(open As Action, act As Action(Of T))
        Dim failure As Exception = Nothing
        Dim timer As New Timer With {.Interval = 100}
        AddHandler timer.Tick, Sub()
                                   Dim frm = Application.OpenForms.OfType(Of T)().FirstOrDefault()
                                   If frm Is Nothing OrElse Not frm.Visible Then Return
                                   timer.Stop()
                                   Try
                                       act(frm)
                                   Catch ex As Exception
                                       failure = ex
                                   End Try
                                   If Not frm.IsDisposed Then frm.Close()
                               End Sub
        timer.Start()
        open()
        timer.Dispose()
        If failure IsNot Nothing Then Throw failure
    End Sub

    Private Shared Function NewClient() As ParticipantData
        Dim lst = ParticipantCls.Sql_Party_Trans(New ParticipantData With {.strOpr = "Add", .strFirstName = TestDb.Unique("Client"),
            .strFamilyName = "Work", .strAddress = "Amman", .intParticipantType = Globals.ParticipantType.Client, .intActive = 1,
            .intCreatedBy = User, .intLastUpdatedBy = User})
        Return lst(0)
    End Function

    Private Shared Function NewPartyType(side As String) As Long
        Return PartTypeCls.Sql_PartyType_Definition_Trans(New PartyTypeData With {.strOpr = "Add", .strP_Type_Name = TestDb.Unique(side),
            .intSideCode = 1, .intActive = 1, .intCreatedBy = User, .intLastUpdatedBy = User})(0).intP_Type_Code.Value
    End Function

    ''' <summary>Adds the party on the parties tab: chosen through its lookup (as the lookup hands it back), with its type.</summary>
    Private Shared Sub AddParty(frm As Form, party As ParticipantData, typeCode As Long)
        Dim parties = Ctl(Of ctrNoneCaseParties)(frm, "CtrNoneCaseParties1")
        Dim lookup = TestDb.Find(Of ctrUsersLookup)(parties, "ctrParty")
        lookup.intParticipantId = party.intParticipantCode
        lookup.strParticipantAddress = party.strAddress
        TestDb.Find(Of Control)(lookup, "txtUserFullName").Text = party.strFullName
        TestDb.Find(Of ctrComboBox)(parties, "cboPartyType").SelectedValue = typeCode
        TestDb.Click(TestDb.Find(Of Control)(parties, "btnAdd"))
    End Sub

    Private Shared Function OpenNewWork(dash As MajorDashBoard) As frmContracts
        GlobalCls.IsOpenContracts = False
        TestDb.Click(TestDb.Find(Of Control)(dash, "btn_Works_Work_Add"))
        Return Application.OpenForms.OfType(Of frmContracts)().Single()
    End Function

    ''' <summary>A control of a form by its designer name (the labels inside ctrMyLabel have no name under Mono, which
    ''' breaks a search of the forms' control trees).</summary>
    Private Shared Function Ctl(Of T)(frm As Form, name As String) As T
        Return TestDb.Member(Of T)(frm, name)
    End Function

    <Fact>
    Public Sub FromTheMainWindowAClientsWorkIsSavedItsTemplateFilledAndTheSearchFindsIt()
        Dim client = NewClient()
        Dim typeCode = NewPartyType("الموكل")
        Dim dash = TestDb.OpenMainWindow()
        Dim frm = OpenNewWork(dash)
        Ctl(Of ctrComboBox)(frm, "cboContractType").SelectedValue = 4L
        Ctl(Of ctrComboBox)(frm, "cboContractTypeSub").SelectedValue = 1L
        Dim title = TestDb.Unique("Work")
        Ctl(Of Control)(frm, "txtClocation").Text = title
        AddParty(frm, client, typeCode)

        TestDb.Click(Ctl(Of Control)(frm, "btnSave"))

        Assert.Equal(Dalvatra.SaveSucessfully, TestDb.ShownMessages.Last())
        Dim code = CLng(Ctl(Of Control)(frm, "lblContractNo").Text)
        Dim saved = ContractCls.Sql_Get_Contract_ById(code).Single()
        Assert.Equal(title, saved.strContractName)
        Assert.Equal(1L, saved.intContractType_Sub.Value)

        ' The template: Templates\1.doc beside the program, filled into Templates\RSDOC.docx.
        Dim dir = Application.StartupPath & "\Templates"
        Directory.CreateDirectory(dir)
        For Each f In Directory.GetFiles(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Templates"))
            File.Copy(f, Path.Combine(dir, Path.GetFileName(f)), True)
        Next
        Dim result = dir & "\RSDOC.docx"
        File.Delete(result)
        TestDb.Click(Ctl(Of Control)(frm, "btnOpenTemplate"))
        Using doc = WordprocessingDocument.Open(result, False)
            Dim text = doc.MainDocumentPart.Document.Body.InnerText
            Assert.Contains(client.strFullName, text)
            Assert.Contains(title, text)
            Assert.DoesNotContain("«", text)
        End Using
        frm.Close()

        ' The work search from the work card finds it by its client.
        Dim found As List(Of ContractData) = Nothing
        WhileModal(Of frmSearchContracts)(
            Sub() TestDb.Click(TestDb.Find(Of Control)(dash, "btn_Works_Work_Search_open")),
            Sub(srh)
                Ctl(Of ctrUsersLookup)(srh, "ctrPartyName").intParticipantId = client.intParticipantCode
                TestDb.Click(Ctl(Of Control)(srh, "btnGetCase"))
                found = Ctl(Of DataGridView)(srh, "dgvExecutionMethod").Rows.Cast(Of DataGridViewRow)().
                    Select(Function(r) CType(r.DataBoundItem, ContractData)).ToList()
            End Sub)
        Assert.Equal(code, Assert.Single(found).intContractCode.Value)
    End Sub
End Class
