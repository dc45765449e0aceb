' Stands in for VIBlend's VIBlend.Utilities namespace (outside library, not served here):
' the theme names the designers set and the vendor's trial prompt.
Namespace VIBlend.Utilities

    ''' <summary>Theme names the designers pick; the stand-in controls keep the value only.</summary>
    Public Enum VIBLEND_THEME
        VISTABLUE = 0
        OFFICEBLUE
        OFFICESILVER
        OFFICEBLACK
        VISTASILVER
        VISTAROYAL
        EXPRESSIONDARK
        BLUEBLEND
        BLACKPEARL
        NERO
        METROBLUE
        OFFICE2007BLUE
        OFFICE2007BLACK
        OFFICE2007SILVER
        OFFICE2010BLUE
        OFFICE2010BLACK
        OFFICE2010SILVER
        ONENOTETABS
        OFFICEXP
        OFFICEWHITE
        COLORBLUE2016
        METROWHITE
        METROORANGE
        METROGREEN
    End Enum

    ''' <summary>The vendor's own trial prompt: a plain form that shows nothing.</summary>
    Public Class TrialForm
        Inherits System.Windows.Forms.Form
    End Class

End Namespace
