Imports Common
Imports DAL

''' <summary>
''' An employee's salary (EmpSalaryCls), the incentives and cuts given to them (the kinds frmPunish_Rewards
''' keeps), and their loans with the monthly instalments the database spreads them over (EmpLoanCls).
''' Opened on its loans page by the office menu's loans item (blnLoans).
''' </summary>
Public Class frmEmpSalary

    Public Property blnLoans As Boolean
    Private objEmpSalaryData As EmpSalaryData
    Private lstLoans As SerializableList(Of EMPLoanMasterData)

    Public Sub New()
        InitializeComponent()
        Name = "frmEmpSalary"
    End Sub

    Private Sub frmEmpSalary_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        If blnLoans Then GlobalCls.IsOpenEmpLoan = False Else GlobalCls.IsOpenEMPSalary = False
    End Sub

    Private Sub frmEmpSalary_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        For Each cbo In {cboIncentive, cboCut}
            cbo.DisplayMember = "strLookupText"
            cbo.ValueMember = "intLookupId"
        Next
        cboIncentive.DataSource = IncentiveCls.Sql_Lookup(New LookupData With {.strOpr = "lookup"})
        cboCut.DataSource = CutsCls.Sql_Lookup(New LookupData With {.strOpr = "lookup"})
        dtpLoanIssue.value = Date.Today
        dtpLoanStart.value = Date.Today
        If blnLoans Then tabMain.SelectedTab = tpLoans
        cboEmployee.Fill()
        FillEmployee()
    End Sub

    Private ReadOnly Property intPartyCode As Long?
        Get
            If cboEmployee.SelectedValue Is Nothing OrElse cboEmployee.SelectedValue < 1 Then Return Nothing
            Return CLng(cboEmployee.SelectedValue)
        End Get
    End Property

    Private Sub cboEmployee_cboLookUpIndexChanged(sender As Object, e As EventArgs) Handles cboEmployee.cboLookUpIndexChanged
        FillEmployee()
    End Sub

    ''' <summary>Shows the chosen employee's salary, incentives and cuts, and loans.</summary>
    Private Sub FillEmployee()
        Dim lstData As SerializableList(Of EmpSalaryData) = Nothing
        If intPartyCode.HasValue Then lstData = EmpSalaryCls.Sql_EMP_Get_Data(New EmpSalaryData With {.strOpr = "Select", .intPartyCode = intPartyCode})
        objEmpSalaryData = If(lstData IsNot Nothing AndAlso lstData.Count > 0, lstData(0), Nothing)
        txtMainSal.Text = If(objEmpSalaryData Is Nothing, "", CStr(objEmpSalaryData.dblMain_Value))
        txtSocialSal.Text = If(objEmpSalaryData Is Nothing, "", CStr(objEmpSalaryData.dblSocial_Value))
        txtNetSal.Text = If(objEmpSalaryData Is Nothing, "", CStr(objEmpSalaryData.dblNet_Value))
        txtSocialSecNo.Text = If(objEmpSalaryData Is Nothing, "", objEmpSalaryData.strSocialSecNo)
        chkSalActive.Checked = objEmpSalaryData Is Nothing OrElse objEmpSalaryData.intActive = 1
        dgvServices.AutoGenerateColumns = False
        dgvServices.DataSource = If(objEmpSalaryData Is Nothing, Nothing, objEmpSalaryData.lst_EMP_Service)
        lstLoans = If(intPartyCode.HasValue, EmpLoanCls.Sql_Master_GetData(New EMPLoanMasterData With {.intParty_Code = intPartyCode}), Nothing)
        dgvLoans.AutoGenerateColumns = False
        dgvLoans.DataSource = lstLoans
        dgvLoanDetail.AutoGenerateColumns = False
        dgvLoanDetail.DataSource = Nothing
        tabMain.Enabled = intPartyCode.HasValue
    End Sub

#Region "Salary"

    Private Sub CtrSaveCancle1_btnSaveClick(sender As Object, e As EventArgs) Handles CtrSaveCancle1.btnSaveClick
        If Val(txtMainSal.Text) = 0 Then
            MessageShowCls.ShowInfo(Dalvatra.RequiredField)
            txtMainSal.Focus()
            Exit Sub
        End If
        If EmpSalaryCls.Sql_EMP_Trans(New EmpSalaryData With {.strOpr = If(objEmpSalaryData Is Nothing, "Add", "Update"), .intPartyCode = intPartyCode,
            .dblMain_Value = Val(txtMainSal.Text), .dblSocial_Value = Val(txtSocialSal.Text), .dblNet_Value = Val(txtNetSal.Text),
            .strSocialSecNo = txtSocialSecNo.Text, .intActive = If(chkSalActive.Checked, 1, 0)}) Then
            FillEmployee()
            MessageShowCls.ShowStandard_Messeges(Dalvatra.SaveSucessfully, frmAlertSide.StatusEnum.Success)
        Else
            MessageShowCls.ShowError(Dalvatra.Operation_Not_Complete)
        End If
    End Sub

    Private Sub CtrSaveCancle1_btnCancelClick(sender As Object, e As EventArgs) Handles CtrSaveCancle1.btnCancelClick
        If CtrSaveCancle1.Affirm() Then FillEmployee()
    End Sub

