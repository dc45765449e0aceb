' Tracks user activity for the whole application. The constructor registers the instance as a
' message filter, so it sees every message the message loop dispatches. Each left-button release
' or keyboard message stamps the current time into the shared GlobalCls.dtmlastTimeActive_idel
' before the message goes on to its control. Dispose unregisters the filter, and the instance
' keeps filtering until then.
Imports System.Windows.Forms

Public Class ApplicationLevelEventCapture
    Implements IMessageFilter, IDisposable

    Private Const WM_LBUTTONPressed As Integer = &H200

    Private Const WM_LBUTTONUP As Integer = &H202
    Private Const WM_LBUTTONDOWN As Integer = &H201

    Public Event MouseUp(sender As Object, e As System.Windows.Forms.MouseEventArgs)
    Public Event MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs)
    Public Event CaptureKeyEvent(sender As Boolean)

    Public Sub New()

        MyBase.New()

        ' Add a global message filter.
        Application.AddMessageFilter(Me)
    End Sub

    Public Function PreFilterMessage(ByRef m As Message) As Boolean Implements IMessageFilter.PreFilterMessage



        ' The range &H100 to &H109 is the Windows keyboard message range, which covers key down
        ' and up, character and system-key messages.
        If m.Msg = WM_LBUTTONUP Then
            GlobalCls.dtmlastTimeActive_idel = New Nullable(Of Date)(Date.Now)

        ElseIf (m.Msg >= &H100) And (m.Msg <= &H109) Then
            GlobalCls.dtmlastTimeActive_idel = New Nullable(Of Date)(Date.Now)

        End If

        ' Returning False lets every message reach its normal target, so the filter only observes
        ' and never consumes input.
        Return False
    End Function

    ' Track whether Dispose has been called.
    Private disposedValue As Boolean = False

    ' IDisposable
    Protected Overridable Sub Dispose(disposing As Boolean)
        ' This guard keeps a repeated Dispose call from removing the filter a second time.
        If Not Me.disposedValue Then
            If disposing Then
                ' Remove the global message filter.
                Application.RemoveMessageFilter(Me)
            End If
        End If
        Me.disposedValue = True
    End Sub

#Region " IDisposable Support "

    ' Do not change this code.  Put cleanup code in Dispose(disposing As Boolean) above.
    Public Sub Dispose() Implements IDisposable.Dispose
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub

#End Region

End Class
