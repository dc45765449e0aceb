''' <summary>
''' Plain base window of the help, progress and background forms: a Form with the screen name the
''' designers set.
''' </summary>
Public Class BaseFormTwo
    Inherits Form
    Public Property strSetScreenName() As String
End Class
