' Stand-in for Bunifu.UI.WinForms.BunifuToolTip (Bunifu is not served by a registry here): a WinForms tool tip; per-control
' titles and icons and the looks are plain settings.
Imports System.ComponentModel
Namespace Bunifu.UI.WinForms
    Public Class BunifuToolTip
        Inherits ToolTip
        Private ReadOnly _titles As New Dictionary(Of Control, String)
        Private ReadOnly _icons As New Dictionary(Of Control, Image)

        Public Sub New()
        End Sub

        Public Sub New(container As IContainer)
            MyBase.New(container)
        End Sub

        Public Sub SetToolTipTitle(control As Control, title As String)
            _titles(control) = title
        End Sub

        Public Sub SetToolTipIcon(control As Control, icon As Image)
            _icons(control) = icon
        End Sub

        Public Property Name As String
        Public Property AlignTextWithTitle As Boolean
        Public Property AllowAutoClose As Boolean
        Public Property AllowFading As Boolean
        Public Property AutoCloseDuration As Integer
        Public Property BorderColor As Color
        Public Property ClickToShowDisplayControl As Boolean
        Public Property ConvertNewlinesToBreakTags As Boolean
        Public Property DisplayControl As Control
        Public Property EntryAnimationSpeed As Integer
        Public Property ExitAnimationSpeed As Integer
        Public Property GenerateAutoCloseDuration As Boolean
        Public Property IconMargin As Integer
        Public Property Opacity As Double
        Public Property OverrideToolTipTitles As Boolean
        Public Property Padding As Padding
        Public Property ShowBorders As Boolean
        Public Property ShowIcons As Boolean
        Public Property ShowShadows As Boolean
        Public Property TextFont As Font
        Public Property TextForeColor As Color
        Public Property TextMargin As Integer
        Public Property TitleFont As Font
        Public Property TitleForeColor As Color
        Public Property ToolTipPosition As Point
    End Class
End Namespace
