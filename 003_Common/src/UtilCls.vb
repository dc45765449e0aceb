Imports System.Configuration
Imports System.IO
Imports System.Management
Imports System.Reflection
Imports System.Web

Public Class UtilCls

    ''' <summary>
    ''' Values start at 1, so an uninitialised variable of this type (value 0) matches neither
    ''' member.
    ''' </summary>
    Enum FTExitTypeEnm
        permanent = 1
        temporary = 2
    End Enum

    ''' <summary>
    ''' DesktopApp is given the same value as Client (0), so the two compare equal, and a result of
    ''' Client from enmMachineType also satisfies a check for DesktopApp.
    ''' </summary>
    Enum MachineTypeEnm
        Client = 0
        Server = 1
        ' SerializableList asks for the desktop mode by this name.
        DesktopApp = Client
    End Enum


#Region "Logo"
    ''' <summary>
    ''' Looks for the logo image in the executable's startup folder first. If it is not there, it
    ''' builds a path under the configured server folder from Get_Full_Address(False) and returns it
    ''' without checking that the file exists. Any exception, such as a missing config key, gives an
    ''' empty string.
    ''' </summary>
    Public Shared Function GetLogo() As String
        Try
            Dim TempDefaultData As String = System.Windows.Forms.Application.StartupPath & "\" & "ofclogo.jpg"
            If utlc_Files.CheckIfFileExits(TempDefaultData) Then
                Return TempDefaultData
            End If

            TempDefaultData = Get_Full_Address(False) & "\" & "ofclogo.jpg"
            Return TempDefaultData
        Catch ex As Exception
            Return ""
        End Try
    End Function

#End Region


#Region "Lock Folder"
    ''' <summary>
    ''' Locking adds a Deny rule for full control to the current Windows user's access list for the
    ''' given path. Unlocking removes that same rule. Every exception is swallowed, so a failure to
    ''' read or write the access list leaves the path unchanged without telling the caller.
    ''' </summary>
    Public Shared Sub LockFolder(ByVal blnLock As Boolean, ByVal strFldPath As String)
        Try
            Dim security As System.Security.AccessControl.FileSystemSecurity = File.GetAccessControl(strFldPath)

            If blnLock Then
                Dim accessRule As New System.Security.AccessControl.FileSystemAccessRule(Environment.UserName, _
                System.Security.AccessControl.FileSystemRights.FullControl, _
                System.Security.AccessControl.AccessControlType.Deny)

                security.AddAccessRule(accessRule)
                System.IO.File.SetAccessControl(strFldPath, security)
            Else
                ' Built with the same identity, rights and Deny type as the lock rule, so that
                ' RemoveAccessRule finds and removes the rule that locking added.
                Dim accessRule As New System.Security.AccessControl.FileSystemAccessRule(Environment.UserName, _
                 System.Security.AccessControl.FileSystemRights.FullControl, _
                 System.Security.AccessControl.AccessControlType.Deny)

                security.RemoveAccessRule(accessRule)
                System.IO.File.SetAccessControl(strFldPath, security)
            End If
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Reads from the assembly that contains this class. The name must be the full manifest
    ''' resource name, which is usually the default namespace followed by the file name.
    ''' </summary>
    Public Shared Function GetEmbeddedResourceByName(name As String) As String
        Return GetEmbeddedResource(Assembly.GetExecutingAssembly(), name)
    End Function

    Public Shared Function GetEmbeddedResource(assembly As Assembly, name As String) As String
        Dim content As String = ""
        ' GetManifestResourceStream returns Nothing for an unknown name, and the StreamReader
        ' constructor then throws. Nothing here catches that, so the caller sees the exception.
        Using stream As Stream = assembly.GetManifestResourceStream(name)
            Using reader As StreamReader = New StreamReader(stream)
                content = reader.ReadToEnd()
                reader.Close()
            End Using
            stream.Close()
        End Using

        Return content
    End Function


#End Region


#Region "Check for Internet Connection"
    ''' <summary>
    ''' Returns True only if a read stream to a fixed public web site can be opened. Any exception,
    ''' including DNS, proxy or timeout failures, is reported as False. Nothing is actually read
    ''' from the stream.
    ''' </summary>
    Public Shared Function CheckForInternetConnection() As Boolean
        Try
            Using client As Object = New System.Net.WebClient()
                Using stream As Object = client.OpenRead("http://www.google.com")
                    Return True
                End Using
            End Using
        Catch
            Return False
        End Try
    End Function
