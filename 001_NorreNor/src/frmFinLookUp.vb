' Screen not finished yet (issue 13): the class its callers create, with the members they use.
Public Class frmFinLookUp
    Inherits BaseForm

    Friend lblPartyName As New Label
    Public Property FinlookupType As Integer
    Public Property strCaseMoneyRecored_send As String
    ' The picked record; Nothing when the lookup closes without a choice.
    Public Property objSelectedRowData As FinLookupData

    Public Sub New()
        Name = "frmFinLookUp"
    End Sub

    Private Sub frmFinLookUp_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        GlobalCls.IsOpenFinLookup = False
    End Sub
End Class
