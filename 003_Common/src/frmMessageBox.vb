''' <summary>
''' A reusable message dialog: callers set its fields and call DisplayText, DisplayCaption,
''' DisplayPic and DisplayButton before showing it. Each button sets DialogResult, which ends a
''' modal ShowDialog with that answer.
''' </summary>
Public Class frmMessageBox

    Enum EnumButtons
        YesNo = 1
        Ok = 2
        Agree = 3
    End Enum

    Enum EnumDefaultButton
        Button1 = 1
        Button2 = 2
    End Enum

    Enum PicEnm
        ErrorPic = 0
        AffirmationPic = 1
        SuccessPic = 2
        WarningPic = 3
    End Enum

    Public ObjEnumButtons As EnumButtons = EnumButtons.Ok
    Public ObjEnumDefaultButton As EnumDefaultButton = EnumDefaultButton.Button2
    Public Property strStackTrace As String
    Private Sub btnYes_Click(sender As Object, e As EventArgs) Handles btnYes.Click
        DialogResult = DialogResult.Yes
    End Sub

    Private Sub btnNo_Click(sender As Object, e As EventArgs) Handles btnNo.Click
        DialogResult = DialogResult.No
    End Sub

    Private Sub btnOk_Click(sender As Object, e As EventArgs) Handles btnOk.Click
        DialogResult = DialogResult.OK
    End Sub

    ''' <summary>
    ''' This runs on every activation, so focus returns to the chosen default each time the window
    ''' regains focus. Button2 is the initial default, so btnNo gets focus unless Button1 is set.
    ''' </summary>
    Private Sub frmMessageBox_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        Select Case ObjEnumDefaultButton
            Case EnumDefaultButton.Button1
                btnYes.Focus()
            Case EnumDefaultButton.Button2
                btnNo.Focus()
        End Select
        Me.BringToFront()
    End Sub

    Private Sub frmMessageBox_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The button stays hidden for both Nothing and an empty string.
        btnStackTrace.Visible = False
        If Not strStackTrace Is Nothing AndAlso strStackTrace.Length > 0 Then
            btnStackTrace.Visible = True
        End If
    End Sub

    Private Sub btnStackTrace_Click(sender As Object, e As EventArgs) Handles btnStackTrace.Click

    End Sub

    Public Sub DisplayPic(ObjEnumPics As PicEnm)
        ' The enum value is used directly as the image list index, so ErrorPic takes image 0. The
        ' list must hold at least that many images plus one.
        PicBoxMessageType.Image = imglstImages.Images.Item(ObjEnumPics)
    End Sub

    Public Sub DisplayText(istrMessage As String)
        lblMessage.Text = istrMessage
    End Sub

    Public Sub DisplayCaption(istrCaption As String)
        lblCaption.Text = istrCaption
        ' This moves the label left by its current width, and every call moves it again. For
        ' example, X=300 and Width=80 gives 220, and a second call gives 140.
        lblCaption.Location = New Point(lblCaption.Location.X - lblCaption.Width, lblCaption.Location.Y)
    End Sub

    Public Sub DisplayButton(ObjEnumButtons As EnumButtons)

        ' Agree, or any other value, matches no case and leaves the button visibility as it is.
        Select Case ObjEnumButtons
            Case EnumButtons.YesNo
                btnOk.Visible = False
                btnYes.Visible = True
                btnNo.Visible = True
            Case EnumButtons.Ok
                btnOk.Visible = True
                btnYes.Visible = False
                btnNo.Visible = False
                btnOk.Focus()
        End Select

    End Sub

End Class
