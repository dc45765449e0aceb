Imports System.IO
Imports System.Runtime.Serialization.Formatters.Binary
Imports System.Runtime.Serialization
Imports System.Security.Cryptography
Imports System.Windows.Forms
Public Class FileSerializer
    ''' <summary>
    ''' Writes the license object with BinaryFormatter. OpenOrCreate writes from the start of an
    ''' existing file without truncating it, unlike the FileMode.Create used by Serialize_FaildTask.
    ''' </summary>
    Public Shared Sub Serialize(ByVal strPath As String, ByVal myFile As LicInfo)
        Dim fileStream As New FileStream(strPath, FileMode.OpenOrCreate)
        Dim bFormatter As New BinaryFormatter()
        Try
            bFormatter.Serialize(fileStream, myFile)
            fileStream.Close()
        Catch ex As SerializationException
            MessageBox.Show(ex.Message & ": " & ex.StackTrace, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    Public Shared Sub SerializeFeatures(ByVal strPath As String, ByVal myFile As FeaturesData)
        Dim fileStream As New FileStream(strPath, FileMode.OpenOrCreate)
        Dim bFormatter As New BinaryFormatter()
        Try
            bFormatter.Serialize(fileStream, myFile)
            fileStream.Close()
        Catch ex As SerializationException
            MessageBox.Show(ex.Message & ": " & ex.StackTrace, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    Public Shared Function Deserialize(ByVal strPath As String) As LicInfo
        ' The stream opens outside the Try, so a missing file throws to the caller.
        ' RetrieveLicInfo catches that and returns Nothing.
        Dim fileStream As New FileStream(strPath, FileMode.Open)
        Dim myFile As New LicInfo()
        Try
            Dim bFormatter As New BinaryFormatter()
            myFile = DirectCast(bFormatter.Deserialize(fileStream), LicInfo)
            fileStream.Close()
            Return myFile
        Catch ex As SerializationException
            MessageBox.Show(ex.StackTrace, ex.Message, MessageBoxButtons.OK, MessageBoxIcon.Error)
            ' After a serialization error the caller gets a fresh LicInfo with every nullable
            ' field empty, not Nothing.
            Return myFile
        End Try
    End Function
    Public Shared Function DeserializeFeatures(ByVal strPath As String) As FeaturesData
        Dim fileStream As New FileStream(strPath, FileMode.Open)
        Dim myFile As New FeaturesData()
        Try
            Dim bFormatter As New BinaryFormatter()
            myFile = DirectCast(bFormatter.Deserialize(fileStream), FeaturesData)
            fileStream.Close()
            Return myFile
        Catch ex As SerializationException
            MessageBox.Show(ex.StackTrace, ex.Message, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return myFile
        End Try
    End Function
#Region "Features..."

    ''' <summary>
    ''' The file is written as 16 clear IV bytes followed by the ciphertext of the BinaryFormatter
    ''' output. The key is 32 bytes from GetPasswordHash, and LoadDecriptData must use the same
    ''' password, iteration count and padding to read it back.
    ''' </summary>
    Public Shared Sub SaveEncriptFeatures(ByVal data As FeaturesData, ByVal password As String, ByVal Filepath As String)
        Dim key = GetPasswordHash(password, 32, 62700)
        Dim iv = New Byte(15) {}
        Using rng = New RNGCryptoServiceProvider()
            ' A new random IV is made on each save, so saving identical data twice produces
            ' different files.
            rng.GetNonZeroBytes(iv)
        End Using
        ' CreateNew throws if the file already exists, so the old file must be deleted first.
        If File.Exists(Filepath) Then File.Delete(Filepath)
        Using rijn = Rijndael.Create()
            rijn.Padding = PaddingMode.ISO10126
            Using encryptor = rijn.CreateEncryptor(key, iv)
                Using fs = New FileStream(Filepath, FileMode.CreateNew, FileAccess.Write)
                    ' The IV goes onto the raw FileStream before the CryptoStream wraps it, so it
                    ' stays unencrypted at the head of the file, where the loader reads it.
                    fs.Write(iv, 0, iv.Length)
                    Using cs = New CryptoStream(fs, encryptor, CryptoStreamMode.Write)
                        Dim bFormatter As New BinaryFormatter()
                        bFormatter.Serialize(cs, data)
                        ' This writes the last padded block before the streams close; without it
                        ' the final block would be incomplete.
                        cs.FlushFinalBlock()
                    End Using
                End Using
            End Using
        End Using
    End Sub


    ''' <summary>
    ''' Reads the file in reverse order: the first 16 bytes become the IV, and the rest is decrypted
    ''' and deserialized. Nothing is caught here, so a decryption or deserialization failure reaches
    ''' the caller.
    ''' </summary>
    Public Shared Function LoadDecriptData(passW As String, Filepath As String) As FeaturesData
        Dim iv = New Byte(15) {}
        Dim key = GetPasswordHash(passW, 32, 62700)
        Dim des As FeaturesData
        Using rijn = Rijndael.Create()
            rijn.Padding = PaddingMode.ISO10126
            Using fs = New FileStream(Filepath, FileMode.Open)
                fs.Read(iv, 0, iv.Length)
                Using decryptor = rijn.CreateDecryptor(key, iv)
                    Using cs = New CryptoStream(fs, decryptor, CryptoStreamMode.Read)
                        Dim bFormatter As New BinaryFormatter()
                        des = DirectCast(bFormatter.Deserialize(cs), FeaturesData)
                    End Using
                End Using
            End Using
        End Using
        Return des
    End Function

    ''' <summary>
    ''' Derives the key with PBKDF2 from a fixed salt, so the same password always yields the same
    ''' bytes. That lets the loader rebuild the key without storing it.
    ''' </summary>
    Private Shared Function GetPasswordHash(ByVal pw As String, ByVal count As Integer, ByVal iter As Integer) As Byte()
        Dim salt() As Byte = {&H0, &H1, &H2, &H3, &H4, &H5, &H6, &H7, &H8, &H9, &HA, &HB, &HC}
        Using crypto = New Rfc2898DeriveBytes(pw, salt, iter)
            Return crypto.GetBytes(count)
        End Using
    End Function
#End Region
#Region "Faild task"
    ''' <summary>
    ''' FileMode.Create truncates an existing file before writing.
    ''' </summary>
    Public Shared Sub Serialize_FaildTask(ByVal strPath As String, ByVal myFile As FailedTaskData)
        Dim fileStream As New FileStream(strPath, FileMode.Create)
        Dim bFormatter As New BinaryFormatter()
        Try
            bFormatter.Serialize(fileStream, myFile)
            fileStream.Close()
        Catch ex As SerializationException
            MessageBox.Show(ex.Message & ": " & ex.StackTrace, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    Public Shared Function Deserialize_FaildTask(ByVal strPath As String) As FailedTaskData
        Dim fileStream As New FileStream(strPath, FileMode.Open)
        Dim myFile As New FailedTaskData()
        Try
            Dim bFormatter As New BinaryFormatter()
            myFile = DirectCast(bFormatter.Deserialize(fileStream), FailedTaskData)
            fileStream.Close()
            Return myFile
        Catch ex As SerializationException
            MessageBox.Show(ex.StackTrace, ex.Message, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return myFile
        Finally
            ' Runs on every path, including after the Close inside the Try. A second Close on a
            ' FileStream has no further effect.
            fileStream.Close()
        End Try
    End Function
#End Region
End Class
