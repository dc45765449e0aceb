' Stand-in for Syncfusion.Windows.Forms.Tools.TreeViewAdv, its style and event types and TreeMenuItem
' (Syncfusion is not served by a registry here): a WinForms TreeView that builds its nodes from a bound
' list. DisplayMember and ChildMember hold one backslash-separated entry per level: the property shown,
' and the item type whose list (a property of the parent item) gives the next level.
Imports System.Collections
Imports System.ComponentModel
Imports System.Drawing
Imports System.Windows.Forms

Namespace Syncfusion.Windows.Forms.Tools
    Public Enum TreeSelectionMode
        [Single]
        MultiSelectAll
    End Enum

    Public Class TreeNodeAdvStyleInfo
        Public Property BaseStyle As String
        Public Property CheckBoxTickThickness As Integer
        Public Property CheckColor As Color
        Public Property EnsureDefaultOptionedChild As Boolean
        Public Property Font As Font
        Public Property IntermediateCheckColor As Color
        Public Property OptionButtonColor As Color
        Public Property SelectedOptionButtonColor As Color
        Public Property TextColor As Color
        Public Property ThemesEnabled As Boolean
    End Class

    Public Class StyleNamePair
        Public Sub New(name As String, style As TreeNodeAdvStyleInfo)
            Me.Name = name
            Me.Style = style
        End Sub
        Public Property Name As String
        Public Property Style As TreeNodeAdvStyleInfo
    End Class

    Public Class TreeViewAdvThemeStyle
        Public ReadOnly Property TreeNodeAdvStyle As New TreeNodeAdvStyleInfo
    End Class

    ''' <summary>The help-text and tool-tip boxes of the tree: plain controls with a theme name.</summary>
    Public Class TreeViewAdvTipControl
        Inherits Control
        Public Property BaseThemeName As String
    End Class

    Public Class TreeViewAdvMouseClickEventArgs
        Inherits MouseEventArgs
        Public Sub New(node As TreeNode, e As MouseEventArgs)
            MyBase.New(e.Button, e.Clicks, e.X, e.Y, e.Delta)
            Me.Node = node
        End Sub
        Public ReadOnly Property Node As TreeNode
    End Class

    Public Class TreeViewAdvCancelableNodeEventArgs
        Inherits CancelEventArgs
        Public Sub New(node As TreeNode)
            Me.Node = node
        End Sub
        Public ReadOnly Property Node As TreeNode
    End Class

    Public Delegate Sub TreeViewAdvMouseClickEventHandler(sender As Object, e As TreeViewAdvMouseClickEventArgs)
    Public Delegate Sub TreeViewAdvCancelableNodeEventHandler(sender As Object, e As TreeViewAdvCancelableNodeEventArgs)

    Public Class TreeViewAdv
        Inherits TreeView
        Implements ISupportInitialize

        Private _dataSource As Object

        Public Shadows Event NodeMouseClick As TreeViewAdvMouseClickEventHandler
        Public Shadows Event NodeMouseDoubleClick As TreeViewAdvMouseClickEventHandler
        Public Shadows Event BeforeExpand As TreeViewAdvCancelableNodeEventHandler

        Public Sub New()
            HideSelection = False
        End Sub

        Public ReadOnly Property BaseStylePairs As New List(Of StyleNamePair)
        Public Property BeforeTouchSize As Size
        Public Property BorderColor As Color
        Public Property DataMember As String = ""
        Public ReadOnly Property DataRelations As New ArrayList
        Public Property DisplayMember As String = ""
        Public Property ChildMember As String = ""
        Public Property SelfRelationRootValue As Object
        Public ReadOnly Property HelpTextControl As New TreeViewAdvTipControl
        Public ReadOnly Property ToolTipControl As New TreeViewAdvTipControl
        Public Property InactiveSelectedNodeForeColor As Color
        Public Property SelectedNodeForeColor As Color
        Public Property MetroColor As Color
        Public Property LineStyle As Drawing2D.DashStyle
        Public Property SelectionMode As TreeSelectionMode
        Public Property ShowDragNodeCue As Boolean
        Public Property ThemeName As String
        Public Property ThemesEnabled As Boolean
        Public ReadOnly Property ThemeStyle As New TreeViewAdvThemeStyle

        ''' <summary>The bound item behind the selected node (or Nothing).</summary>
        Public ReadOnly Property SelectedItem As Object
            Get
                Return If(SelectedNode Is Nothing, Nothing, SelectedNode.Tag)
            End Get
        End Property

        Public Property DataSource As Object
            Get
                Return _dataSource
            End Get
            Set(value As Object)
                _dataSource = value
                Nodes.Clear()
                If TypeOf value Is IEnumerable Then AddLevel(Nodes, CType(value, IEnumerable), 0)
            End Set
        End Property

        Private Sub AddLevel(target As TreeNodeCollection, items As IEnumerable, level As Integer)
            Dim shown = DisplayMember.Split("\"c)
            Dim children = ChildMember.Split("\"c)
            For Each item In items
                Dim member = shown(Math.Min(level, shown.Length - 1))
                Dim prop = If(item Is Nothing OrElse member = "", Nothing, TypeDescriptor.GetProperties(item).Find(member, True))
                Dim node As New TreeNode(If(prop Is Nothing, Convert.ToString(item), Convert.ToString(prop.GetValue(item))))
                node.Tag = item
                target.Add(node)
                If level + 1 < children.Length AndAlso item IsNot Nothing Then
                    For Each p As PropertyDescriptor In TypeDescriptor.GetProperties(item)
                        Dim t = p.PropertyType
                        If GetType(IEnumerable).IsAssignableFrom(t) AndAlso t IsNot GetType(String) AndAlso
                           (p.Name = children(level + 1) OrElse (t.IsGenericType AndAlso t.GetGenericArguments()(0).Name = children(level + 1)) OrElse
                            (t.BaseType IsNot Nothing AndAlso t.BaseType.IsGenericType AndAlso t.BaseType.GetGenericArguments()(0).Name = children(level + 1))) Then
                            Dim list = TryCast(p.GetValue(item), IEnumerable)
                            If list IsNot Nothing Then AddLevel(node.Nodes, list, level + 1)
                            Exit For
                        End If
                    Next
                End If
            Next
        End Sub

        Protected Overrides Sub OnNodeMouseClick(e As TreeNodeMouseClickEventArgs)
            SelectedNode = e.Node
            MyBase.OnNodeMouseClick(e)
            RaiseEvent NodeMouseClick(Me, New TreeViewAdvMouseClickEventArgs(e.Node, e))
        End Sub

        Protected Overrides Sub OnNodeMouseDoubleClick(e As TreeNodeMouseClickEventArgs)
            SelectedNode = e.Node
            MyBase.OnNodeMouseDoubleClick(e)
            RaiseEvent NodeMouseDoubleClick(Me, New TreeViewAdvMouseClickEventArgs(e.Node, e))
        End Sub

        Protected Overrides Sub OnBeforeExpand(e As TreeViewCancelEventArgs)
            Dim args As New TreeViewAdvCancelableNodeEventArgs(e.Node)
            RaiseEvent BeforeExpand(Me, args)
            e.Cancel = e.Cancel OrElse args.Cancel
            MyBase.OnBeforeExpand(e)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>A menu entry of the tree menu: a plain Control with a back colour of its own.</summary>
    Public Class TreeMenuItem
        Inherits Control
        Public Property ItemBackColor As Color
    End Class
End Namespace
