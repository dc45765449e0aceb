' Stand-in for Chilkat.FileAccess: writes whole text files (folders made as needed).
Imports System.IO
Imports System.Text

Namespace Chilkat
    Public Class FileAccess
        Public Function WriteEntireTextFile(ByVal path As String, ByVal text As String, ByVal charset As String, ByVal includedPreamble As Boolean) As Boolean
            Return WriteText(path, text, charset, includedPreamble)
        End Function

        Friend Shared Function WriteText(ByVal path As String, ByVal text As String, ByVal charset As String, ByVal bom As Boolean) As Boolean
            Try
                Dim enc As Encoding = Encoding.GetEncoding(If(String.IsNullOrEmpty(charset), "utf-8", charset))
                If TypeOf enc Is UTF8Encoding Then enc = New UTF8Encoding(bom)
                Dim dir As String = IO.Path.GetDirectoryName(IO.Path.GetFullPath(path))
                If Not String.IsNullOrEmpty(dir) Then Directory.CreateDirectory(dir)
                File.WriteAllText(path, text, enc)
                Return True
            Catch ex As Exception
                Return False
            End Try
        End Function
    End Class
End Namespace
