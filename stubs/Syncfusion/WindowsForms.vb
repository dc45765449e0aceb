' Stand-in for the Syncfusion.Windows.Forms helpers the forms use (Syncfusion is not served by a registry
' here): SfToolTip (a WinForms ToolTip), MetroColorTable, the visual-style enums, and
' Syncfusion.Drawing.BrushInfo. Looks are plain properties.
Imports System.ComponentModel
Imports System.Drawing
Imports System.Windows.Forms

Namespace Syncfusion.Windows.Forms
    Public Enum GridVisualStyles
        SystemTheme
        Office2007Blue
        Office2010Blue
        Office2016White
        Metro
    End Enum

    Public Enum VisualStyle
        [Default]
        Office2016Colorful
        Office2016White
        Office2016Black
        Office2016DarkGray
        Metro
    End Enum

    Public Class MetroColorTable
        Public Property ArrowChecked As Color
        Public Property ArrowNormal As Color
        Public Property ScrollerBackground As Color
        Public Property ThumbNormal As Color
    End Class

    Public Class SfToolTip
        Inherits ToolTip
        Public Sub New()
        End Sub
        Public Sub New(container As IContainer)
            MyBase.New(container)
        End Sub
    End Class
End Namespace

Namespace Syncfusion.Drawing
    Public Class BrushInfo
        Public Sub New()
        End Sub
        Public Sub New(color As Color)
            BackColor = color
        End Sub
        Public Property BackColor As Color
    End Class
End Namespace
