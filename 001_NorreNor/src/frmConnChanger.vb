' Shows and saves the application's connection settings. On load, the folder name and server
' address come from the first two entries of the config file's appSettings, and the connection
' string comes from GlobalCls. Save passes every field, with the backup checkbox sent as 1 or 0,
' to MysettingChanger.SetConnectionString. Both handlers log exceptions through ErrorHandlercls
' instead of raising them.
Imports System.Xml
Imports Common
Imports DAL

Public Class frmConnChanger

    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        Try
            Dim Backup As Integer = 1
            If chkBackup.Checked = True Then
                Backup = 1
            Else
                Backup = 0
            End If
            ' Only the folder, the server address and the connection string are loaded; every other field sends its designer text.
            MysettingChanger.SetConnectionString(txtConn.Text, txtFolderName.Text, txtLocalServerAddress.Text, Backup, txtBKLocation.Text, txtFtp_Address.Text, txtFTP_Port.Text, txtFTP_User.Text, txtFTP_Pass.Text)
        Catch ex As Exception
            ErrorHandlercls.WriteError(ex)
        End Try
    End Sub
    Private Sub frmConnChanger_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            Dim ConfigFile As New XmlDocument()
            Dim Hostareservername As String = ""
            Dim LocalServerAddress As String = ""
            ' Reads the config file from disk rather than through the settings API, so values
            ' written by a save show up the next time the form loads.
            ConfigFile.Load(AppDomain.CurrentDomain.SetupInformation.ConfigurationFile)
            For Each element As XmlElement In ConfigFile.DocumentElement
                If element.Name = "appSettings" Then
                    ' The lookup goes by position: the first two child nodes must be elements
                    ' whose second attribute holds the value. Any other layout throws, and all
                    ' three boxes then keep their designer text.
                    Hostareservername = element.ChildNodes(0).Attributes(1).Value
                    LocalServerAddress = element.ChildNodes(1).Attributes(1).Value
                    Exit For
                End If
            Next
            txtFolderName.Text = Hostareservername
            txtLocalServerAddress.Text = LocalServerAddress
            txtConn.Text = GlobalCls.objLicenseAndFearturs.ConnString
        Catch ex As Exception
            ErrorHandlercls.WriteError(ex)
        End Try

    End Sub
End Class
