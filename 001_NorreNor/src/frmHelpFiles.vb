Imports System.Data.SqlClient
Public Class frmHelpFiles
    Dim CaseForm As frmCase
    Public Property count As Long?
    ''' <summary>
    ''' Bound to this form's Load through Handles.
    ''' </summary>
    Private Sub frmHelpFiles_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub
    ''' <summary>
    ''' The bottom exit control's click closes this help window.
    ''' </summary>
    Private Sub CtrExitHelp1_btnExitClick(sender As Object, e As EventArgs) Handles CtrExitHelp1.btnExitClick
        Me.Close()
    End Sub


End Class
