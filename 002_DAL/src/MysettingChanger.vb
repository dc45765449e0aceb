' Points every data access call at a new connection string at once, through the shared global
' settings object. It then saves two values into the config file's appSettings section.
Imports System.Xml
Imports System.Configuration

Public Class MysettingChanger
    ''' <summary>
    ''' Only fldName and cnnLocalServer are written to the configuration file; cnnString becomes the connection
    ''' the program's calls open from now on.
    ''' </summary>
    Public Shared Sub SetConnectionString(cnnString As String, fldName As String, cnnLocalServer As String, intallowbackup As Integer, cnnServerBK As String, FTP_Add As String, FTP_Port As String, FTP_User As String, FTP_Pass As String)
        Try
            ' Assigned before the file is touched, so the new connection stays in effect even if
            ' loading or saving the file fails below.
            Common.GlobalCls.objLicenseAndFearturs.ConnString = cnnString
            Dim xml As New XmlDocument
            Dim node As XmlElement
            xml.Load(AppDomain.CurrentDomain.SetupInformation.ConfigurationFile)

            For Each node In xml.DocumentElement
                If node.Name = "appSettings" Then
                    ' Values are written by position: the second attribute of the first two
                    ' appSettings children. Reordering or inserting entries in the config file
                    ' changes which settings receive them.
                    node.ChildNodes(0).Attributes(1).Value = fldName
                    node.ChildNodes(1).Attributes(1).Value = cnnLocalServer


                End If
            Next
            xml.Save(AppDomain.CurrentDomain.SetupInformation.ConfigurationFile)
            ' Makes ConfigurationManager re-read appSettings from the saved file on the next
            ' access, not from its cached copy.
            ConfigurationManager.RefreshSection("appSettings")

        Catch ex As Exception
            Common.ErrorHandlercls.WriteError(ex)
        End Try
    End Sub
End Class
