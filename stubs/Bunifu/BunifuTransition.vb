' Stand-in for BunifuAnimatorNS (BunifuTransition, Animation, AnimationType, DecorationType; Bunifu is not served by a registry
' here): a transition shows or hides the control it is given at once; the animation settings are plain properties.
Imports System.ComponentModel
Namespace BunifuAnimatorNS
    Public Enum AnimationType
        Custom
        HorizSlide
        Particles
    End Enum

    Public Enum DecorationType
        None
    End Enum

    Public Class Animation
        Public Property AnimateOnlyDifferences As Boolean
        Public Property BlindCoeff As PointF
        Public Property LeafCoeff As Single
        Public Property MaxTime As Single
        Public Property MinTime As Single
        Public Property MosaicCoeff As PointF
        Public Property MosaicShift As PointF
        Public Property MosaicSize As Integer
        Public Property Padding As Padding
        Public Property RotateCoeff As Single
        Public Property RotateLimit As Single
        Public Property ScaleCoeff As PointF
        Public Property SlideCoeff As PointF
        Public Property TimeCoeff As Single
        Public Property TransparencyCoeff As Single
    End Class

    Public Class BunifuTransition
        Inherits Component

        Public Sub New()
        End Sub

        Public Sub New(container As IContainer)
            container.Add(Me)
        End Sub

        Public Property AnimationType As AnimationType
        Public Property Cursor As Cursor
        Public Property DefaultAnimation As Animation

        Public Sub SetDecoration(control As Control, decoration As DecorationType)
        End Sub

        Public Sub Show(control As Control)
            control.Visible = True
        End Sub

        Public Sub Hide(control As Control)
            control.Visible = False
        End Sub

        Public Sub ShowSync(control As Control)
            Show(control)
        End Sub

        Public Sub HideSync(control As Control)
            Hide(control)
        End Sub
    End Class
End Namespace

' The page transition settings BunifuPages takes (Utilities.BunifuPages.BunifuAnimatorNS in the designer files).
Namespace Utilities.BunifuPages.BunifuAnimatorNS
    Public Enum AnimationType
        Custom
    End Enum

    Public Class Animation
        Inherits Global.BunifuAnimatorNS.Animation
    End Class
End Namespace