#End Region

#Region "  Folders Variables"

    ''' <summary>
    ''' These config readers call ToString on the AppSettings value. A missing key therefore throws
    ''' NullReferenceException instead of returning an empty value.
    ''' </summary>
    Public Shared Function get_RemoteserverName() As String
        Return ConfigurationManager.AppSettings("RemoteServerName").ToString()
    End Function

    Public Shared Function get_LocalserverName() As String
        Return ConfigurationManager.AppSettings("LocalServerName").ToString()
    End Function

    Public Shared Function get_LocalServerAddress() As String
        Return ConfigurationManager.AppSettings("LocalServerAddress").ToString()
    End Function

    Public Shared Function get_MajorFolderName() As String
        Return GlobalCls.objLicenseAndFearturs.myFolderName
    End Function

    ''' <summary>
    ''' Joins the configured server address and the licensed folder name. It uses "/" for the online
    ''' (URL-style) form and "\" for the file-system form. For example, address A and folder B give
    ''' "A/B" when True and "A\B" when False.
    ''' </summary>
    Public Shared Function Get_Full_Address(IsonlineAddress As Boolean)
        Dim FullAddress As String = ""
        If IsonlineAddress Then
            FullAddress = ConfigurationManager.AppSettings("LocalServerAddress").ToString() & "/" & get_MajorFolderName()
        Else
            FullAddress = ConfigurationManager.AppSettings("LocalServerAddress").ToString() & "\" & get_MajorFolderName()
        End If
        Return FullAddress
    End Function

    Public Shared Function get_BackupFolder() As String
        Return ConfigurationManager.AppSettings("BackupLoc").ToString()
    End Function

    Public Shared Function getSettingAllowBackUp() As String
        Return ConfigurationManager.AppSettings("allowBackup").ToString()
    End Function

#End Region

#Region " Get MachineType"
    ''' <summary>
    ''' Decides by whether an ASP.NET request context exists on the current thread. Code running
    ''' inside a web request reports Server, and everything else, including desktop code and
    ''' background threads with no context, reports Client.
    ''' </summary>
    Public Shared ReadOnly Property enmMachineType() As MachineTypeEnm
        Get
            Dim intMachineType As MachineTypeEnm
            If HttpContext.Current Is Nothing Then
                intMachineType = MachineTypeEnm.Client
            Else
                intMachineType = MachineTypeEnm.Server

            End If
            Return intMachineType
        End Get
    End Property
#End Region

