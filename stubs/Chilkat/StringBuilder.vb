' Stand-in for Chilkat.StringBuilder: a text buffer that can be written to a file.
Imports System.IO

Namespace Chilkat
    Public Class StringBuilder
        Private ReadOnly _sb As New System.Text.StringBuilder()

        Public Function Append(ByVal value As String) As Boolean
            _sb.Append(value)
            Return True
        End Function

        Public Function GetAsString() As String
            Return _sb.ToString()
        End Function

        Public Function WriteFile(ByVal path As String, ByVal charset As String, ByVal emitBom As Boolean) As Boolean
            Return FileAccess.WriteText(path, _sb.ToString(), charset, emitBom)
        End Function
    End Class
End Namespace
