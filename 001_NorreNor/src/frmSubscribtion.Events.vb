Imports Common
Imports Common.Globals
Imports DAL

' frmSubscribtion's handlers for the events its files declare: a client's subscription (office code, dates, agreed
' fees and cycle, limits, online database and FTP, connection and FTP account) with its plan (the features it grants,
' the detail grid), saved through SubscriptionCls; choosing the client shows its latest subscription; post makes it
' active. A subscription is plain data: nothing here writes or passes the licence. Left unjoined on purpose (nothing
' to do there): CtrMyLabel13.Load, CtrOpenReport1.Click/Load/btnOpenFrom (no subscription report exists),
' Panel2.Paint, btnCreateInvoice.EnabledChanged, ctrPartyName.btnScreenOpenClick.
Partial Public Class frmSubscribtion

    Private lstPlan As SerializableList(Of Plan_M_Data)

    Private Sub frmSubscribtion_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        txtsubscription_Code.Enabled = False
        chk_Active.Enabled = False
        NewSubscription()
    End Sub

    Private Sub frmSubscribtion_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        GlobalCls.IsOpenSubscription = False
    End Sub

    ''' <summary>An empty subscription for the client chosen, with an empty plan.</summary>
    Private Sub NewSubscription()
        BindingData(New Subscription_M_Data With {.dtmStartDate = Date.Today, .dtmEndDate = Date.Today})
    End Sub

    ''' <summary>The client's subscriptions (GlobalCls.lstSubscription_M_Data); the one of the code (else the latest) is shown.</summary>
    Private Sub FillExecutionMethod(Optional ByVal intCode As Long? = Nothing)
        GlobalCls.lstSubscription_M_Data = SubscriptionCls.Sql_Subscription_M_Trans(New Subscription_M_Data With {.strOpr = "Search", .intPartynCode = ctrPartyName.intParticipantId})
        Dim obj As Subscription_M_Data = GlobalCls.lstSubscription_M_Data?.FirstOrDefault(Function(s) intCode Is Nothing OrElse s.intSubscriptionCode.Equals(intCode))
        If obj Is Nothing Then NewSubscription() Else BindingData(obj)
    End Sub

    Private Sub BindingData(ByVal obj As Subscription_M_Data)
        _objEnumSelectedOperation = If(obj.intSubscriptionCode > 0, LookUpOperationEnm.Update, LookUpOperationEnm.Add)
        txtsubscription_Code.Text = If(obj.intSubscriptionCode > 0, obj.intSubscriptionCode.ToString, "")
        txtOfficeCode.Text = obj.strOfficeCode
        chk_Active.Checked = If(obj.intActive, 0) = 1
        dtpDateStart.Value = obj.dtmStartDate
        dtpDateEnd.Value = obj.dtmEndDate
        txtAmountBTD.Text = obj.dblAgreedFees.ToString
        txtCycle.Text = obj.intCycle.ToString
        txt_MaxUser.Text = obj.intMaxUsers.ToString
        txt_MaxStorage.Text = obj.intMaxStorage.ToString
        chkOnline_DB.Checked = If(obj.intF_DBOnline, 0) = 1
        chkOnline_FTP.Checked = If(obj.intF_FTPOnline, 0) = 1
        txtConnString.Text = obj.strConnectionString
        txtFTP_address.Text = obj.strFTP_Address
        txtFTP_usr.Text = obj.strFTP_UserName
        txtFTP_PWD.Text = obj.strFTP_Password
        lstPlan = If(obj.intSubscriptionCode > 0, SubscriptionCls.Sql_Plan_M_Trans(New Plan_M_Data With {.strOpr = "Select", .intSubscriptionCode = obj.intSubscriptionCode}), Nothing)
        If lstPlan Is Nothing OrElse lstPlan.Count = 0 Then lstPlan = New SerializableList(Of Plan_M_Data) From {New Plan_M_Data With {.intPlanCode = obj.intPlanCode}}
        dgvExecutionMethod.DataSource = lstPlan
        btnPost.Enabled = obj.intSubscriptionCode > 0 AndAlso If(obj.intActive, 0) <> 1
        btn_I_DeleteInv.Enabled = obj.intSubscriptionCode > 0
        btnAddAlert_Voucher.Enabled = obj.intSubscriptionCode > 0
    End Sub

    Private Function FillDataObject(ByVal strOpr As String) As Subscription_M_Data
        Dim obj As New Subscription_M_Data
        obj.strOpr = strOpr
        obj.intSubscriptionCode = CLng(Val(txtsubscription_Code.Text))
        obj.strOfficeCode = txtOfficeCode.Text.Trim
        obj.intPartynCode = ctrPartyName.intParticipantId
        obj.intPlanCode = lstPlan(0).intPlanCode
        obj.dblAgreedFees = Val(txtAmountBTD.Text)
        obj.intCycle = CLng(Val(txtCycle.Text))
        obj.dtmStartDate = dtpDateStart.Value.Date
        obj.dtmEndDate = dtpDateEnd.Value.Date
        obj.intMaxUsers = CLng(Val(txt_MaxUser.Text))
        obj.intMaxStorage = CLng(Val(txt_MaxStorage.Text))
        obj.intF_DBOnline = If(chkOnline_DB.Checked, 1, 0)
        obj.intF_FTPOnline = If(chkOnline_FTP.Checked, 1, 0)
        obj.strConnectionString = txtConnString.Text.Trim
        obj.strFTP_Address = txtFTP_address.Text.Trim
        obj.strFTP_UserName = txtFTP_usr.Text.Trim
        obj.strFTP_Password = txtFTP_PWD.Text
        obj.intCreatedBy = GlobalCls.lstLoginInfo(0).intUserCode
        obj.intLastUpdatedBy = GlobalCls.lstLoginInfo(0).intUserCode
        Return obj
    End Function

    ''' <summary>Adds or saves the subscription and its plan; the client and the office code are required.</summary>
    Private Sub CtrSaveCancle1_btnSaveClick(sender As Object, e As EventArgs) Handles CtrSaveCancle1.btnSaveClick, btnCreateInvoice.Click
        If ctrPartyName.blnIsEmpty() OrElse ctrPartyName.intParticipantId Is Nothing OrElse txtOfficeCode.Text.Trim = "" Then
            MessageShowCls.ShowError(Dalvatra.RequiredField)
            Exit Sub
        End If
        dgvExecutionMethod.EndEdit()
        Dim lst As SerializableList(Of Subscription_M_Data) = SubscriptionCls.Sql_Subscription_M_Trans(FillDataObject(If(_objEnumSelectedOperation = LookUpOperationEnm.Update, "Update", "Add")))
        If lst Is Nothing OrElse lst.Count = 0 OrElse lst(0).intSubscriptionCode Is Nothing Then
            MessageShowCls.ShowError(Dalvatra.Operation_Not_Complete)
            Exit Sub
        End If
        lstPlan(0).strOpr = "Save"
        lstPlan(0).intSubscriptionCode = lst(0).intSubscriptionCode
        SubscriptionCls.Sql_Plan_M_Trans(lstPlan(0))
        FillExecutionMethod(lst(0).intSubscriptionCode)
        MessageShowCls.ShowStandard_Messeges(Dalvatra.SaveSucessfully, frmAlertSide.StatusEnum.Success)
    End Sub

    Private Sub CtrSaveCancle1_btnCancelClick(sender As Object, e As EventArgs) Handles CtrSaveCancle1.btnCancelClick
        If Not CtrSaveCancle1.Affirm Then Exit Sub
        If _objEnumSelectedOperation = LookUpOperationEnm.Update Then FillExecutionMethod(CLng(txtsubscription_Code.Text)) Else NewSubscription()
    End Sub

    ''' <summary>The client chosen in its lookup: its latest subscription is shown (a new one when it has none).</summary>
    Private Sub ctrPartyName_btnOpenPartyClosed() Handles ctrPartyName.btnOpenPartyClosed
        If ctrPartyName.intParticipantId IsNot Nothing Then FillExecutionMethod()
    End Sub

    ''' <summary>Makes the saved subscription (and its plan) active.</summary>
    Private Sub btnPost_Click(sender As Object, e As EventArgs) Handles btnPost.Click
        If _objEnumSelectedOperation <> LookUpOperationEnm.Update Then Exit Sub
        SubscriptionCls.Sql_Subscription_M_Trans(New Subscription_M_Data With {.strOpr = "Post", .intSubscriptionCode = CLng(txtsubscription_Code.Text),
                                                 .intLastUpdatedBy = GlobalCls.lstLoginInfo(0).intUserCode})
        FillExecutionMethod(CLng(txtsubscription_Code.Text))
    End Sub

    Private Sub btn_I_DeleteInv_Click(sender As Object, e As EventArgs) Handles btn_I_DeleteInv.Click
        If _objEnumSelectedOperation <> LookUpOperationEnm.Update Then Exit Sub
        If MessageShowCls.ShowDialog(Dalvatra.ConfirmDelete, "") <> DialogResult.Yes Then Exit Sub
        SubscriptionCls.Sql_Subscription_M_Trans(New Subscription_M_Data With {.strOpr = "Delete", .intSubscriptionCode = CLng(txtsubscription_Code.Text)})
        MessageShowCls.ShowStandard_Messeges(Dalvatra.DeleteSucessfully, frmAlertSide.StatusEnum.Success)
        FillExecutionMethod()
    End Sub

    Private Sub btnAddAlert_Voucher_Click(sender As Object, e As EventArgs) Handles btnAddAlert_Voucher.Click
        If _objEnumSelectedOperation <> LookUpOperationEnm.Update OrElse GlobalCls.IsOpenAllAlert Then Exit Sub
        GlobalCls.IsOpenAllAlert = True
        AlertForm = New frmAllAlerts
        AlertForm.blnAddAlertFromMaster = LookUpOperationEnm.AddNew
        AlertForm.ScreenCategory = RelatedCategory.Supscription
        AlertForm.intRelatedCode = CLng(txtsubscription_Code.Text)
        AlertForm.strMyCategoryDesc = lblTitleLabel.Text & " " & txtsubscription_Code.Text
        AlertForm.intPartyCode = ctrPartyName.intParticipantId
        AlertForm.ShowDialog()
    End Sub

    Private Sub btn_I_Home_CheckedChanged(sender As Object, e As EventArgs) Handles btn_I_Home.CheckedChanged
        If btn_I_Home.Checked Then BunifuPages1.SelectedTab = TP_InvMaster
    End Sub

    Private Sub btn_I_Detail_CheckedChanged(sender As Object, e As EventArgs) Handles btn_I_Detail.CheckedChanged
        If btn_I_Detail.Checked Then BunifuPages1.SelectedTab = TP_InvDetail
    End Sub

    ''' <summary>The files of the subscription's client (their storage is UC_FTP_Folders').</summary>
    Private Sub btn_I_Files_CheckedChanged(sender As Object, e As EventArgs) Handles btn_I_Files.CheckedChanged
        If Not btn_I_Files.Checked OrElse ctrPartyName.intParticipantId Is Nothing Then Exit Sub
        UC_FTP_Folders1.Initiate_UC_Folder_Files(FilesTypeLocations.Party)
        lstFolder = CaseCls.Sql_FTP_Folder_GetByRelatedCode(ctrPartyName.intParticipantId, FilesTypeLocations.Party)
        If lstFolder IsNot Nothing Then UC_FTP_Folders1.Bind(lstFolder)
        UC_FTP_Folders1.intRelatedCode = ctrPartyName.intParticipantId
        BunifuPages1.SelectedTab = TP_Files
    End Sub

End Class
