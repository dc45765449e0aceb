' Screen not finished yet (issue 13): the class its callers create, with the members they use.
Public Class frmSearchContracts
    Inherits BaseForm

    Public Property enumSearchFromDash As Common.Globals.SearchFromDashBoard
    Public Property intMyContractType As Long?
    Public Property intMyContractTypeYearly As Long?

    Public Sub New()
        Name = "frmSearchContracts"
    End Sub

    Private Sub frmSearchContracts_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        GlobalCls.IsOpenWorkSearch = False
    End Sub
End Class
