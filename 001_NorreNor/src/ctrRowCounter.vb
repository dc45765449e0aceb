' A user control whose lblCounter shows a row count for the attached DataGridView. Each time that
' grid finishes data binding, the label shows strTotalRowNumber if it is anything other than "0",
' and otherwise the grid's own row count. Errors in that step go to
' Common.ErrorHandlercls.WriteError.
Imports System.Windows.Forms
Public Class ctrRowCounter

    ''' <summary>
    ''' WithEvents lets the Handles clause below follow whichever grid is assigned, and it unhooks
    ''' the previous one.
    ''' </summary>
    Private WithEvents _CountableGrid As DataGridView
    Private _strRowNumber As Object
    Private _strTotalRowNumber As String = "0"

    Public Property strRowNumber() As Integer
        Set(ByVal Value As Integer)
            _strRowNumber = Value
        End Set
        Get
            Return _strRowNumber
        End Get
    End Property

    Public Property strTotalRowNumber() As String
        Set(ByVal Value As String)
            If Value Is Nothing Then
                ' Nothing is stored as "0", which the binding handler reads as no override, while
                ' the label gets the raw Value.
                _strTotalRowNumber = 0
            Else
                _strTotalRowNumber = Value
            End If
            lblCounter.Text = Value


        End Set
        Get
            Return _strTotalRowNumber
        End Get
    End Property

    Public Property CountableGrid() As DataGridView
        Set(ByVal value As DataGridView)
            _CountableGrid = value
        End Set

        Get
            Return _CountableGrid
        End Get
    End Property

    Private Sub _CountableGrid_DataBindingComplete(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewBindingCompleteEventArgs) Handles _CountableGrid.DataBindingComplete
        Try
            If CountableGrid IsNot Nothing Then
                If strTotalRowNumber <> "0" Then
                    lblCounter.Text = strTotalRowNumber
                Else
                    ' NewRowIndex is -1 unless the grid shows its new-row placeholder. With 5 data
                    ' rows plus that row, Rows.Count is 6 and the label shows 5.
                    lblCounter.Text = If(CountableGrid.NewRowIndex >= 0, CountableGrid.Rows.Count - 1, CountableGrid.Rows.Count)
                End If

            End If
        Catch ex As Exception
            Common.ErrorHandlercls.WriteError(ex)
        End Try
    End Sub

    Public Sub New()
        ' This call is required by the windows form designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub


End Class
