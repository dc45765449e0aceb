' Holds the selected lookup operation in a property whose setter stores the value and then calls
' Change_color_of_operations, so every assignment, even of an unchanged value, runs that call.
Partial Public Class ctrOfficeExpens
    Inherits System.Windows.Forms.UserControl

    Private Property objEnumSelectedOperation As Common.Globals.LookUpOperationEnm
        Get
            Return _objEnumSelectedOperation
        End Get
        Set(value As Common.Globals.LookUpOperationEnm)
            _objEnumSelectedOperation = value

            Change_color_of_operations()
        End Set
    End Property
End Class
