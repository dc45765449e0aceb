' frmVoucherMaster's required-field colours and which of its buttons a voucher's state offers.
Partial Public Class frmVoucherMaster

    ''' <summary>Marks the field a voucher needs, its party, while adding or editing.</summary>
    Private Sub SetRequiredColor(ByVal blnYellow As Boolean)
        If blnYellow Then
            ctrPartyName.txtUserFullName.BackColor = Color.LightYellow
        Else
            ctrPartyName.txtUserFullName.BackColor = SystemColors.Window
        End If
    End Sub

    ''' <summary>The folder button shows only when the licence has the folder feature.</summary>
    Private Sub ManageLicenseType()
        btnUP_Folder.Visible = GlobalCls.objLicenseAndFearturs IsNot Nothing AndAlso GlobalCls.objLicenseAndFearturs.FFolderSystem.GetValueOrDefault() = 1
    End Sub

    ''' <summary>A voucher not yet made offers only its making; a made one its lines, files, alert, post and
    ''' delete; a posted one shows its issued mark and offers its payments instead of post and delete.</summary>
    Private Sub ControlFormBehaviour(ByVal lst As SerializableList(Of VoucherMasteData))
        Dim blnSaved As Boolean = lst IsNot Nothing AndAlso lst.Count > 0
        Dim blnPosted As Boolean = blnSaved AndAlso lst(0).blnPosted
        picIssued.Visible = blnPosted
        pnlCreatINV.Visible = Not blnSaved
        pnlIssue.Visible = blnSaved AndAlso Not blnPosted
        pnlDelete.Visible = blnSaved AndAlso Not blnPosted
        pnlReceived.Visible = blnPosted
        btn_I_Detail.Enabled = blnSaved
        btn_I_Files.Enabled = blnSaved
        btnAddAlert_Voucher.Enabled = blnSaved
        btn_I_DeleteInv.Enabled = blnSaved AndAlso Not blnPosted
        btn_I_Add_Payment.Enabled = blnPosted
        btn_I_ReceivedAll.Enabled = blnPosted
        CtrVoucherDetail1.Enabled = Not blnPosted
    End Sub

End Class
