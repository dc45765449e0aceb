Imports Common
Imports Common.Globals
Imports DAL

''' <summary>
''' A company's file: the company is a party (chosen with the party lookup); its type, activity, establishment,
''' status, creation date, numbers, capital and contacts are saved under the party's code (Company_Main), added
''' the first time and updated after, with its managers and shareholders (CompanyService.SaveContract); delete
''' removes the file with its lists.
''' </summary>
Partial Public Class frmCompany
    Inherits BaseForm

    Private objExecutionMethodData As ComapanyMainData
    Private blnCompanyExists As Boolean
    Private lstManagers As SerializableList(Of CompanyMgtData)
    Private lstShareHolders As SerializableList(Of CompanyShareData)

    ''' <summary>The company to open (its party code), as frmSearchCompany sends it; Nothing: choose one.</summary>
    Public Property intCompanyCode As Long?

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub frmCompany_Load(sender As Object, e As EventArgs) Handles Me.Load
        strSetScreenName = "ملف الشركة"
        cboCompanyType.Fill()
        cboCompanyTypeTwo.Fill()
        cboCompanyEstablish.Fill()
        cboCompanyStatus.Fill()
        cboMgtRole.Fill()
        ClearForm()
        If intCompanyCode.HasValue Then
            ctrPartyName.intParticipantId = intCompanyCode
            ctrPartyName.txtUserFullName.Text = ParticipantCls.Sql_Party_Trans(New ParticipantData With {.strOpr = "Select", .intParticipantCode = intCompanyCode})(0).strFullName
            BindingData()
        End If
    End Sub

    Private Sub frmCompany_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        GlobalCls.IsOpenCompanyCreate = False
    End Sub

    Private Sub ClearForm()
        blnCompanyExists = False
        For Each cbo In {cboCompanyType, cboCompanyTypeTwo, cboCompanyEstablish, cboCompanyStatus}
            cbo.SelectedValue = -1
        Next
        dtpCompanyCreationDate.Value = Date.Today
        For Each txt In {txtCompanyField, txtCompanyNo, txtCompanyNationalNo, txtCompanyCapital, txtCompanyCapitalPaid, txtCompanyDividend, txtCompanyTel, txtCompanyFax, txtCompanyEmail, txtCompanyAddress}
            txt.Text = ""
        Next
        btnDeleteCompany.Enabled = False
        lstManagers = New SerializableList(Of CompanyMgtData)
        lstShareHolders = New SerializableList(Of CompanyShareData)
        BindLists()
    End Sub

    Private Sub BindLists()
        dgvManagers.AutoGenerateColumns = False
        dgvManagers.DataSource = New SortableBindingList(Of CompanyMgtData)(lstManagers)
        dgvShareHolders.AutoGenerateColumns = False
        dgvShareHolders.DataSource = New SortableBindingList(Of CompanyShareData)(lstShareHolders)
    End Sub

    ''' <summary>Shows the chosen company's file, or empty fields for a company without one yet.</summary>
    Private Sub BindingData()
        ClearForm()
        Dim lstCompany As SerializableList(Of ComapanyMainData) = CompanyCls.Sql_Company_GetByCompanyCode(CInt(ctrPartyName.intParticipantId.Value))
        If lstCompany Is Nothing OrElse lstCompany.Count = 0 Then Exit Sub
        Dim obj As ComapanyMainData = lstCompany(0)
        blnCompanyExists = True
        btnDeleteCompany.Enabled = True
        cboCompanyType.SelectedValue = obj.intCompanyType
        cboCompanyTypeTwo.SelectedValue = obj.intCompanyTypeCodeTwo
        cboCompanyEstablish.SelectedValue = obj.intCompanyEstablishment
        cboCompanyStatus.SelectedValue = obj.intCompanyStatus
        If obj.dtmCompanyCreationDate.HasValue Then dtpCompanyCreationDate.Value = obj.dtmCompanyCreationDate.Value
        txtCompanyField.Text = obj.strCompanyField
        txtCompanyNo.Text = obj.strCompanyNO
        txtCompanyNationalNo.Text = obj.strCompanyNationalNO
        txtCompanyCapital.Text = obj.strCompanyCapital
        txtCompanyCapitalPaid.Text = obj.strCompanyCapitalPaid
        txtCompanyDividend.Text = obj.strCompanyDividend
        txtCompanyTel.Text = obj.strCompanyTel
        txtCompanyFax.Text = obj.strCompanyFax
        txtCompanyEmail.Text = obj.strCompanyEmail
        txtCompanyAddress.Text = obj.strCompanyAddress
        lstManagers = If(CompanyCls.Sql_Company_MGT_GetByCompanyCode(CInt(obj.intCompanyCode.Value)), lstManagers)
        lstShareHolders = If(CompanyCls.Sql_Company_Share_GetByCompanyCode(CInt(obj.intCompanyCode.Value)), lstShareHolders)
        BindLists()
    End Sub

    ''' <summary>A combo on its "----" row sends Nothing.</summary>
    Private Shared Function intChosen(ByVal cbo As ctrComboBox) As Long?
        If cbo.SelectedValue Is Nothing OrElse cbo.SelectedValue = -1 Then Return Nothing
        Return CLng(cbo.SelectedValue)
    End Function

    Private Sub FillDataObject(ByVal strOpr As String)
        objExecutionMethodData = New ComapanyMainData
        objExecutionMethodData.strOpr = strOpr
        objExecutionMethodData.intCompanyCode = ctrPartyName.intParticipantId
        objExecutionMethodData.intCompanyType = intChosen(cboCompanyType)
        objExecutionMethodData.intCompanyTypeCodeTwo = intChosen(cboCompanyTypeTwo)
        objExecutionMethodData.intCompanyEstablishment = intChosen(cboCompanyEstablish)
        objExecutionMethodData.intCompanyStatus = intChosen(cboCompanyStatus)
        objExecutionMethodData.dtmCompanyCreationDate = dtpCompanyCreationDate.Value.Date
        objExecutionMethodData.strCompanyField = txtCompanyField.Text
        objExecutionMethodData.strCompanyNO = txtCompanyNo.Text
        objExecutionMethodData.strCompanyNationalNO = txtCompanyNationalNo.Text
        objExecutionMethodData.strCompanyCapital = txtCompanyCapital.Text
        objExecutionMethodData.strCompanyCapitalPaid = txtCompanyCapitalPaid.Text
        objExecutionMethodData.strCompanyDividend = txtCompanyDividend.Text
        objExecutionMethodData.strCompanyTel = txtCompanyTel.Text
        objExecutionMethodData.strCompanyFax = txtCompanyFax.Text
        objExecutionMethodData.strCompanyEmail = txtCompanyEmail.Text
        objExecutionMethodData.strCompanyAddress = txtCompanyAddress.Text
        objExecutionMethodData.intCreatedBy = GlobalCls.lstLoginInfo(0).intUserCode
        objExecutionMethodData.intLastUpdatedBy = GlobalCls.lstLoginInfo(0).intUserCode
    End Sub

    Private Sub ctrPartyName_btnOpenPartyClosed() Handles ctrPartyName.btnOpenPartyClosed
        If ctrPartyName.intParticipantId.HasValue Then BindingData()
    End Sub

    Private Sub CtrSaveCancelExecutionMethod_btnSaveClick(sender As Object, e As EventArgs) Handles CtrSaveCancle1.btnSaveClick
        If Not ctrPartyName.intParticipantId.HasValue OrElse ctrPartyName.txtUserFullName.Text.Trim = "" Then
            MessageShowCls.ShowWarrning(Dalvatra.RequiredField)
            Exit Sub
        End If
        FillDataObject(If(blnCompanyExists, "Update", "Add"))
        If CompanyCls.Sql_CompanyMain_Trans(objExecutionMethodData) <= 0 Then Exit Sub
        ' The shareholders' first row carries the Delete of the old rows, so each row takes the company's code.
        For Each objShare In lstShareHolders
            objShare.intCompanyCode = ctrPartyName.intParticipantId
        Next
        CompanyService.SaveContract(CInt(ctrPartyName.intParticipantId.Value), 0, lstManagers, Nothing, lstShareHolders, Nothing, Nothing, Nothing)
        MessageShowCls.ShowStandard_Messeges(Dalvatra.SaveSucessfully, frmAlertSide.StatusEnum.Success)
        BindingData()
    End Sub

    Private Sub CtrSaveCancelExecutionMethod_btnCancelClick(sender As Object, e As EventArgs) Handles CtrSaveCancle1.btnCancelClick
        If CtrSaveCancle1.Affirm AndAlso ctrPartyName.intParticipantId.HasValue Then BindingData()
    End Sub

    Private Sub btnDeleteCompany_Click(sender As Object, e As EventArgs) Handles btnDeleteCompany.Click
        If Not blnCompanyExists OrElse MessageShowCls.ShowDialog(Dalvatra.ConfirmDelete, "") <> DialogResult.Yes Then Exit Sub
        FillDataObject("Delete")
        CompanyCls.Sql_CompanyMain_Trans(objExecutionMethodData)
        ClearForm()
    End Sub

    Private Sub btnAddManager_Click(sender As Object, e As EventArgs) Handles btnAddManager.Click
        If Not ctrMgtParty.intParticipantId.HasValue OrElse ctrMgtParty.txtUserFullName.Text.Trim = "" Then
            MessageShowCls.ShowWarrning(Dalvatra.RequiredField)
            Exit Sub
        End If
        lstManagers.Add(New CompanyMgtData With {.intMgtPartyCode = ctrMgtParty.intParticipantId, .strMgtPartyName = ctrMgtParty.txtUserFullName.Text,
            .intMgtRoleCode = intChosen(cboMgtRole), .strMgtRoleName = If(intChosen(cboMgtRole).HasValue, cboMgtRole.SelectedText, ""),
            .dtmMgtStartDate = dtpMgtStartDate.Value.Date, .dtmMgtEndDate = If(dtpMgtEndDate.Checked, dtpMgtEndDate.Value.Date, CType(Nothing, Date?))})
        BindLists()
    End Sub

    Private Sub btnDeleteManager_Click(sender As Object, e As EventArgs) Handles btnDeleteManager.Click
        If dgvManagers.CurrentRow Is Nothing Then Exit Sub
        lstManagers.RemoveAt(dgvManagers.CurrentRow.Index)
        BindLists()
    End Sub

    Private Sub btnAddShareHolder_Click(sender As Object, e As EventArgs) Handles btnAddShareHolder.Click
        If Not ctrShareParty.intParticipantId.HasValue OrElse ctrShareParty.txtUserFullName.Text.Trim = "" Then
            MessageShowCls.ShowWarrning(Dalvatra.RequiredField)
            Exit Sub
        End If
        lstShareHolders.Add(New CompanyShareData With {.intPartyCode = ctrShareParty.intParticipantId, .strPartyName = ctrShareParty.txtUserFullName.Text,
            .strShare_dividend = txtShareDividend.Text, .strShare_PIK = txtSharePIK.Text})
        BindLists()
    End Sub

    Private Sub btnDeleteShareHolder_Click(sender As Object, e As EventArgs) Handles btnDeleteShareHolder.Click
        If dgvShareHolders.CurrentRow Is Nothing Then Exit Sub
        lstShareHolders.RemoveAt(dgvShareHolders.CurrentRow.Index)
        BindLists()
    End Sub
End Class
