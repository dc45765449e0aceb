' Stand-in for Bunifu.UI.WinForms.BunifuDataGridView (Bunifu is not served by a registry here): a DataGridView; the theme settings are plain properties.
Namespace Bunifu.UI.WinForms
    Public Class BunifuDataGridView
        Inherits DataGridView

        Public Enum PresetThemes
            [Default]
            Light
            NoTheme
        End Enum

        Public Class GridStyle
            Public Property BackColor As Color
            Public Property Font As Font
            Public Property ForeColor As Color
            Public Property SelectionBackColor As Color
            Public Property SelectionForeColor As Color
        End Class

        Public Class GridTheme
            Public Property Name As String
            Public Property BackColor As Color
            Public Property GridColor As Color
            Public Property AlternatingRowsStyle As New GridStyle
            Public Property HeaderStyle As New GridStyle
            Public Property RowsStyle As New GridStyle
        End Class

        Public Property AllowCustomTheming As Boolean
        Public Property CurrentTheme As New GridTheme
        Public Property HeaderBackColor As Color
        Public Property HeaderBgColor As Color
        Public Property HeaderForeColor As Color
        Public Property Theme As PresetThemes
    End Class
End Namespace
