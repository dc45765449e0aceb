Imports System.IO
Imports DAL

''' <summary>
''' The database's backup and restore: a backup through CommonCls.Sql_Backup (the server writes the file into the
''' backup folder of the settings, BackupLoc), the folder's backups listed, and the one chosen restored through
''' CommonCls.Sql_Restore after the user confirms.
''' </summary>
Public Class SQLBackup

    Private Sub SQLBackup_Load(sender As Object, e As EventArgs) Handles Me.Load
        strSetScreenName = Text
        FillBackups()
    End Sub

    Private Sub FillBackups()
        lstBackups.Items.Clear()
        If Directory.Exists(Common.UtilCls.get_BackupFolder()) Then
            lstBackups.Items.AddRange(Directory.GetFiles(Common.UtilCls.get_BackupFolder()).Select(Function(f) Path.GetFileName(f)).OrderByDescending(Function(f) f).ToArray())
        End If
    End Sub

    Private Sub btnBackup_Click(sender As Object, e As EventArgs) Handles btnBackup.Click
        If CommonCls.Sql_Backup(GlobalCls.objLicenseAndFearturs.myDataBaseName, "F") Then
            MessageShowCls.ShowSuccess(Dalvatra.DataBackupSucess)
            FillBackups()
        Else
            MessageShowCls.ShowError(Dalvatra.ErrorMsg)
        End If
    End Sub

    Private Sub btnRestore_Click(sender As Object, e As EventArgs) Handles btnRestore.Click
        If MessageShowCls.ShowDialog(Dalvatra.RestoreConfirm, "") <> DialogResult.Yes Then Exit Sub
        If CommonCls.Sql_Restore(GlobalCls.objLicenseAndFearturs.myDataBaseName, CStr(lstBackups.SelectedItem), "", Common.UtilCls.get_BackupFolder()) Then
            MessageShowCls.ShowSuccess(Dalvatra.DataRestoredSucess)
        Else
            MessageShowCls.ShowError(Dalvatra.ErrorMsg)
        End If
    End Sub

    Private Sub SQLBackup_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        GlobalCls.IsOpenBackUpRestore = False
    End Sub
End Class
