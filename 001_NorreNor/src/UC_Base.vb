''' <summary>
''' Base of the lookup and opener user controls: the related party settings they hand on to the
''' screens they open.
''' </summary>
Public Class UC_Base
    Inherits UserControl
    Public Property intRelatedCode() As Long?
    Public Property intRelatedCategory() As Long?
    Public Property ShowRelatedParty() As Boolean
End Class
