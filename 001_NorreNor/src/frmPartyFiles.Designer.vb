<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPartyFiles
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPartyFiles))
        Me.UC_FTP_Folders1 = New NorreNor.UC_FTP_Folders()
        Me.btn_DB_Upload = New Guna.UI2.WinForms.Guna2CircleButton()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Guna2Panel1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Guna2Panel1
        '
        Me.Guna2Panel1.Controls.Add(Me.UC_FTP_Folders1)
        Me.Guna2Panel1.Controls.Add(Me.Panel1)
        Me.Guna2Panel1.ShadowDecoration.Parent = Me.Guna2Panel1
        Me.Guna2Panel1.Size = New System.Drawing.Size(870, 483)
        '
        'UC_FTP_Folders1
        '
        Me.UC_FTP_Folders1.BackColor = System.Drawing.Color.White
        Me.UC_FTP_Folders1.blnSucessOperation = False
        Me.UC_FTP_Folders1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UC_FTP_Folders1.enumFilesType = Common.Globals.FilesTypeLocations.InitiateValue
        Me.UC_FTP_Folders1.intRelatedCategory = Nothing
        Me.UC_FTP_Folders1.intRelatedCode = Nothing
        Me.UC_FTP_Folders1.intSubFolderCode = Nothing
        Me.UC_FTP_Folders1.Location = New System.Drawing.Point(1, 1)
        Me.UC_FTP_Folders1.lstFTP_FolderData = Nothing
        Me.UC_FTP_Folders1.lstFTP_FolderData_To_Save = Nothing
        Me.UC_FTP_Folders1.lstOrginalFTP_FolderData = Nothing
        Me.UC_FTP_Folders1.MustSave_Lbl_Msgs = False
        Me.UC_FTP_Folders1.Name = "UC_FTP_Folders1"
        Me.UC_FTP_Folders1.Save_Upload_Directly = False
        Me.UC_FTP_Folders1.ShowRelatedParty = False
        Me.UC_FTP_Folders1.Size = New System.Drawing.Size(804, 481)
        Me.UC_FTP_Folders1.strCFilePath = Nothing
        Me.UC_FTP_Folders1.strOldFilePath = Nothing
        Me.UC_FTP_Folders1.strSubFolderName = Nothing
        Me.UC_FTP_Folders1.TabIndex = 0
        '
        'btn_DB_Upload
        '
        Me.btn_DB_Upload.Animated = True
        Me.btn_DB_Upload.BackColor = System.Drawing.Color.White
        Me.btn_DB_Upload.BorderColor = System.Drawing.Color.White
        Me.btn_DB_Upload.CheckedState.FillColor = System.Drawing.Color.Khaki
        Me.btn_DB_Upload.CheckedState.Parent = Me.btn_DB_Upload
        Me.btn_DB_Upload.CustomImages.Parent = Me.btn_DB_Upload
        Me.btn_DB_Upload.FillColor = System.Drawing.Color.White
        Me.btn_DB_Upload.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btn_DB_Upload.ForeColor = System.Drawing.Color.White
        Me.btn_DB_Upload.HoverState.FillColor = System.Drawing.Color.LightSeaGreen
        Me.btn_DB_Upload.HoverState.Parent = Me.btn_DB_Upload
        Me.btn_DB_Upload.Image = CType(resources.GetObject("btn_DB_Upload.Image"), System.Drawing.Image)
        Me.btn_DB_Upload.ImageOffset = New System.Drawing.Point(0, -1)
        Me.btn_DB_Upload.ImageSize = New System.Drawing.Size(46, 44)
        Me.btn_DB_Upload.Location = New System.Drawing.Point(6, 5)
        Me.btn_DB_Upload.Name = "btn_DB_Upload"
        Me.btn_DB_Upload.ShadowDecoration.Mode = Guna.UI2.WinForms.Enums.ShadowMode.Circle
        Me.btn_DB_Upload.ShadowDecoration.Parent = Me.btn_DB_Upload
        Me.btn_DB_Upload.Size = New System.Drawing.Size(52, 52)
        Me.btn_DB_Upload.TabIndex = 2
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.btn_DB_Upload)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel1.Location = New System.Drawing.Point(805, 1)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(64, 481)
        Me.Panel1.TabIndex = 3
        '
        'frmPartyFiles
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(870, 525)
        Me.Name = "frmPartyFiles"
        Me.Controls.SetChildIndex(Me.Guna2Panel1, 0)
        Me.Guna2Panel1.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents UC_FTP_Folders1 As UC_FTP_Folders
    Friend WithEvents Panel1 As Panel
    Friend WithEvents btn_DB_Upload As Guna.UI2.WinForms.Guna2CircleButton
End Class
