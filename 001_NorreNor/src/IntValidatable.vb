' Contract for input controls that report emptiness, validate per lookup mode and take focus.
Imports Common
Public Interface IntValidatable
    Function blnIsEmpty() As Boolean
    Function strValid(ByVal ienmMode As Globals.LookUpOperationEnm) As String
    Function Focus() As Boolean
    Property Required() As Boolean
End Interface
