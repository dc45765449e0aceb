''' <summary>
''' Declares a public class whose body defines no fields, methods or behavior.
''' </summary>
Public Class Form10

End Class
