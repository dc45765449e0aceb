' Stand-in for Guna.UI2.WinForms.Guna2DateTimePicker (Guna UI2 is not served by a registry here): a WinForms
' DateTimePicker that also raises CheckedChanged when its check box (Checked) changes, by code or by the
' user; the border, fill, state, shadow and text looks are plain properties.
Imports Guna.UI2.WinForms.Suite

Namespace Guna.UI2.WinForms
    Public Class Guna2DateTimePicker
        Inherits DateTimePicker
        Private _lastChecked As Boolean = True
        Public Event CheckedChanged As EventHandler
        Public Property BorderColor As Color
        Public Property BorderRadius As Integer
        Public Property BorderThickness As Integer
        Public Shadows Property Checked As Boolean
            Get
                Return MyBase.Checked
            End Get
            Set(value As Boolean)
                MyBase.Checked = value
                RaiseCheckedChangedIfChanged()
            End Set
        End Property
        Public ReadOnly Property CheckedState As New ControlStateLook
        Public Property FillColor As Color
        Public ReadOnly Property HoverState As New ControlStateLook
        Public ReadOnly Property ShadowDecoration As New ShadowLook
        Public Property TextAlign As HorizontalAlignment
        Public Property TextRenderingHint As System.Drawing.Text.TextRenderingHint
        Public Property TextTransform As Enums.TextTransform

        ''' <summary>The user's tick in the check box reaches the base control as a value change.</summary>
        Protected Overrides Sub OnValueChanged(eventargs As EventArgs)
            MyBase.OnValueChanged(eventargs)
            RaiseCheckedChangedIfChanged()
        End Sub

        Private Sub RaiseCheckedChangedIfChanged()
            If MyBase.Checked = _lastChecked Then Return
            _lastChecked = MyBase.Checked
            RaiseEvent CheckedChanged(Me, EventArgs.Empty)
        End Sub
    End Class
End Namespace
