Partial Public Class frmCase
    Inherits BaseForm

End Class
