' Declares an empty public class with no fields, methods or behavior.
Imports Common

Public Class GoogleData

End Class