#Region "Compress and decompress data"
    'compress data
    Public Shared Function Compress(ByVal buffer__1 As Byte()) As Byte()
        ' The output format is a 4-byte prefix holding the original length (from BitConverter, in
        ' machine byte order), followed by the complete gzip stream. Decompress relies on exactly
        ' this layout.
        Dim ms As New IO.MemoryStream()
        ' The leaveOpen argument is True, so closing the gzip stream flushes its final block and
        ' footer into ms while ms stays open to be read back.
        Dim zipStream = New System.IO.Compression.GZipStream(ms, System.IO.Compression.CompressionMode.Compress, True)
        zipStream.Write(buffer__1, 0, buffer__1.Length)
        zipStream.Close()
        ms.Position = 0
        Dim outStream = New IO.MemoryStream()
        Dim compressed = New Byte(ms.Length - 1) {}
        ms.Read(compressed, 0, compressed.Length)

        ' New Byte(n + 3) has upper bound n + 3, which gives n + 4 bytes. For example, 50
        ' compressed bytes produce a 54-byte result, with the gzip data at offsets 4 to 53.
        Dim gzBuffer = New Byte(compressed.Length + 3) {}
        Buffer.BlockCopy(compressed, 0, gzBuffer, 4, compressed.Length)
        ' The prefix stores the uncompressed length, not the compressed one. For example, a
        ' 1000-byte input writes 1000 into bytes 0 to 3.
        Buffer.BlockCopy(BitConverter.GetBytes(buffer__1.Length), 0, gzBuffer, 0, 4)
        Return gzBuffer
    End Function

    Public Shared Function Decompress(ByVal gzBuffer As Byte()) As Byte()
        Dim stream As New MemoryStream()
        ' Reads the original length from the 4-byte prefix that Compress wrote. The buffer must
        ' therefore be at least 4 bytes long, or BitConverter throws.
        Dim msgLength As Integer = BitConverter.ToInt32(gzBuffer, 0)
        stream.Write(gzBuffer, 4, gzBuffer.Length - 4)
        Dim buffer__2 = New Byte(msgLength - 1) {} 'length of original data
        stream.Position = 0
        ' ReadHeader only inspects the header. The stream is rewound afterwards so that GZipStream
        ' parses it from the start. ReadHeader can also throw EndOfStreamException on a truncated
        ' header, and that exception reaches the caller.
        If ReadHeader(stream) Then
            'decompress gz file
            stream.Position = 0
            Dim ss = New System.IO.Compression.GZipStream(stream, System.IO.Compression.CompressionMode.Decompress)
            Dim totalRead As Integer = 0
            ' A single Read may return fewer bytes than requested, so the loop keeps reading until
            ' the prefix length is filled or the stream ends. If the stream ends early, the
            ' unfilled tail stays zero.
            Do While totalRead < buffer__2.Length
                Dim bytesRead As Integer = ss.Read(buffer__2, totalRead, buffer__2.Length - totalRead)
                If bytesRead = 0 Then Exit Do
                totalRead += bytesRead
            Loop
            Return buffer__2
        Else
            ' If the data after the prefix is not recognised as gzip, the input array is returned
            ' as it is, still including its 4-byte prefix.
            Return gzBuffer
        End If
    End Function

    ''' <summary>
    ''' Compares only the first len1 bytes. Both arrays must hold at least that many bytes, or
    ''' indexing throws. Two zero lengths compare as equal.
    ''' </summary>
    Public Shared Function CompareData(ByVal buf1() As Byte, ByVal len1 As Integer, ByVal buf2() As Byte, ByVal len2 As Integer) As Boolean
        If len1 <> len2 Then
            Return False
        End If

        For i As Integer = 0 To len1 - 1
            If buf1(i) <> buf2(i) Then
                Return False
            End If
        Next
        Return True
    End Function

    ''' <summary>
    ''' Returns True when the stream starts with a gzip header this code accepts. It leaves the
    ''' stream position after the header, and Decompress rewinds it.
    ''' </summary>
    Private Shared Function ReadHeader(ByVal baseInputStream As IO.MemoryStream) As Boolean
        ' Read the header to determine if it one of ours.
        ' Note in many cases the EndOfStreamException a subclass of IOException
        ' maybe thrown if the file ends prematurely. Upstream classes should 
        ' handle this as an error in the input file.

        Dim headCRC As Integer
        ' The first two bytes must be the gzip identification bytes 1F 8B, and the third must be
        ' compression method 8 (deflate). Anything else returns False.
        Dim magic As Integer = baseInputStream.ReadByte()

        If magic < 0 Then
            Return False
        End If

        If magic <> &H1F Then
            Return False
        End If

        magic = baseInputStream.ReadByte()
        If magic < 0 Then
            Return False
        End If

        If magic <> &H8B Then
            Return False
        End If

        Dim method As Integer = baseInputStream.ReadByte()
        If method < 0 Then
            Return False
        End If

        If method <> 8 Then
            Return False
        End If

        ' Once the identification bytes matched, running out of data at the flags byte or in the
        ' next six bytes is treated as a truncated header and thrown, not reported as False.
        Dim flags As Integer = baseInputStream.ReadByte()
        If flags < 0 Then
            Throw New EndOfStreamException("EOS reading GZIP header")
        End If

        ' The top three flag bits (mask E0) are reserved. If any of them is set, the header is
        ' rejected.
        If (flags And &HE0) <> 0 Then
            Return False
        End If

        ' Skips the fixed six header bytes that follow the flags: the 4-byte modification time,
        ' the extra-flags byte and the OS byte.
        For i As Integer = 0 To 5
            Dim readByte As Integer = baseInputStream.ReadByte()
            If readByte < 0 Then
                Throw New EndOfStreamException("EOS reading GZIP header")
            End If
        Next

        ' Flag bit 4 marks an extra field. This code skips four bytes, then combines the next two
        ' bytes as high byte then low byte into a count, and skips that many bytes. For example,
        ' 00 05 skips five more bytes.
        If (flags And 4) <> 0 Then
            ' Skip the extra data field

            ' gzipInputStream doesn't support this but neither does the Java or Windows versions of GZIP.
            ' This check is here as this version of #Zip can compress the data and it would be nice to add support in the future

            Dim p As Integer = 0
            For p = 0 To 1
                Dim readByte As Integer = baseInputStream.ReadByte()
                If readByte < 0 Then
                    Return False
                End If
            Next

            If baseInputStream.ReadByte < 0 OrElse baseInputStream.ReadByte < 0 Then
                Return False
            End If
            Dim LenUint As Integer = baseInputStream.ReadByte
            Dim LenLowByte As Integer = baseInputStream.ReadByte
            If LenUint < 0 Or LenLowByte < 0 Then
                Return False
            End If

            Dim extraLen As Integer = (LenUint << 8 Or LenLowByte)
            For i As Integer = 0 To extraLen - 1
                Dim Tempext As Integer = baseInputStream.ReadByte()
                If Tempext < 0 Then
                    Return False
                End If
            Next
        End If

        ' Flag bits 8 (file name) and 16 (comment) each consume only one byte here. A name or
        ' comment longer than that is not skipped in full.
        If (flags And 8) <> 0 Then
            ' There is much stuff that could go wrong here but this basic version just reads the 0-byte terminated stream ;)
            ' Warning: If the event this fails on streams with the reserver flags set (E0) this check could break

            If baseInputStream.ReadByte() < 0 Then
                Return False
            End If
        End If

        If (flags And 16) <> 0 Then
            If baseInputStream.ReadByte() < 0 Then
                Return False
            End If
        End If

        If (flags And 2) <> 0 Then
            Dim intCRC As Integer = baseInputStream.ReadByte()
            If intCRC < 0 Then
                Return False
            End If

            Dim byteCRC As Integer = baseInputStream.ReadByte()
            If byteCRC < 0 Then
                Return False
            End If

            ' Flag bit 2 marks a header checksum. The two bytes are combined high byte first, and
            ' the header is accepted only if the result equals FFFF.
            headCRC = (intCRC << 8) Or byteCRC
            If headCRC <> &HFFFF Then
                Return False
            End If
        End If

        Return True
    End Function

