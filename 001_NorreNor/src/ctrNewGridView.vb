''' <summary>
''' Declares an empty class ctrNewGridView that adds no fields, methods or events.
''' </summary>
Public Class ctrNewGridView

End Class
