Imports Common
Imports Common.Globals
Imports DAL

''' <summary>
''' The companies by type, establishment, status and party (the company itself or one of its people). A row
''' double-clicked opens its file (frmCompany), or, as a lookup (BlnIsLookUp), goes back to the caller as
''' objSelectedBaseData; "ملف شركة جديد" opens an empty company file.
''' </summary>
Partial Public Class frmSearchCompany
    Inherits BaseForm

    Private objExecutionMethodData As ComapanyMainData
    Private lstCompanyData As SerializableList(Of ComapanyMainData)
    Private FormCompany As frmCompany

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub frmSearchCompany_Load(sender As Object, e As EventArgs) Handles Me.Load
        strSetScreenName = "بحث الشركات"
        cboCompanyType.Fill()
        cboCompanyEstablish.Fill()
        cboCompanyStatus.Fill()
        SearchExemethod()
    End Sub

    Private Sub frmSearchCompany_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        GlobalCls.IsOpenCompanySearch = False
    End Sub

    Private Sub SearchExemethod()
        objExecutionMethodData = New ComapanyMainData
        objExecutionMethodData.strOpr = "Search"
        objExecutionMethodData.intCompanyType = cboCompanyType.SelectedValue
        objExecutionMethodData.intCompanyEstablishment = cboCompanyEstablish.SelectedValue
        objExecutionMethodData.intCompanyStatus = cboCompanyStatus.SelectedValue
        Dim intParty As Long? = Nothing
        If ctrPartyName.txtUserFullName.Text.Trim <> "" Then intParty = ctrPartyName.intParticipantId
        lstCompanyData = CompanyService.SearchCompany(objExecutionMethodData, intParty)
        If lstCompanyData Is Nothing Then lstCompanyData = New SerializableList(Of ComapanyMainData)
        dgvExecutionMethod.AutoGenerateColumns = False
        dgvExecutionMethod.DataSource = New SortableBindingList(Of ComapanyMainData)(lstCompanyData)
        dgvExecutionMethod.ClearSelection()
    End Sub

    Private Sub btnSearch_Click(sender As Object, e As EventArgs) Handles btnSearch.Click
        SearchExemethod()
    End Sub

    Private Sub btnNewCompany_Click(sender As Object, e As EventArgs) Handles btnNewCompany.Click
        OpenCompany(Nothing)
    End Sub

    Private Sub dgvExecutionMethod_DoubleClick(sender As Object, e As EventArgs) Handles dgvExecutionMethod.DoubleClick
        If dgvExecutionMethod.CurrentRow Is Nothing Then Exit Sub
        Dim obj As ComapanyMainData = lstCompanyData(dgvExecutionMethod.CurrentRow.Index)
        If BlnIsLookUp Then
            objSelectedBaseData = obj
            DialogResult = DialogResult.OK
            Close()
        Else
            OpenCompany(obj.intCompanyCode)
        End If
    End Sub

    Private Sub OpenCompany(ByVal intCode As Long?)
        If GlobalCls.IsOpenCompanyCreate Then Exit Sub
        GlobalCls.IsOpenCompanyCreate = True
        FormCompany = New frmCompany
        FormCompany.intCompanyCode = intCode
        FormCompany.ShowDialog()
        SearchExemethod()
    End Sub
End Class
