<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmFolderFiles
    Inherits NorreNor.BaseForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.UC_FTP_Folders1 = New NorreNor.UC_FTP_Folders()
        Me.Guna2Panel2 = New Guna.UI2.WinForms.Guna2Panel()
        Me.Guna2Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Guna2Panel1
        '
        Me.Guna2Panel1.Controls.Add(Me.UC_FTP_Folders1)
        Me.Guna2Panel1.Controls.Add(Me.Guna2Panel2)
        Me.Guna2Panel1.ShadowDecoration.Parent = Me.Guna2Panel1
        Me.Guna2Panel1.Size = New System.Drawing.Size(903, 490)
        '
        'UC_FTP_Folders1
        '
        Me.UC_FTP_Folders1.BackColor = System.Drawing.Color.White
        Me.UC_FTP_Folders1.blnSucessOperation = False
        Me.UC_FTP_Folders1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UC_FTP_Folders1.enumFilesType = Common.Globals.FilesTypeLocations.General
        Me.UC_FTP_Folders1.intSubFolderCode = Nothing
        Me.UC_FTP_Folders1.Location = New System.Drawing.Point(1, 58)
        Me.UC_FTP_Folders1.lstFTP_FolderData = Nothing
        Me.UC_FTP_Folders1.lstFTP_FolderData_To_Save = Nothing
        Me.UC_FTP_Folders1.lstOrginalFTP_FolderData = Nothing
        Me.UC_FTP_Folders1.MustSave_Lbl_Msgs = False
        Me.UC_FTP_Folders1.Name = "UC_FTP_Folders1"
        Me.UC_FTP_Folders1.Save_Upload_Directly = False
        Me.UC_FTP_Folders1.Size = New System.Drawing.Size(901, 431)
        Me.UC_FTP_Folders1.strCFilePath = Nothing
        Me.UC_FTP_Folders1.strOldFilePath = Nothing
        Me.UC_FTP_Folders1.strSubFolderName = Nothing
        Me.UC_FTP_Folders1.TabIndex = 0
        '
        'Guna2Panel2
        '
        Me.Guna2Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Guna2Panel2.Location = New System.Drawing.Point(1, 1)
        Me.Guna2Panel2.Name = "Guna2Panel2"
        Me.Guna2Panel2.ShadowDecoration.Parent = Me.Guna2Panel2
        Me.Guna2Panel2.Size = New System.Drawing.Size(901, 57)
        Me.Guna2Panel2.TabIndex = 1
        '
        'frmFolderFiles
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(903, 532)
        Me.Name = "frmFolderFiles"
        Me.Controls.SetChildIndex(Me.Guna2Panel1, 0)
        Me.Guna2Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents UC_FTP_Folders1 As UC_FTP_Folders
    Friend WithEvents Guna2Panel2 As Guna.UI2.WinForms.Guna2Panel
End Class
