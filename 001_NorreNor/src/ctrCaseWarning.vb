''' <summary>
''' The warnings tab of the case screen; the screen sets nothing on it yet.
''' </summary>
Public Class ctrCaseWarning
    Inherits UserControl
End Class
