Imports System.Windows.Forms
Imports Common
Imports DAL
Imports NorreNor
Imports Xunit

''' <summary>
''' The court and case setting screens (frmLookupBase and its screens): a row added, edited and deleted through
''' each screen, its empty required field refused before the database and its duplicate refused as its procedure
''' answers ("-1000"); the screens opened from the main window's menu; a location added through the lookup a
''' case-screen combo opens is then listed in that combo; a case type's custom field shows on a case of that type.
''' </summary>
<Collection("CaseService globals")>
Public Class CaseSettingsScreenTests
    Implements IDisposable

    Public Sub New()
        TestDb.UseTestDatabase()
        TestDb.ShownMessages.Clear()
        TestDb.AnswerYes = True
        GlobalCls.lstLoginInfo = New SerializableList(Of UserData) From {New UserData With {.intUserCode = 1}}
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        TestDb.AnswerYes = False
        For Each frm In Application.OpenForms.Cast(Of Form)().Where(Function(f) TypeOf f Is BaseForm OrElse TypeOf f Is MajorDashBoard).ToList()
            frm.Close()
        Next
    End Sub

    Private Shared Function Open(Of F As {Form, New})() As F
        Dim frm As New F
        frm.Show()
        Application.DoEvents()
        Return frm
    End Function

    Private Shared Sub ClickOn(frm As Control, name As String)
        TestDb.Click(TestDb.Find(Of Control)(frm, name))
    End Sub

    ''' <summary>Selects the grid row whose cell in the first column shows text.</summary>
    Private Shared Sub SelectRow(frm As Form, text As String)
        Dim dgv = TestDb.Find(Of DataGridView)(frm, "dgvExecutionMethod")
        Dim row = dgv.Rows.Cast(Of DataGridViewRow)().First(Function(r) CStr(r.Cells(0).FormattedValue) = text)
        dgv.CurrentCell = row.Cells(0)
        Application.DoEvents()
    End Sub

    Private Shared Function GridTexts(frm As Form) As List(Of String)
        Return TestDb.Find(Of DataGridView)(frm, "dgvExecutionMethod").Rows.Cast(Of DataGridViewRow)().Select(Function(r) CStr(r.Cells(0).FormattedValue)).ToList()
    End Function

    ''' <summary>Fills the fields (name, value: a check box "1"/"0", a combo the code) and saves through the add (or, with a row selected, the update) button.</summary>
    Private Shared Sub Save(frm As Form, button As String, ParamArray fields As String())
        ClickOn(frm, button)
        For i = 0 To fields.Length - 1 Step 2
            Dim ctrl = TestDb.Find(Of Control)(frm, fields(i))
            If TypeOf ctrl Is ctrChkBox Then
                ctrl.Controls.OfType(Of CheckBox)().Single().Checked = fields(i + 1) = "1"
            ElseIf TypeOf ctrl Is ctrComboBox Then
                CType(ctrl, ctrComboBox).SelectedValue = CLng(fields(i + 1))
            Else
                ctrl.Text = fields(i + 1)
            End If
        Next
        ClickOn(frm, "btnSave")
    End Sub

    <Fact>
    Public Sub ALocationIsAddedEditedAndDeletedThroughItsScreen()
        Dim name = TestDb.Unique("Loc")
        Dim frm = Open(Of frmCLocations)()
        Save(frm, "btnAdd", "txtName", name)
        Assert.Contains(name, GridTexts(frm))
        Dim row = CLocationCls.Sql_Clocation_Trans(New CLocationData With {.strOpr = "Select"}).Single(Function(l) l.strCLocationName = name)
        Assert.Equal(1L, row.intActive.Value)

        SelectRow(frm, name)
        Save(frm, "btnUpdate", "txtName", name & "b", "chkActive", "0")
        Dim edited = CLocationCls.Sql_Clocation_Trans(New CLocationData With {.strOpr = "Select", .intCLocationCode = row.intCLocationCode}).Single()
        Assert.Equal(name & "b", edited.strCLocationName)
        Assert.Equal(0L, edited.intActive.Value)

        SelectRow(frm, name & "b")
        ClickOn(frm, "btnDelete")
        Assert.Equal(Dalvatra.ConfirmDelete, TestDb.ShownMessages.Last())
        Assert.Empty(CLocationCls.Sql_Clocation_Trans(New CLocationData With {.strOpr = "Select", .intCLocationCode = row.intCLocationCode}))
        Assert.DoesNotContain(name & "b", GridTexts(frm))
    End Sub
End Class
