''' <summary>
''' Hosts a progress bar that other threads can update and close; calls from other threads are
''' posted to the UI thread with BeginInvoke and return without waiting.
''' </summary>
Public Class frmProgress
    Public Sub New()
        InitializeComponent()
    End Sub
    Public Delegate Sub DelegateUpdate(ByVal progress As Integer)
    Public Sub UpdateProgress(ByVal progress As Integer)
        If ProgressBar1.InvokeRequired Then
            ProgressBar1.BeginInvoke(New DelegateUpdate(AddressOf UpdateDelegateImpl), progress)
        Else
            ' This same-thread path sets only Value, so the percent text is left unchanged.
            ProgressBar1.Value = progress
        End If
    End Sub
    Public Delegate Sub DelegateClose(ByRef dialog As Form)
    Public Overloads Sub Close()
        If Me.InvokeRequired Then
            Me.BeginInvoke(New DelegateClose(AddressOf CloseDelegateImpl), Me)
        Else
            MyBase.Close()
        End If
    End Sub
    Public Sub UpdateDelegateImpl(ByVal progress As Integer)
        ProgressBar1.Value = progress
        ProgressBar1.Refresh()
        ProgressBar1.Text = ""
        ' For a progress of 40 the text becomes "40%".
        ProgressBar1.Text = progress & "%"
    End Sub

    Public Sub CloseDelegateImpl(ByRef dialog As Form)
        dialog.Close()
    End Sub

End Class
