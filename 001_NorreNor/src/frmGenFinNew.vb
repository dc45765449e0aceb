Imports System.ServiceModel
Imports Common.Globals
Imports DAL
Imports System.Collections.Generic
Imports Common
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmGenFin
    Inherits BaseForm

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Components are released only when disposing is True, meaning Dispose was called directly
        ' and not from the finalizer. The field stays Nothing when the form has no non-visual
        ' components, so it must be checked first.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base form must get this call in every case, or its own resources and handles are
        ' never released.
        MyBase.Dispose(disposing)
    End Sub

End Class
