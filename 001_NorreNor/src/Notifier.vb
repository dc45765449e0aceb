' Shows a small alert popup at the left edge, near the bottom of the working area, that reports
' how many alerts are pending. On load the form starts collapsed and transparent. Timershow then
' fades it in and grows it, and hands off to TimerHide, which fades it out while blinking the
' message; the form closes itself once it is fully transparent. Setting intNoOfAlerts rewrites the
' message, and the opener control can close the popup early.
Imports System.Windows.Forms
Public Class Notifier
    Inherits NorreNor.BaseForm

    ''' <summary>
    ''' Its Tick handler is empty; it is started on load and stopped on both close paths.
    ''' </summary>
    Dim timer As New Timer()
    Public Sub New()
        InitializeComponent()
        AddHandler timer.Tick, AddressOf timer_Tick
        timer.Interval = 100
        Me.ShowInTaskbar = False
        strSetScreenName = " ملاحظة "
    End Sub
    ''' <summary>
    ''' The setter writes the count into lblMsg, so a null value shows empty parentheses.
    ''' </summary>
    Public Property intNoOfAlerts As Nullable(Of Long)
        Set(value As Nullable(Of Long))
            _intNoOfAlerts = value
            lblMsg.Text = "  يوجد لديك (" + value.ToString + ") تنبيه "
        End Set
        Get
            Return _intNoOfAlerts
        End Get
    End Property
    Private _intNoOfAlerts As Nullable(Of Long)
#Region "Form"

#Region "Methods"

    Private Sub Notifier_DoubleClick(sender As Object, e As EventArgs) Handles Me.DoubleClick

    End Sub

    Private Sub Notifier_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        VCircularProgressBar1.Start()
        Dim intHeigt As Integer = 0

        ' Uses the designed height before it is collapsed below; a 100 px form gives 150, putting
        ' the top 150 px above the working area's bottom.
        intHeigt = (Me.Size.Height * 2) - 50
        Me.ShowInTaskbar = False
        timer.Start()
        Me.Left = 0
        Me.Top = System.Windows.Forms.SystemInformation.WorkingArea.Size.Height - intHeigt
        Me.Opacity = 0
        ' Zero height and opacity give Timershow a starting point to grow and fade from.
        Me.Size = New Drawing.Size(Me.Size.Width + 20, 0)
        Timershow.Start()

    End Sub

    Private Sub Timershow_Tick(sender As Object, e As EventArgs) Handles Timershow.Tick

        ' Each tick adds 0.09 opacity and 5 px of height, so from 0 it takes about eleven or
        ' twelve ticks to pass 0.99.
        If (Opacity < 0.99) Then
            Opacity = Opacity + 0.09

            Me.Size = New Drawing.Size(Me.Width, Me.Height + 5)
            Me.Refresh()
        Else
            Timershow.Stop()
            TimerHide.Start()
        End If
    End Sub

    Private Sub TimerHide_Tick(sender As Object, e As EventArgs) Handles TimerHide.Tick
        ' Each tick first sets the label red, and the bands below turn it white again, so the text
        ' switches between red and white about every five 0.01 steps.
        If (Opacity > 0) Then
            lblMsg.ForeColor = Drawing.Color.Red
            Opacity = Opacity - 0.01


            If (Opacity < 0.95 AndAlso Opacity > 0.9) Then
                lblMsg.ForeColor = Drawing.Color.White
                Return
            ElseIf (Opacity < 0.85 AndAlso Opacity > 0.8) Then
                lblMsg.ForeColor = Drawing.Color.White
                Return
            ElseIf (Opacity < 0.75 AndAlso Opacity > 0.7) Then
                lblMsg.ForeColor = Drawing.Color.White
                Return
            ElseIf (Opacity < 0.65 AndAlso Opacity > 0.6) Then
                lblMsg.ForeColor = Drawing.Color.White
                Return
            ElseIf (Opacity < 0.55 AndAlso Opacity > 0.5) Then
                lblMsg.ForeColor = Drawing.Color.White
                Return
            ElseIf (Opacity < 0.45 AndAlso Opacity > 0.4) Then
                lblMsg.ForeColor = Drawing.Color.White
                Return
            ElseIf (Opacity < 0.35 AndAlso Opacity > 0.3) Then
                lblMsg.ForeColor = Drawing.Color.White
                Return
            ElseIf (Opacity < 0.25 AndAlso Opacity > 0.2) Then
                lblMsg.ForeColor = Drawing.Color.White
                Return
            ElseIf (Opacity < 0.15 AndAlso Opacity > 0.1) Then
                lblMsg.ForeColor = Drawing.Color.White
                Return

            End If
        Else

            ' Reached once opacity has dropped to 0.
            lblMsg.ForeColor = Drawing.Color.White
            TimerHide.Stop()
            timer.Stop()
            Me.Close()
        End If

    End Sub

    Private Sub timer_Tick(sender As Object, e As System.EventArgs)
    End Sub


    Private Sub CtrScreenOpener1_btnOpenFrom(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CtrScreenOpener1.btnOpenFrom
        timer.Stop()
        ' The lookup type is set before Close, so the opener holds the alerts choice as the popup
        ' closes.
        CtrScreenOpener1.ScreenLookupType = ctrScreenOpener.LookupEnum.Alerts
        Me.Close()

    End Sub

    Private Sub MyNotifyIcon_DoubleClick(ByVal sender As System.Object, ByVal e As EventArgs)

    End Sub

    Private Sub Notifier_Shown(sender As Object, e As EventArgs) Handles Me.Shown

    End Sub

#End Region


#End Region

End Class
