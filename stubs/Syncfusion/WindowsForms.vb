' Stand-in for the Syncfusion.Windows.Forms helpers the forms use (Syncfusion is not served by a registry
' here): SfToolTip (a WinForms ToolTip), MetroColorTable, the visual-style enums, and
' Syncfusion.Drawing.BrushInfo. Looks are plain properties.
Imports System.ComponentModel
Imports System.Drawing
Imports System.Windows.Forms

Namespace Syncfusion.Windows.Forms
    Public Enum GridVisualStyles
        SystemTheme
        Metro
    End Enum

    Public Enum VisualStyle
        [Default]
        Office2016Black
    End Enum

    Public Class MetroColorTable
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
    End Class
End Namespace
