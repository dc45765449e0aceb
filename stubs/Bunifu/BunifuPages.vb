' Stand-in for Bunifu.UI.WinForms.BunifuPages (Bunifu is not served by a registry here): a tab control that pages through its
' tab pages; Page, PageIndex, PageName and PageTitle read or choose the selected page. Transitions are plain properties.
Namespace Bunifu.UI.WinForms
    Public Class BunifuPages
        Inherits TabControl

        Public Property AllowTransitions As Boolean
        Public Property Transition As Global.Utilities.BunifuPages.BunifuAnimatorNS.Animation
        Public Property TransitionType As Global.Utilities.BunifuPages.BunifuAnimatorNS.AnimationType

        Public Property Page As TabPage
            Get
                Return SelectedTab
            End Get
            Set(value As TabPage)
                SelectedTab = value
            End Set
        End Property

        Public Property PageIndex As Integer
            Get
                Return SelectedIndex
            End Get
            Set(value As Integer)
                SelectedIndex = value
            End Set
        End Property

        Public Property PageName As String
            Get
                Return If(SelectedTab Is Nothing, "", SelectedTab.Name)
            End Get
            Set(value As String)
                For Each p As TabPage In TabPages
                    If p.Name = value Then SelectedTab = p : Exit For
                Next
            End Set
        End Property

        Public Property PageTitle As String
            Get
                Return If(SelectedTab Is Nothing, "", SelectedTab.Text)
            End Get
            Set(value As String)
                For Each p As TabPage In TabPages
                    If p.Text = value Then SelectedTab = p : Exit For
                Next
            End Set
        End Property
    End Class
End Namespace
