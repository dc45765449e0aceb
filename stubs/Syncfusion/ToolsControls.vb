' Stand-in for the smaller Syncfusion.Windows.Forms.Tools controls (Syncfusion is not served by a
' registry here): TextBoxExt, MultiColumnComboBox, MultiSelectionComboBox, ContextMenuStripEx,
' CheckBoxAdv, GradientLabel, StatusBarAdvPanel, FlowLayout, ImageListAdv, SplashControl, SplashPanel and
' the XPMenus bar items. Each one is the nearest WinForms control or a plain component; looks are plain
' properties.
Imports System.Collections
Imports System.ComponentModel
Imports System.Drawing
Imports System.Windows.Forms

Namespace Syncfusion.Windows.Forms.Tools
    Public Class TextBoxExt
        Inherits TextBox
        Implements ISupportInitialize
        Public Property BeforeTouchSize As Size
        Public Property BorderColor As Color
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class MultiColumnComboBox
        Inherits ComboBox
        Implements ISupportInitialize
        Public Property AllowFiltering As Boolean
        Public Property BeforeTouchSize As Size
        Public Property Filter As Object
        Public Property MetroColor As Color
        Public Property ScrollMetroColorTable As Syncfusion.Windows.Forms.MetroColorTable
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Enum Actions
        Add
        Remove
    End Enum

    Public Class SelectedItemCollectionChangedArgs
        Inherits EventArgs
        Public Sub New(action As Actions, item As Object)
            Me.Action = action
            Me.SelectedItem = item
        End Sub
        Public ReadOnly Property Action As Actions
        Public ReadOnly Property SelectedItem As Object
    End Class

    Public Delegate Sub SelectedItemCollectionChangedHandler(sender As Object, e As SelectedItemCollectionChangedArgs)

    ''' <summary>A ComboBox whose picks gather in SelectedItems; picking a chosen item again drops it.</summary>
    Public Class MultiSelectionComboBox
        Inherits ComboBox

        Private ReadOnly _visual As New List(Of String)

        Public Event SelectedItemCollectionChanged As SelectedItemCollectionChangedHandler

        Public ReadOnly Property SelectedItems As New ArrayList

        Public Sub UnSelectAll()
            SelectedItems.Clear()
            _visual.Clear()
            Text = ""
        End Sub

        ''' <summary>Shows an entry in the box's text as a chosen item.</summary>
        Public Sub AddVisualItem(text As String)
            If Not _visual.Contains(text) Then _visual.Add(text)
            Me.Text = String.Join(", ", _visual)
        End Sub

        Protected Overrides Sub OnSelectionChangeCommitted(e As EventArgs)
            MyBase.OnSelectionChangeCommitted(e)
            Dim item = SelectedItem
            If item Is Nothing Then Return
            Dim shown = GetItemText(item)
            If SelectedItems.Contains(item) Then
                SelectedItems.Remove(item)
                _visual.Remove(shown)
                Text = String.Join(", ", _visual)
                RaiseEvent SelectedItemCollectionChanged(Me, New SelectedItemCollectionChangedArgs(Actions.Remove, item))
            Else
                SelectedItems.Add(item)
                AddVisualItem(shown)
                RaiseEvent SelectedItemCollectionChanged(Me, New SelectedItemCollectionChangedArgs(Actions.Add, item))
            End If
        End Sub
    End Class

    Public Class ContextMenuOpeningEventArgs
        Inherits CancelEventArgs
    End Class

    Public Class ContextMenuStripEx
        Inherits ContextMenuStrip
        Public Enum ContextMenuStyle
            [Default]
        End Enum
        Public Sub New()
        End Sub
        Public Sub New(container As IContainer)
            MyBase.New(container)
        End Sub
        Public Property MetroColor As Color
        Public Property Style As ContextMenuStyle
        Public Property ThemeName As String
    End Class

    Public Class CheckBoxAdv
        Inherits CheckBox
    End Class

    Public Class GradientLabel
        Inherits Label
    End Class

    Public Class StatusBarAdvPanel
        Inherits Label
    End Class

    ''' <summary>Layout manager component; the forms only declare it.</summary>
    Public Class FlowLayout
        Inherits Component
        Public Sub New()
        End Sub
        Public Sub New(container As IContainer)
            container?.Add(Me)
        End Sub
    End Class

    Public Class ImageListAdv
        Inherits Component
        Public Sub New()
        End Sub
        Public Sub New(container As IContainer)
            container?.Add(Me)
        End Sub
        Public ReadOnly Property Images As New List(Of Image)
    End Class

    ''' <summary>Splash-screen component: keeps its settings; the host form shows its own panel.</summary>
    Public Class SplashControl
        Inherits Component
        Public Property AutoMode As Boolean
        Public Property CustomSplashPanel As SplashPanel
        Public Property HostForm As Form
        Public Property Text As String
        Public Property TransparentColor As Color
        Public Property UseCustomSplashPanel As Boolean
    End Class

    Public Class SplashPanel
        Inherits Panel
        Public Property Autohide As Boolean
        Public Property BackgroundColor As Syncfusion.Drawing.BrushInfo
        Public Property BeforeTouchSize As Size
        Public Property DiscreetLocation As Point
    End Class
End Namespace

Namespace Syncfusion.Windows.Forms.Tools.XPMenus
    Public Class BarItem
        Inherits Component
        Public Property BarName As String
        Public Property ID As String
        Public Property ShowToolTipInPopUp As Boolean
        Public Property SizeToFit As Boolean
        Public Property Text As String
    End Class

    Public Class ParentBarItem
        Inherits BarItem
        Public ReadOnly Property Items As New List(Of BarItem)
        Public Property MetroColor As Color
        Public Property Style As Syncfusion.Windows.Forms.VisualStyle
        Public Property WrapLength As Integer
    End Class
End Namespace
