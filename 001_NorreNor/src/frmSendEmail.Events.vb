''' <summary>
''' The e-mail of an alert that frmAllAlerts opens: from the office's address, to its parties' addresses,
''' the alert's subject and note with its times. Each address is checked (GlobalCls.ValidateEmail) before
''' the message goes through the mail server the settings name (SmtpServer, SmtpPort).
''' </summary>
Partial Class frmSendEmail

    Public Property objcalendarData As CalenderData
    Public Property lstPartyToSend As SerializableList(Of AlertPartyData)
    Public Property SendedobjLookupData As SerializableList(Of LookupData)

    Private Sub frmSendEmail_Load(sender As Object, e As EventArgs) Handles Me.Load
        strSetScreenName = "إرسال بريد"
        If GlobalCls.LstOfficeInfo IsNot Nothing AndAlso GlobalCls.LstOfficeInfo.Count > 0 Then txtFrom.Text = GlobalCls.LstOfficeInfo(0).strEmail
        If lstPartyToSend IsNot Nothing Then
            txtTo.Text = String.Join("; ", lstPartyToSend.Where(Function(p) Not String.IsNullOrEmpty(p.strPartyEmail)).Select(Function(p) p.strPartyEmail))
        End If
        If objcalendarData IsNot Nothing Then
            txtSubject.Text = objcalendarData.strTitle
            txtBody.Text = objcalendarData.strNote & vbCrLf & objcalendarData.tmStart.ToString & " - " & objcalendarData.tmEnd.ToString
        End If
    End Sub

    Private Sub btnSend_Click(sender As Object, e As EventArgs) Handles btnSend.Click
        Dim lstTo = txtTo.Text.Split({";"c, ","c}, StringSplitOptions.RemoveEmptyEntries).Select(Function(a) a.Trim()).Where(Function(a) a <> "").ToList()
        If lstTo.Count = 0 Then
            MessageShowCls.ShowError(Dalvatra.RequiredField)
            Return
        End If
        For Each strAddress In lstTo.Concat({txtFrom.Text.Trim})
            If GlobalCls.ValidateEmail(strAddress) <> "OK" Then
                MessageShowCls.ShowError("البريد الإلكتروني غير صحيح: " & strAddress)
                Return
            End If
        Next
        Dim mailer As New MailBee.SmtpMail.Smtp()
        mailer.SmtpServers.Add(New MailBee.SmtpMail.SmtpServer With {.Name = My.Settings.SmtpServer, .Port = My.Settings.SmtpPort})
        mailer.From.Email = txtFrom.Text.Trim
        mailer.To.AddRange(lstTo)
        mailer.Subject = txtSubject.Text
        mailer.BodyPlainText = txtBody.Text
        Try
            mailer.Send()
        Catch ex As Exception
            ErrorHandlercls.WriteError(ex)
            MessageShowCls.ShowError(ex.Message)
            Return
        End Try
        MessageShowCls.ShowStandard_Messeges(Dalvatra.SaveSucessfully, frmAlertSide.StatusEnum.Success)
        Me.Close()
    End Sub

    Private Sub frmSendEmail_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        GlobalCls.IsOpenEmailForm = False
    End Sub
End Class
