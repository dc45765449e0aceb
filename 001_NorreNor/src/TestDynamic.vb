' Form holding two lists of custom field data; its load handler does nothing.
Imports Common
Imports DAL

Public Class TestDynamic

    Dim lstCustonBuild As SerializableList(Of CaseType_CustomField_Data)
    Dim lstCase_CustomField_Data As SerializableList(Of Case_CustomField_Data)

    Private Sub TestDynamic_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub
End Class
