' Exposes one shared Boolean flag and a reset button click handler with an empty body.
Imports System.Windows.Forms

Public Class ResetReg

    ''' <summary>
    ''' Shared across all instances and False until something assigns it.
    ''' </summary>
    Public Shared _restSatus As Boolean

    Private Sub btnreset_Click(sender As Object, e As EventArgs) Handles btnreset.Click

    End Sub
End Class
