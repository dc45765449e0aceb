''' <summary>
''' Constructs the class by calling InitializeComponent, adding no setup of its own.
''' </summary>
Public Class Form14

    Public Sub New()
        InitializeComponent()
    End Sub

End Class