#Region "Update Mechanizm"
    ''' <summary>
    ''' Downloads a version file into the startup folder and compares it with the running assembly's
    ''' version. If the remote version is higher, it downloads an executable next to the application
    ''' and starts it. Every outcome is shown to the user in a message box.
    ''' </summary>
    Public Sub CheckForUpdates()
        Dim SLocalVersion As String = System.Windows.Forms.Application.StartupPath & "/version.txt"
        Dim sLocalVersionValue As String = My.Application.Info.Version.ToString

        ' The old version file is deleted first, so the text read below always comes from this
        ' download.
        If My.Computer.FileSystem.FileExists(SLocalVersion) = True Then
            My.Computer.FileSystem.DeleteFile(SLocalVersion)
        End If
        Try
            'Change dl=o To dl=1 When you have uploaded it to dropbox
            My.Computer.Network.DownloadFile("https://www.dropbox.com/s/blalblakasdd/version.txt?dl=1", SLocalVersion)
        Catch ex As Exception
            MsgBox(ex.Message & " You are up to date.")
            Exit Sub
        End Try

        Dim SOnlineversionValue As String = My.Computer.FileSystem.ReadAllText(SLocalVersion)
        ' The comparison uses Version, so it is numeric per component. For example, 1.2.10 is
        ' newer than 1.2.9. Text that does not parse as a version throws here, and nothing catches
        ' it.
        If New Version(sLocalVersionValue) < New Version(SOnlineversionValue.Trim()) Then
            MsgBox("Update Available!")
            Try
                My.Computer.Network.DownloadFile("https://www.dropbox.com/s/blalblakasd/program.exe?dl=1", System.Windows.Forms.Application.StartupPath & "/program.exe")
                Process.Start(System.Windows.Forms.Application.StartupPath & "/program.exe")
            Catch ex As Exception
                MsgBox(ex.Message & " Error Downloading update.")
            End Try
        Else
            MsgBox("Program is up to date")
        End If
    End Sub
#End Region

    ''' <summary>
    ''' Pings a fixed host with a 3-second timeout. Only an ICMP Success status gives True. A
    ''' timeout, an unreachable host, a blocked ping or any exception gives False.
    ''' </summary>
    Public Shared Function IsConnectedToInternet() As Boolean
        Dim whereURL As String = "www.c-sharpcorner.com"

        Dim ret As Boolean = False

        Dim p As System.Net.NetworkInformation.Ping = New System.Net.NetworkInformation.Ping()

        Try
            Dim reply As System.Net.NetworkInformation.PingReply = p.Send(whereURL, 3000)

            If reply.Status = Net.NetworkInformation.IPStatus.Success Then
                Return True
            End If

        Catch
        End Try
        Return ret

    End Function


#End Region

#Region "Email and SMS functions "
    Public Shared Function SendEmail(ByVal objlicInfo As LicInfo) As Boolean
        Try
            Dim SenderEmailAddress As String = "licensing@mail.example"
            Dim Pass As String = "<SMTP_PASSWORD>"
            Dim RecieverEmailAddress As String = "licensing@mail.example"

            ' The message body is built from the licence's client ID, licence type and expiry
            ' date, using the default ToString format of the date.
            Dim Body As String = "a new lic info: LicID = " & objlicInfo.strClientID & " -- LicType = " & objlicInfo.strLicType & " -- Expiry date = " & objlicInfo.dtmExp.ToString
            'create the mail message 
            Using mail As New System.Net.Mail.MailMessage()

                'set the addresses
                mail.From = New System.Net.Mail.MailAddress(SenderEmailAddress)
                mail.To.Add(RecieverEmailAddress)

                'set the content
                mail.Subject = "New Lic Had been issued"
                mail.Body = Body

                'send the message
                Using smtp As New System.Net.Mail.SmtpClient()
                    smtp.Credentials = New System.Net.NetworkCredential(SenderEmailAddress, Pass)
                    smtp.Host = "smtp.live.com"
                    smtp.Port = 587
                    smtp.EnableSsl = True
                    ' Sends over SMTP on port 587 with SSL enabled. True is returned only after
                    ' Send completes, and any failure in building or sending the message returns
                    ' False.
                    smtp.Send(mail)
                    Return True
                End Using
            End Using

        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Connects and deletes the named directory. True means the connection succeeded and the delete
    ''' call did not throw, because DeleteDirectory's return value is not checked.
    ''' </summary>
    Public Shared Function FtpOperations_Test(ByVal strFoldername As String) As Boolean
        Try
            Dim objUtil_FTP As New MyFtpClass
            If objUtil_FTP.Connect() Then
                objUtil_FTP.DeleteDirectory(strFoldername, objUtil_FTP.ConnFtpClient)
                Return True
            End If
            Return False
        Catch ex As Exception
            Return False
        End Try
    End Function


    Public Shared Function SendEmail_Tasks(ByVal objcldr As CalenderData, ByVal lstAlertPart As SerializableList(Of AlertPartyData)) As Boolean
        Try

            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

#End Region

#Region "Upload file to FTP"

    Private Shared Function Upload_To_FTP(ByVal localPath As String, ByVal Ftppath As String) As Boolean
        Try
            Using ftp As Object = New FluentFTP.FtpClient("127.0.0.1", "ftptest", "<FTP_PASSWORD>")
                ftp.Connect()
                Dim progress As Action(Of FluentFTP.FtpProgress) = Sub(p)
                                                                       Dim percent = p.Progress
                                                                   End Sub
                ' Uploads with Overwrite, so an existing remote file is replaced. FtpVerify.None
                ' skips any check after the transfer. Any exception, including a failed
                ' connection, returns False.
                ftp.UploadFile(localPath, Ftppath, FluentFTP.FtpRemoteExists.Overwrite, False, FluentFTP.FtpVerify.None, progress)

                Return True
            End Using
        Catch ex As Exception
            Return False
        End Try

    End Function

#End Region

#Region "Delete file or folder or images "

    ''' <param name="RelatedCode"> realted code like BFC_code,ID,.......etc</param>
    ''' <param name="reltadCategor"> when related code is main table id such as BFC_ID=1,Transtype_ID=3 so we need type o main table </param>
    Public Shared Async Function Delete_Fullopr(ByVal RelatedCode As Long?, ByVal reltadCategor As Globals.FilesTypeLocations, ByVal opr As Globals.TaskCollection_Galrenia) As Task(Of String)
        ' Makes up to three attempts. Each attempt deletes the local folder for the related code
        ' and then the matching FTP directory. The operation counts as successful only when the
        ' FTP deletion reports "OK".
        Dim strRes As String = ""
        Dim isSucss As Boolean = False
        Dim ofcdir As String = ""

        ' The counter runs 2, 1, 0 and is used only to bound the number of attempts. For example,
        ' if the first attempt throws and the second gets "OK", the loop exits after the second
        ' attempt.
        For a As Integer = 2 To 0 Step -1 'three tries (just change to increase or decrease the count of iteration)
            Try
                'delete from local data
                ofcdir = utlc_Files.GetMainFolder_For_RelatedCode(True, RelatedCode, reltadCategor)

                utlc_Files.DeleteFolder(ofcdir)
                'delete from FTP
                ofcdir = utlc_Files.GetMainFolder_For_RelatedCode(False, RelatedCode, reltadCategor)
                Dim objUtil_FTP As New Util_FTP

                ' A non-"OK" result that arrives without an exception starts the next attempt
                ' immediately. Only an exception causes the two-second wait.
                strRes = objUtil_FTP.DeleteDirectory(ofcdir)
                If strRes = "OK" Then
                    isSucss = True
                Else
                    isSucss = False
                End If

                If isSucss = True Then
                    Exit For
                End If
            Catch ex As Exception
                Threading.Thread.Sleep(2000) 'delay for two seconds
            End Try
        Next

        ' Returns "OK" on success. Otherwise it returns the last FTP result, which stays empty if
        ' every attempt threw before the FTP call returned.
        If isSucss Then
            If isSucss = True Then
                Return "OK"
            Else
                Return strRes
            End If
        Else
            Return strRes
        End If


    End Function

#End Region

    ''' <summary>
    ''' comit server side oprations like creating and deleteing class
    ''' related to files 
    ''' </summary>
    Public Shared Async Function FtpOperations(ByVal lstFolder As SerializableList(Of FTP_FolderData), ByVal lstfile As SerializableList(Of FTP_FileData)) As Task(Of Boolean)
        '2.	Delete Directory
        '6.	Delete File (as well from the Directory List)
        Try


            'start with Directory
            Dim objFTP As New MyFtpClass
            ' Folders are processed in list order over one connection. Because changes are applied
            ' as they go, an exception partway through returns False but leaves the earlier FTP
            ' changes in place.
            If Await objFTP.ConnectAsync() Then
                Dim path As String = ""

                For i As Integer = 0 To lstFolder.Count - 1
                    ' For a new folder, the directory is created before its files are uploaded
                    ' into it. Each file is uploaded from its local strExistingFilePath to
                    ' strFilePath/strFileName.
                    If lstFolder(i).enmItemStatus = BaseData.ItemStatusEnm.Added Then 'adding Directory
                        Await objFTP.CreateDirectoryAsync(lstFolder(i).strFolderPath, objFTP.ConnFtpClient)
                        For k As Integer = 0 To lstFolder(i).lst_FTP_Files.Count - 1 'Adding all file inside that folder
                            path = lstFolder(i).lst_FTP_Files(k).strFilePath & "/" & lstFolder(i).lst_FTP_Files(k).strFileName
                            Await objFTP.UploadFileAsync(lstFolder(i).lst_FTP_Files(k).strExistingFilePath, path, objFTP.ConnFtpClient)
                        Next

                    ElseIf lstFolder(i).enmItemStatus = BaseData.ItemStatusEnm.Updated Then
                        Dim lst_FTP_Files As New SerializableList(Of FTP_FileData)
                        ' For an updated folder, only the changed files are handled: Added files
                        ' are uploaded and Deleted files are removed. Files with any other status
                        ' are skipped.
                        lst_FTP_Files = lstFolder(i).lst_FTP_Files.lstGetChanges(False)
                        For k As Integer = 0 To lst_FTP_Files.Count - 1 ' iterate only into files inside this folder
                            path = lst_FTP_Files(k).strFilePath & "/" & lst_FTP_Files(k).strFileName

                            If lst_FTP_Files(k).enmItemStatus = BaseData.ItemStatusEnm.Added Then
                                Await objFTP.UploadFileAsync(lst_FTP_Files(k).strExistingFilePath, path, objFTP.ConnFtpClient)
                            ElseIf lst_FTP_Files(k).enmItemStatus = BaseData.ItemStatusEnm.Deleted Then
                                Await objFTP.DeleteFileAsync(path, objFTP.ConnFtpClient)
                            End If

                        Next

                    ElseIf lstFolder(i).enmItemStatus = BaseData.ItemStatusEnm.Deleted Then
                        ' A deleted folder is removed in a single directory-delete call, without
                        ' handling its files one by one.
                        Await objFTP.DeleteDirectoryAsync(lstFolder(i).strFolderPath, objFTP.ConnFtpClient)
                    End If
                Next
            Else
                Return False
            End If

            Return True
        Catch ex As Exception
            Return False
        End Try

    End Function

End Class
