' Screen not finished yet (issue 13): the e-mail screen frmAllAlerts opens for an alert, with the
' members it sets.
Partial Class frmSendEmail

    Public Property objcalendarData As CalenderData
    Public Property lstPartyToSend As SerializableList(Of AlertPartyData)
    Public Property SendedobjLookupData As SerializableList(Of LookupData)

    Private Sub frmSendEmail_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        GlobalCls.IsOpenEmailForm = False
    End Sub
End Class
