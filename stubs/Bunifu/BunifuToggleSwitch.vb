' Stand-in for Bunifu.ToggleSwitch.BunifuToggleSwitch and its ToggleState (Bunifu is not served by a registry here):
' a check box whose Value is its checked state; a click toggles it and raises CheckedChanged.
Namespace Bunifu.ToggleSwitch
    Public Class BunifuToggleSwitch
        Inherits CheckBox
        Public Property Animation As Integer
        Public Property ToggleStateDisabled As ToggleState
        Public Property ToggleStateOff As ToggleState
        Public Property ToggleStateOn As ToggleState

        Public Property Value As Boolean
            Get
                Return Checked
            End Get
            Set(value As Boolean)
                Checked = value
            End Set
        End Property
    End Class

    Public Class ToggleState
        Public Property BackColor As Color
        Public Property BackColorInner As Color
        Public Property BorderColor As Color
        Public Property BorderColorInner As Color
        Public Property BorderRadius As Integer
        Public Property BorderRadiusInner As Integer
        Public Property BorderThickness As Integer
        Public Property BorderThicknessInner As Integer
    End Class
End Namespace
