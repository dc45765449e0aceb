' Stand-in for Syncfusion.Windows.Forms.Tools.ProgressBarAdv (Syncfusion is not served by a registry here):
' a WinForms ProgressBar; the drawing options are kept as plain properties.
Imports System.Drawing
Imports System.Windows.Forms

Namespace Syncfusion.Windows.Forms.Tools
    Public Enum TextAlignment
        Left
        Center
        Right
    End Enum

    Public Enum ProgressBarStyles
        Constant
        WinMedia9
    End Enum

    Public Enum ProgressBarBackgroundStyles
        [None]
        Flat
    End Enum

    Public Class ProgressBarAdv
        Inherits ProgressBar
        Implements System.ComponentModel.ISupportInitialize
        Public Property BackgroundStyle As ProgressBarBackgroundStyles
        Public Property BackMultipleColors As Color()
        Public Property BackSegments As Boolean
        Public Property BorderColor As Color
        Public Property BorderStyle As BorderStyle
        Public Property CustomText As String
        Public Property CustomWaitingRender As Boolean
        Public Property FontColor As Color
        Public Property ForegroundImage As Image
        Public Property MultipleColors As Color()
        Public Property ProgressStyle As ProgressBarStyles
        Public Property SegmentWidth As Integer
        Public Property TextAlignment As TextAlignment
        Public Property ThemeName As String
        Public Property ThemesEnabled As Boolean
        Public Property WaitingGradientWidth As Integer
        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub
    End Class
End Namespace