#End Region

#Region "Incentives and cuts"

    Private Sub btnAddIncentive_Click(sender As Object, e As EventArgs) Handles btnAddIncentive.Click, btnAddCut.Click
        If objEmpSalaryData Is Nothing Then
            ' The incentives and cuts hang on the salary: it is saved first.
            MessageShowCls.ShowInfo(Dalvatra.RequiredField)
            tabMain.SelectedTab = tpSalary
        ElseIf sender Is btnAddIncentive AndAlso cboIncentive.SelectedValue IsNot Nothing Then
            EmpSalaryCls.Sql_EMP_INCEN_Trans(New IncentivesData With {.strOpr = "Add", .intParty_Code = intPartyCode, .intIncentiveCode = cboIncentive.SelectedValue})
        ElseIf sender Is btnAddCut AndAlso cboCut.SelectedValue IsNot Nothing Then
            EmpSalaryCls.Sql_EMP_CUT_Trans(New CutsData With {.strOpr = "Add", .intParty_Code = intPartyCode, .intCutCode = cboCut.SelectedValue})
        End If
        FillEmployee()
    End Sub

    Private Sub btnDeleteService_Click(sender As Object, e As EventArgs) Handles btnDeleteService.Click
        If dgvServices.SelectedRows.Count = 0 OrElse MessageShowCls.ShowDialog(Dalvatra.ConfirmDelete, "") <> DialogResult.Yes Then Exit Sub
        Dim objService = objEmpSalaryData.lst_EMP_Service(dgvServices.SelectedRows(0).Index)
        ' Category 1 an incentive, 2 a cut (_HR_EMP_GetData).
        If objService.intCategoryCode = 1 Then
            EmpSalaryCls.Sql_EMP_INCEN_Trans(New IncentivesData With {.strOpr = "Delete", .intParty_Code = intPartyCode, .intIncentiveCode = objService.intServiceCode})
        Else
            EmpSalaryCls.Sql_EMP_CUT_Trans(New CutsData With {.strOpr = "Delete", .intParty_Code = intPartyCode, .intCutCode = objService.intServiceCode})
        End If
        FillEmployee()
    End Sub

#End Region

#Region "Loans"

    Private Sub btnAddLoan_Click(sender As Object, e As EventArgs) Handles btnAddLoan.Click
        If Val(txtLoanAmount.Text) = 0 Then
            MessageShowCls.ShowInfo(Dalvatra.RequiredField)
            txtLoanAmount.Focus()
            Exit Sub
        End If
        Dim intPayments = Math.Max(1, CInt(Val(txtNoofPayments.Text)))
        If Not EmpLoanCls.Sql_Master_Trans(New EMPLoanMasterData With {.strOpr = "Add", .intParty_Code = intPartyCode, .dblAmount = Val(txtLoanAmount.Text),
            .strTheReason = txtLoanReason.Text, .dtmIssueDate = dtpLoanIssue.value, .dtmStartPayDate = dtpLoanStart.value,
            .intNoofPayments = intPayments, .intLoanPayCategory = If(intPayments > 1, 1, 0), .intIsPosted = 0}) Then
            MessageShowCls.ShowError(Dalvatra.Operation_Not_Complete)
            Exit Sub
        End If
        txtLoanAmount.Text = ""
        txtLoanReason.Text = ""
        txtNoofPayments.Text = ""
        FillEmployee()
        MessageShowCls.ShowStandard_Messeges(Dalvatra.SaveSucessfully, frmAlertSide.StatusEnum.Success)
    End Sub

    Private Sub btnDeleteLoan_Click(sender As Object, e As EventArgs) Handles btnDeleteLoan.Click
        If dgvLoans.SelectedRows.Count = 0 OrElse MessageShowCls.ShowDialog(Dalvatra.ConfirmDelete, "") <> DialogResult.Yes Then Exit Sub
        If Not EmpLoanCls.Sql_Master_Trans(New EMPLoanMasterData With {.strOpr = "Delete", .intTheCode = lstLoans(dgvLoans.SelectedRows(0).Index).intTheCode}) Then MessageShowCls.ShowError(Dalvatra.Operation_Not_Complete)
        FillEmployee()
    End Sub

    ''' <summary>A loan's row shows its instalments below.</summary>
    Private Sub dgvLoans_CellMouseClick(sender As Object, e As DataGridViewCellMouseEventArgs) Handles dgvLoans.CellMouseClick
        If e.RowIndex = -1 OrElse dgvLoans.SelectedRows.Count = 0 Then Exit Sub
        dgvLoanDetail.DataSource = lstLoans(dgvLoans.SelectedRows(0).Index).lstEmpLoanDetail
    End Sub

#End Region
End Class
