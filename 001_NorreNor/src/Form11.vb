''' <summary>
''' Declares a public class that defines no members or behavior itself.
''' </summary>
Public Class Form11

End Class
