''' <summary>
''' Declares a public class with no members, state or behavior.
''' </summary>
Public Class ctrGridView_V2

End Class
