''' <summary>
''' The small popup the main window shows above the taskbar (alerts, hearings not moved on): a title
''' and a text placed in the given rectangles, a close mark, and a timer that hides it again.
''' </summary>
Public Class DTNotifier
    Inherits Form

    Public Event CloseButtonClick(ByVal sender As Object, ByVal e As EventArgs)
    Public Event TextClick(ByVal sender As Object, ByVal e As EventArgs)
    Public Event Disaapeared()

    Public Property CloseButtonClickEnabled() As Boolean = True
    Public Property TitleClickEnabled() As Boolean
    Public Property TextClickEnabled() As Boolean = True
    Public Property DrawTextFocusRect() As Boolean
    Public Property KeepVisibleOnMouseOver() As Boolean = True
    Public Property ReShowOnMouseOver() As Boolean

    Private lblTitle As New Label With {.Font = New Font("Tahoma", 9.0!, FontStyle.Bold), .BackColor = Color.Transparent}
    Private lblText As New Label With {.Font = New Font("Tahoma", 8.25!), .BackColor = Color.Transparent, .TextAlign = ContentAlignment.MiddleCenter}
    Private lblClose As New Label With {.Text = "×", .Size = New Size(16, 16), .BackColor = Color.Transparent, .Cursor = Cursors.Hand}
    Private WithEvents tmrStay As New Timer

    Public Sub New()
        FormBorderStyle = FormBorderStyle.None
        ShowInTaskbar = False
        TopMost = True
        StartPosition = FormStartPosition.Manual
        Size = New Size(152, 120)
        RightToLeft = RightToLeft.Yes
        Controls.AddRange(New Control() {lblClose, lblTitle, lblText})
        AddHandler lblClose.Click, AddressOf lblClose_Click
        AddHandler lblText.Click, AddressOf lblText_Click
        AddHandler Disposed, Sub() tmrStay.Dispose()
    End Sub

    Public Property TitleRectangle() As Rectangle
        Get
            Return lblTitle.Bounds
        End Get
        Set(ByVal value As Rectangle)
            lblTitle.Bounds = value
        End Set
    End Property

    Public Property TextRectangle() As Rectangle
        Get
            Return lblText.Bounds
        End Get
        Set(ByVal value As Rectangle)
            lblText.Bounds = value
        End Set
    End Property

    ''' <summary>1: the alerts look, 2: the hearings look.</summary>
    Public Sub SetBackgroundBitmap(ByVal intKind As Integer)
        BackColor = If(intKind = 2, Color.LightGoldenrodYellow, Color.LightSteelBlue)
    End Sub

    Public Sub SetCloseBitmap(ByVal ptLocation As Point)
        lblClose.Location = ptLocation
    End Sub

    ''' <summary>Shows the popup at the bottom right of the screen for timeToShow + timeToStay ms.</summary>
    Public Overloads Sub Show(ByVal strTitle As String, ByVal strContent As String, ByVal intTimeToShow As Integer,
                              ByVal intTimeToStay As Integer, ByVal intTimeToHide As Integer, ByVal intKind As Integer)
        lblTitle.Text = strTitle
        lblText.Text = strContent
        Dim rcArea As Rectangle = Screen.PrimaryScreen.WorkingArea
        Location = New Point(rcArea.Right - Width, rcArea.Bottom - Height)
        tmrStay.Stop()
        tmrStay.Interval = Math.Max(1, intTimeToShow + intTimeToStay)
        MyBase.Show()
        tmrStay.Start()
    End Sub

    Private Sub tmrStay_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles tmrStay.Tick
        If KeepVisibleOnMouseOver AndAlso ClientRectangle.Contains(PointToClient(Control.MousePosition)) Then Return
        tmrStay.Stop()
        Hide()
        RaiseEvent Disaapeared()
    End Sub

    Private Sub lblClose_Click(ByVal sender As Object, ByVal e As EventArgs)
        If Not CloseButtonClickEnabled Then Return
        tmrStay.Stop()
        Hide()
        RaiseEvent CloseButtonClick(Me, e)
    End Sub

    Private Sub lblText_Click(ByVal sender As Object, ByVal e As EventArgs)
        If TextClickEnabled Then RaiseEvent TextClick(Me, e)
    End Sub
End Class
