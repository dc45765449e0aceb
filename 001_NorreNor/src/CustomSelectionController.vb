' Grid row selection that lets the base controller handle keys normally, then empties the grid's
' selected entries when Ctrl+A is pressed.
Imports System.Windows.Forms
Imports Syncfusion.WinForms.DataGrid.Interactivity

Public Class CustomSelectionController
    Inherits RowSelectionController
    Dim sfDataGrid As Syncfusion.WinForms.DataGrid.SfDataGrid

    Public Sub New(ByVal sfDataGrid As Syncfusion.WinForms.DataGrid.SfDataGrid)
        MyBase.New(sfDataGrid)
        Me.sfDataGrid = sfDataGrid
    End Sub

    'Overrides the Key Operation in order to prevent Ctrl + A all selection.
    Protected Overrides Sub HandleKeyOperations(ByVal args As KeyEventArgs)
        ' The base handling runs first, so the clear below removes anything it selected for this
        ' key.
        MyBase.HandleKeyOperations(args)
        ' The modifier state is compared for equality, so Ctrl held with Shift or Alt does not
        ' match.
        If Control.ModifierKeys = Keys.Control OrElse Control.ModifierKeys = Keys.ControlKey OrElse Control.ModifierKeys = Keys.LControlKey OrElse Control.ModifierKeys = Keys.RControlKey Then
            If args.KeyCode = Keys.A Then
                sfDataGrid.SelectedNodeEntries.Clear()
            End If
        End If
    End Sub
End Class
