''' <summary>
''' The side alert: a small borderless window at the bottom right of the screen that shows a message
''' in the colour of its kind and closes itself after a few seconds.
''' </summary>
Public Class frmAlertSide

    Public Enum StatusEnum
        None = 0
        Success = 1
        [Warning] = 2
        [Error] = 3
        Info = 4
    End Enum

    Public Sub setAlert(ByVal msg As String, ByVal type As StatusEnum)
        setAlert(msg, CType(CInt(type), Globals.alertTypeEnum))
    End Sub

    Public Sub setAlert(ByVal msg As String, ByVal type As Globals.alertTypeEnum)
        Select Case type
            Case Globals.alertTypeEnum.Success
                BackColor = Color.SeaGreen
            Case Globals.alertTypeEnum.Warning
                BackColor = Color.DarkOrange
            Case Globals.alertTypeEnum.Error
                BackColor = Color.Firebrick
            Case Else
                BackColor = Color.SteelBlue
        End Select
        lblMsg.Text = msg
        Dim area As Rectangle = Screen.PrimaryScreen.WorkingArea
        Location = New Point(area.Right - Width - 10, area.Bottom - Height - 10)
        Show()
        tmrClose.Start()
    End Sub

    Private Sub tmrClose_Tick(sender As Object, e As EventArgs) Handles tmrClose.Tick
        tmrClose.Stop()
        Close()
    End Sub
End Class
