''' <summary>
''' Progress window whose labels and bar are filled by the caller. ShowProgress sets the bar, speed,
''' ETA and file count, and changeMsgHeader replaces only the header. Both call Refresh so the form
''' repaints at once. dblProgress is stored but never read here.
''' </summary>
Public Class frmProgress
    Private _dblProgress As Double = 0
    Public Sub New()

        InitializeComponent()

    End Sub
    Public Property dblProgress() As Double
        Get
            Return _dblProgress
        End Get
        Set(value As Double)
            _dblProgress = value
        End Set
    End Property

    Public Sub changeMsgHeader(ByVal msg As String)
        AutoLabel1.Text = msg
        Me.Refresh()
    End Sub
    Public Sub ShowProgress(ByVal prg As Double, ByVal trasfersped As String, ByVal filecount As Integer, ByVal Eta As TimeSpan, Optional ByVal msg As String = "")
        ' Any error while setting the controls, for example a value outside the bar's range, is
        ' silently ignored.
        Try
            ProgressBarAdv1.Value = prg
            If msg = "" Then
                AutoLabel1.Text = "Progress.. " & prg.ToString

            Else
                AutoLabel1.Text = msg
            End If
            AutoLabel_Speed.Text = trasfersped
            ' Duration shows a negative ETA as its absolute value.
            AutoLabel_ETA.Text = Eta.Duration.ToString
            AutoLabel_FileCount.Text = filecount

            Me.Refresh()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub AutoLabel1_Click(sender As Object, e As EventArgs) Handles AutoLabel1.Click, AutoLabel2.Click, AutoLabel3.Click, AutoLabel4.Click, AutoLabel_Speed.Click, AutoLabel_ETA.Click, AutoLabel_FileCount.Click

    End Sub
End Class
