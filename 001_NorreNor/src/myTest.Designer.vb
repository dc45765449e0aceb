<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class myTest
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.UC_FTP_Folders1 = New UC_FTP_Folders()
        Me.SuspendLayout()
        '
        'UC_FTP_Folders1
        '
        Me.UC_FTP_Folders1.BackColor = System.Drawing.Color.White
        Me.UC_FTP_Folders1.blnSucessOperation = False
        Me.UC_FTP_Folders1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UC_FTP_Folders1.enumFilesType = Common.Globals.FilesTypeLocations.None
        Me.UC_FTP_Folders1.intSubFolderCode = Nothing
        Me.UC_FTP_Folders1.Location = New System.Drawing.Point(0, 0)
        Me.UC_FTP_Folders1.Name = "UC_FTP_Folders1"
        Me.UC_FTP_Folders1.Size = New System.Drawing.Size(918, 464)
        Me.UC_FTP_Folders1.strCFilePath = Nothing
        Me.UC_FTP_Folders1.strOldFilePath = Nothing
        Me.UC_FTP_Folders1.strSubFolderName = Nothing
        Me.UC_FTP_Folders1.TabIndex = 0
        '
        'myTest
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(918, 464)
        Me.Controls.Add(Me.UC_FTP_Folders1)
        Me.Name = "myTest"
        Me.Text = "myTest"
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents UC_FTP_Folders1 As UC_FTP_Folders
End Class
