''' <summary>
''' A panel with a header line (HeaderText) that folds down to the header and opens again, from
''' its header button when blnShowButton and Collapsable are set, or through PanelOpen.
''' </summary>
Public Class CollapseContainer
    Inherits Panel

    Private Const intHeaderHeight As Integer = 22
    Private blnPanelOpen As Boolean = True
    Private WithEvents btnToggle As New Button With {.Size = New Size(20, 18), .Text = "-", .FlatStyle = FlatStyle.Flat}

    Public Property Collapsable As Boolean = True
    ''' <summary>The height when open; 0 keeps the height the panel had when it folded.</summary>
    Public Property OpenHeight As Integer
    Public Property ColBorderColor As Color = Color.SteelBlue
    Public Property ColColorDark As Color = Color.LightSteelBlue
    Public Property ColColorLight As Color = Color.AliceBlue
    Public Property ColFontColor As Color = Color.Black
    Public Property ColSepColor As Color = Color.LightSteelBlue

    Public Sub New()
        Padding = New Padding(0, intHeaderHeight, 0, 0)
        Controls.Add(btnToggle)
    End Sub

    Public Property HeaderText As String
        Get
            Return Text
        End Get
        Set(ByVal value As String)
            Text = value
            Invalidate()
        End Set
    End Property

    Public Property blnShowButton As Boolean
        Get
            Return btnToggle.Visible
        End Get
        Set(ByVal value As Boolean)
            btnToggle.Visible = value
        End Set
    End Property

    Public Property PanelOpen As Boolean
        Get
            Return blnPanelOpen
        End Get
        Set(ByVal value As Boolean)
            If value = blnPanelOpen Then Return
            blnPanelOpen = value
            If value Then
                If OpenHeight > 0 Then Height = OpenHeight
            Else
                If OpenHeight <= 0 Then OpenHeight = Height
                Height = intHeaderHeight
            End If
            btnToggle.Text = If(value, "-", "+")
        End Set
    End Property

    Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
        MyBase.OnPaint(e)
        Dim rcHeader As New Rectangle(0, 0, Width - 1, intHeaderHeight - 1)
        Using br As New Drawing2D.LinearGradientBrush(New Rectangle(0, 0, Math.Max(Width, 1), intHeaderHeight), ColColorLight, ColColorDark, 90.0!)
            e.Graphics.FillRectangle(br, rcHeader)
        End Using
        Using pen As New Pen(ColBorderColor)
            e.Graphics.DrawRectangle(pen, New Rectangle(0, 0, Width - 1, Height - 1))
        End Using
        TextRenderer.DrawText(e.Graphics, HeaderText, Font, New Rectangle(4, 0, Width - 30, intHeaderHeight), ColFontColor, TextFormatFlags.VerticalCenter)
    End Sub

    Protected Overrides Sub OnResize(ByVal e As EventArgs)
        MyBase.OnResize(e)
        btnToggle.Location = New Point(Width - btnToggle.Width - 2, 2)
        Invalidate()
    End Sub

    Private Sub btnToggle_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnToggle.Click
        If Collapsable Then PanelOpen = Not PanelOpen
    End Sub
End Class
