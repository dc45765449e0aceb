Imports System.Runtime.InteropServices
Public Class ctrProgressImage
    ''' <summary>
    ''' Last instance created; each new instance disposes it so only one indicator exists at a time.
    ''' </summary>
    Private Shared objOldInstance As ctrProgressImage = Nothing
    Public Delegate Sub AddControlCallback(ByVal ctrToAdd As Control)

    Private Declare Auto Function CreateIconFromResource Lib "user32.dll" _
        (ByVal presbits() As Byte, ByVal dwResSize As UInt32, _
        ByVal fIcon As Boolean, ByVal dwVer As UInt32) As IntPtr


    Public Sub New()
        ' This call is required by the designer.
        InitializeComponent()
        'This function make sure that there is only one instance of the progress image at a time
        'It check if any other instance was already created or not
        'If so it removes the other instance through its Dispose() function.
        If objOldInstance IsNot Nothing Then
            objOldInstance.Dispose()
        End If
        ' Must come after Dispose, because the old instance's Disposed handler resets the
        ' cursor to default and would replace the wait cursor.
        Try
            Cursor.Current = CreateCursor()
        Catch ex As Exception When TypeOf ex Is EntryPointNotFoundException OrElse TypeOf ex Is DllNotFoundException
            ' The animated cursor comes from Windows' user32; elsewhere (Mono) the wait cursor stands in.
            Cursor.Current = Cursors.WaitCursor
        End Try
        objOldInstance = Me
        ' Add any initialization after the InitializeComponent() call.

    End Sub
    Private Sub ctrProgressImage_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        Cursor.Current = Cursors.Default
    End Sub

    'Encapsolate the behaviour of creating the mouse cursor from the animated cursor resource
    Public Shared Function CreateCursor() As Cursor
        'You can access the MyLoad image like My.Resources.MyLoad
        'The image bytes are read from the resource and the cursor is recreated from them
        Dim strAniPath As String = My.Computer.FileSystem.CurrentDirectory
        strAniPath = strAniPath & "\MyLoad.ani"
        ' Passing fIcon as False makes the resource bytes load as a cursor rather than an icon.
        Dim dptrCursor As IntPtr
        Try
            dptrCursor = CreateIconFromResource(My.Resources.MyLoad, My.Resources.MyLoad.Length, False, &H30000)
        Catch ex As Exception
            ' user32 is Windows' own (under Mono it is missing): the plain wait cursor stands in.
            Return Cursors.WaitCursor
        End Try
        Return New Cursor(dptrCursor)
    End Function

    Private Sub AddControlToForm(ByVal ctr As Control)
        If Me.InvokeRequired Then
            Dim objAddControl As AddControlCallback = New AddControlCallback(AddressOf AddControlToForm)
            ' Controls may only be added on the thread that created this control, so calls from
            ' other threads are marshalled here and wait.
            Me.Invoke(objAddControl, New Object() {(ctr)})
        Else
            Me.Controls.Add(ctr)
        End If
    End Sub
End Class
