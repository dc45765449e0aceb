' Declares an empty public class with no members beyond imports.
Imports System.Data.SqlClient

Public Class Class1

End Class
