''' <summary>
''' When Button1 is clicked, passes CtrTextBox1's text to MoneyTafqeet and shows the result in
''' TextBox1, but only if that text is not empty.
''' </summary>
Public Class Testtafqeet

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        If Not CtrTextBox1.Text = "" Then

            TextBox1.Text = DAL.TafqeetCls.MoneyTafqeet(CtrTextBox1.Text)

        End If
    End Sub
End Class
