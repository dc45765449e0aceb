' Members frmVoucherMaster's code calls and no file held, in their plainest working form.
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
        btnUP_Folder.Visible = GlobalCls.objLicenseAndFearturs IsNot Nothing AndAlso GlobalCls.objLicenseAndFearturs.FFolderSystem = 1
    End Sub

    ''' <summary>A posted voucher shows its issued mark and offers neither post nor delete; an
    ''' unposted one the reverse.</summary>
    Private Sub ControlFormBehaviour(ByVal lst As SerializableList(Of VoucherMasteData))
        Dim blnPosted As Boolean = lst IsNot Nothing AndAlso lst.Count > 0 AndAlso lst(0).blnPosted
        picIssued.Visible = blnPosted
        pnlIssue.Visible = Not blnPosted
        pnlDelete.Visible = Not blnPosted
    End Sub

End Class
