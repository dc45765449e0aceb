' Stand-in for Syncfusion.Windows.Forms.Tools.ToggleButton and its state collections (Syncfusion is not
' served by a registry here): a WinForms CheckBox that toggles on click, paints the active or inactive
' state's colours and text, and raises ToggleStateChanged whenever its state changes.
Imports System.ComponentModel
Imports System.Drawing
Imports System.Windows.Forms

Namespace Syncfusion.Windows.Forms.Tools
    Public Enum ToggleButtonState
        Inactive
        Active
    End Enum

    Public Class ActiveStateCollection
        Public Property BackColor As Color = Color.FromArgb(22, 165, 220)
        Public Property BorderColor As Color
        Public Property ForeColor As Color = Color.White
        Public Property HoverColor As Color
        Public Property Text As String = "ON"
    End Class

    Public Class InactiveStateCollection
        Public Property BackColor As Color = Color.Silver
        Public Property ForeColor As Color = Color.Black
        Public Property HoverColor As Color
        Public Property Text As String = "OFF"
    End Class

    Public Class SliderCollection
        Public Property InactiveBackColor As Color = Color.Gray
        Public Property Width As Integer = 10
    End Class

    Public Class ToggleButtonThemeStyle
        Public Property BorderThickness As Integer
        Public Property Font As Font
    End Class

    Public Class ToggleStateChangedEventArgs
        Inherits EventArgs
        Public Sub New(state As ToggleButtonState)
            ToggleState = state
        End Sub
        Public ReadOnly Property ToggleState As ToggleButtonState
    End Class

    Public Delegate Sub ToggleStateChangedEventHandler(sender As Object, e As ToggleStateChangedEventArgs)

    Public Class ToggleButton
        Inherits CheckBox
        Implements ISupportInitialize

        Public Event ToggleStateChanged As ToggleStateChangedEventHandler

        Public Sub New()
            Appearance = Appearance.Button
        End Sub

        Public Property ActiveState As New ActiveStateCollection
        Public Property InactiveState As New InactiveStateCollection
        Public Property Slider As New SliderCollection
        Public Property ThemeName As String
        Public ReadOnly Property ThemeStyle As New ToggleButtonThemeStyle

        Public Property ToggleState As ToggleButtonState
            Get
                Return If(Checked, ToggleButtonState.Active, ToggleButtonState.Inactive)
            End Get
            Set(value As ToggleButtonState)
                Checked = (value = ToggleButtonState.Active)
            End Set
        End Property

        Protected Overrides Sub OnCheckedChanged(e As EventArgs)
            MyBase.OnCheckedChanged(e)
            Invalidate()
            RaiseEvent ToggleStateChanged(Me, New ToggleStateChangedEventArgs(ToggleState))
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            Dim back = If(Checked, ActiveState.BackColor, InactiveState.BackColor)
            Dim fore = If(Checked, ActiveState.ForeColor, InactiveState.ForeColor)
            Dim text = If(Checked, ActiveState.Text, InactiveState.Text)
            Dim r = ClientRectangle
            Using b As New SolidBrush(If(Enabled, back, SystemColors.Control))
                e.Graphics.FillRectangle(b, r)
            End Using
            Dim w = Math.Max(4, Slider.Width)
            Dim knob = If(Checked, New Rectangle(r.Right - w - 2, 2, w, r.Height - 4), New Rectangle(2, 2, w, r.Height - 4))
            Using b As New SolidBrush(If(Checked, Color.White, Slider.InactiveBackColor))
                e.Graphics.FillRectangle(b, knob)
            End Using
            TextRenderer.DrawText(e.Graphics, text, Font, r, If(Enabled, fore, SystemColors.GrayText),
                                  TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class
End Namespace
