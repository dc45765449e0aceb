' Stands in for VIBlend's VIBlend.WinForms.Controls (outside library, not served here): each control
' inherits the nearest WinForms control; the vendor's cosmetic settings are plain properties.
Imports VIBlend.Utilities

Namespace VIBlend.WinForms.Controls

    Public Enum vTabPageAlignment
        Top = 0
        Bottom
        Left
        Right
    End Enum

    Public Enum TabsShape
        Rectangle = 0
        Rounded
        Chrome
        Trapezoid
    End Enum

    Public Class vButton
        Inherits System.Windows.Forms.Button
        Public Property VIBlendTheme As VIBLEND_THEME
        Public Property AllowAnimations As Boolean
        Public Property RoundedCornersMask As Byte = 15
        Public Property TextAbsolutePosition As Point
        Public Property UseThemeTextColor As Boolean = True
        Public Property ShowFocusRectangle As Boolean
        Public Property HighlightTextColor As Color
        Public Property PressedTextColor As Color
    End Class

    Public Class vCheckBox
        Inherits System.Windows.Forms.CheckBox
        Public Property VIBlendTheme As VIBLEND_THEME
    End Class

    Public Class vTabControl
        Inherits System.Windows.Forms.TabControl
        Public Property VIBlendTheme As VIBLEND_THEME
        Public Property AllowAnimations As Boolean
        ''' <summary>Which side the tabs stand on: the TabControl's own Alignment.</summary>
        Public Property TabAlignment As vTabPageAlignment
            Get
                Return CType(Alignment, vTabPageAlignment)
            End Get
            Set(value As vTabPageAlignment)
                Alignment = CType(value, System.Windows.Forms.TabAlignment)
            End Set
        End Property
        Public Property TabsShape As TabsShape
        Public Property TabsAreaBackColor As Color
        Public Property TabsInitialOffset As Integer
        Public Property TabsSpacing As Integer
        Public Property TitleHeight As Integer
        ''' <summary>The room around the pages: a plain setting (TabControl's own Padding is a Point).</summary>
        Public Shadows Property Padding As Padding
        ''' <summary>The page shown, as a vTabPage.</summary>
        Public Shadows Property SelectedTab As vTabPage
            Get
                Return TryCast(MyBase.SelectedTab, vTabPage)
            End Get
            Set(value As vTabPage)
                MyBase.SelectedTab = value
            End Set
        End Property
    End Class

    Public Class vTabPage
        Inherits System.Windows.Forms.TabPage
        ''' <summary>The tab control that holds the page.</summary>
        Public ReadOnly Property TabControl As vTabControl
            Get
                Return TryCast(Parent, vTabControl)
            End Get
        End Property
        Public Property VIBlendTheme As VIBLEND_THEME
        Public Shadows Property TooltipText As String
            Get
                Return MyBase.ToolTipText
            End Get
            Set(value As String)
                MyBase.ToolTipText = value
            End Set
        End Property
        Public Property ContentBackColor As Color
        Public Property UseContentBackColor As Boolean
    End Class

    Public Class vPanel
        Inherits System.Windows.Forms.Panel
        ''' <summary>The inner panel that holds the panel's controls.</summary>
        Public ReadOnly Property Content As New Panel With {.Dock = DockStyle.Fill}
        Public Sub New()
            Controls.Add(Content)
        End Sub
        Public Property VIBlendTheme As VIBLEND_THEME
        Public Property AllowAnimations As Boolean
        Public Property BorderRadius As Integer
        Public Property CustomScrollersIntersectionColor As Color
        Public Property Opacity As Single = 1
        Public Property PanelBorderColor As Color
    End Class

    Public Class vGroupBox
        Inherits System.Windows.Forms.GroupBox
        Public Property VIBlendTheme As VIBLEND_THEME
        Public Property UseThemeBorderColor As Boolean = True
    End Class

    ''' <summary>A busy indicator; a ProgressBar keeps its range and value.</summary>
    Public Class vCircularProgressBar
        Inherits System.Windows.Forms.ProgressBar
        Public Sub New()
            SetStyle(ControlStyles.SupportsTransparentBackColor, True)
        End Sub
        Public Property VIBlendTheme As VIBLEND_THEME
        Public Property AllowAnimations As Boolean
        Public Property IndicationSpeed As Integer
        Public Property IndicatorsCount As Integer
        Public Property UseThemeBackground As Boolean = True
        ''' <summary>Starts the busy indication: the bar runs as a marquee.</summary>
        Public Sub Start()
            Style = ProgressBarStyle.Marquee
        End Sub
    End Class

    Public Class ToolTip
        Inherits System.Windows.Forms.ToolTip
        Public Sub New()
        End Sub
        Public Sub New(container As System.ComponentModel.IContainer)
            MyBase.New(container)
        End Sub
    End Class

End Namespace
