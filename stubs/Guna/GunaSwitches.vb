' Stand-in for Guna.UI.WinForms.GunaGoogleSwitch, GunaSwitch, GunaCheckBox and GunaMediumCheckBox
' (Guna UI is not served by a registry here): WinForms CheckBoxes, so a click toggles Checked and raises
' CheckedChanged; the on/off colours are plain properties.
Namespace Guna.UI.WinForms
    Public Class GunaCheckBox
        Inherits CheckBox
        Public Property BaseColor As Color
        Public Property CheckedOffColor As Color
        Public Property CheckedOnColor As Color
        Public Property FillColor As Color
    End Class

    Public Class GunaMediumCheckBox
        Inherits GunaCheckBox
    End Class

    Public Class GunaSwitch
        Inherits GunaCheckBox
    End Class

    Public Class GunaGoogleSwitch
        Inherits GunaCheckBox
    End Class
End Namespace
