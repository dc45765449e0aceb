<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmConnChanger
    Inherits System.Windows.Forms.Form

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmConnChanger))
        Me.btnSave = New System.Windows.Forms.Button()
        Me.txtConn = New System.Windows.Forms.TextBox()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtFolderName = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.chkBackup = New System.Windows.Forms.CheckBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtLocalServerAddress = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtBKLocation = New System.Windows.Forms.TextBox()
        Me.txtFtp_Address = New System.Windows.Forms.TextBox()
        Me.txtFTP_Port = New System.Windows.Forms.TextBox()
        Me.txtFTP_User = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txtFTP_Pass = New System.Windows.Forms.TextBox()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnSave
        '
        Me.btnSave.Location = New System.Drawing.Point(162, 390)
        Me.btnSave.Margin = New System.Windows.Forms.Padding(4)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(88, 24)
        Me.btnSave.TabIndex = 0
        Me.btnSave.Text = "Save"
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'txtConn
        '
        Me.txtConn.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtConn.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtConn.ForeColor = System.Drawing.Color.DarkBlue
        Me.txtConn.Location = New System.Drawing.Point(162, 4)
        Me.txtConn.Margin = New System.Windows.Forms.Padding(4)
        Me.txtConn.Multiline = True
        Me.txtConn.Name = "txtConn"
        Me.txtConn.Size = New System.Drawing.Size(323, 190)
        Me.txtConn.TabIndex = 1
        Me.txtConn.Text = "Integrated Security=SSPI;Persist Security Info=False;Initial Catalog=ActiveCaseMa" &
    "nagement;Data Source=dbserver.example"
        Me.txtConn.Visible = False
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.BackColor = System.Drawing.Color.White
        Me.TableLayoutPanel1.ColumnCount = 4
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 32.38289!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 67.61711!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 122.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 253.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.txtConn, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Label1, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.txtFolderName, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Label2, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.chkBackup, 1, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.Label3, 0, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.txtLocalServerAddress, 1, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.Label4, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.btnSave, 1, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.txtBKLocation, 3, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.txtFtp_Address, 3, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.txtFTP_Port, 3, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.txtFTP_User, 3, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.Label5, 2, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Label6, 2, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Label7, 2, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.Label8, 2, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.Label9, 2, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.txtFTP_Pass, 3, 4)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Margin = New System.Windows.Forms.Padding(4)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 5
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 81.81818!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 18.18182!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 113.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 31.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 47.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(865, 434)
        Me.TableLayoutPanel1.TabIndex = 2
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.White
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Indigo
        Me.Label1.Location = New System.Drawing.Point(4, 0)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(150, 198)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Connection String:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtFolderName
        '
        Me.txtFolderName.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFolderName.ForeColor = System.Drawing.Color.DarkBlue
        Me.txtFolderName.Location = New System.Drawing.Point(162, 202)
        Me.txtFolderName.Margin = New System.Windows.Forms.Padding(4)
        Me.txtFolderName.Multiline = True
        Me.txtFolderName.Name = "txtFolderName"
        Me.txtFolderName.Size = New System.Drawing.Size(323, 36)
        Me.txtFolderName.TabIndex = 3
        Me.txtFolderName.Text = "server"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.White
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Indigo
        Me.Label2.Location = New System.Drawing.Point(4, 198)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(150, 44)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "Galrenia Folde Name"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'chkBackup
        '
        Me.chkBackup.AutoSize = True
        Me.chkBackup.Location = New System.Drawing.Point(162, 359)
        Me.chkBackup.Margin = New System.Windows.Forms.Padding(4)
        Me.chkBackup.Name = "chkBackup"
        Me.chkBackup.Size = New System.Drawing.Size(15, 14)
        Me.chkBackup.TabIndex = 6
        Me.chkBackup.UseVisualStyleBackColor = True
        Me.chkBackup.Visible = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.White
        Me.Label3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Indigo
        Me.Label3.Location = New System.Drawing.Point(4, 355)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(150, 31)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "Enable Backups"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtLocalServerAddress
        '
        Me.txtLocalServerAddress.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtLocalServerAddress.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLocalServerAddress.ForeColor = System.Drawing.Color.DarkBlue
        Me.txtLocalServerAddress.Location = New System.Drawing.Point(162, 246)
        Me.txtLocalServerAddress.Margin = New System.Windows.Forms.Padding(4)
        Me.txtLocalServerAddress.Multiline = True
        Me.txtLocalServerAddress.Name = "txtLocalServerAddress"
        Me.txtLocalServerAddress.Size = New System.Drawing.Size(323, 105)
        Me.txtLocalServerAddress.TabIndex = 7
        Me.txtLocalServerAddress.Text = "server"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.White
        Me.Label4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Indigo
        Me.Label4.Location = New System.Drawing.Point(4, 242)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(150, 113)
        Me.Label4.TabIndex = 8
        Me.Label4.Text = "Local Server Address"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtBKLocation
        '
        Me.txtBKLocation.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBKLocation.ForeColor = System.Drawing.Color.DarkBlue
        Me.txtBKLocation.Location = New System.Drawing.Point(615, 4)
        Me.txtBKLocation.Margin = New System.Windows.Forms.Padding(4)
        Me.txtBKLocation.Multiline = True
        Me.txtBKLocation.Name = "txtBKLocation"
        Me.txtBKLocation.Size = New System.Drawing.Size(244, 36)
        Me.txtBKLocation.TabIndex = 3
        Me.txtBKLocation.Text = "server"
        '
        'txtFtp_Address
        '
        Me.txtFtp_Address.BackColor = System.Drawing.Color.White
        Me.txtFtp_Address.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFtp_Address.ForeColor = System.Drawing.Color.DarkBlue
        Me.txtFtp_Address.Location = New System.Drawing.Point(615, 202)
        Me.txtFtp_Address.Margin = New System.Windows.Forms.Padding(4)
        Me.txtFtp_Address.Multiline = True
        Me.txtFtp_Address.Name = "txtFtp_Address"
        Me.txtFtp_Address.ReadOnly = True
        Me.txtFtp_Address.Size = New System.Drawing.Size(244, 36)
        Me.txtFtp_Address.TabIndex = 3
        Me.txtFtp_Address.Text = "server"
        Me.txtFtp_Address.Visible = False
        '
        'txtFTP_Port
        '
        Me.txtFTP_Port.BackColor = System.Drawing.Color.White
        Me.txtFTP_Port.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFTP_Port.ForeColor = System.Drawing.Color.DarkBlue
        Me.txtFTP_Port.Location = New System.Drawing.Point(615, 246)
        Me.txtFTP_Port.Margin = New System.Windows.Forms.Padding(4)
        Me.txtFTP_Port.Multiline = True
        Me.txtFTP_Port.Name = "txtFTP_Port"
        Me.txtFTP_Port.ReadOnly = True
        Me.txtFTP_Port.Size = New System.Drawing.Size(244, 36)
        Me.txtFTP_Port.TabIndex = 3
        Me.txtFTP_Port.Text = "server"
        Me.txtFTP_Port.Visible = False
        '
        'txtFTP_User
        '
        Me.txtFTP_User.BackColor = System.Drawing.Color.White
        Me.txtFTP_User.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFTP_User.ForeColor = System.Drawing.Color.DarkBlue
        Me.txtFTP_User.Location = New System.Drawing.Point(615, 359)
        Me.txtFTP_User.Margin = New System.Windows.Forms.Padding(4)
        Me.txtFTP_User.Multiline = True
        Me.txtFTP_User.Name = "txtFTP_User"
        Me.txtFTP_User.ReadOnly = True
        Me.txtFTP_User.Size = New System.Drawing.Size(244, 23)
        Me.txtFTP_User.TabIndex = 3
        Me.txtFTP_User.Text = "testUser"
        Me.txtFTP_User.Visible = False
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.White
        Me.Label5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label5.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Indigo
        Me.Label5.Location = New System.Drawing.Point(493, 0)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(114, 198)
        Me.Label5.TabIndex = 4
        Me.Label5.Text = "Backup Location"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.White
        Me.Label6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label6.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Indigo
        Me.Label6.Location = New System.Drawing.Point(493, 198)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(114, 44)
        Me.Label6.TabIndex = 4
        Me.Label6.Text = "FTP Server"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.White
        Me.Label7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label7.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Indigo
        Me.Label7.Location = New System.Drawing.Point(493, 242)
        Me.Label7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(114, 113)
        Me.Label7.TabIndex = 4
        Me.Label7.Text = "FTP Port"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.White
        Me.Label8.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Indigo
        Me.Label8.Location = New System.Drawing.Point(493, 355)
        Me.Label8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(62, 16)
        Me.Label8.TabIndex = 4
        Me.Label8.Text = "FTP user"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.White
        Me.Label9.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Indigo
        Me.Label9.Location = New System.Drawing.Point(493, 386)
        Me.Label9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(96, 16)
        Me.Label9.TabIndex = 4
        Me.Label9.Text = "FTP Password"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtFTP_Pass
        '
        Me.txtFTP_Pass.BackColor = System.Drawing.Color.White
        Me.txtFTP_Pass.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFTP_Pass.ForeColor = System.Drawing.Color.DarkBlue
        Me.txtFTP_Pass.Location = New System.Drawing.Point(615, 390)
        Me.txtFTP_Pass.Margin = New System.Windows.Forms.Padding(4)
        Me.txtFTP_Pass.Multiline = True
        Me.txtFTP_Pass.Name = "txtFTP_Pass"
        Me.txtFTP_Pass.PasswordChar = Global.Microsoft.VisualBasic.ChrW(88)
        Me.txtFTP_Pass.ReadOnly = True
        Me.txtFTP_Pass.Size = New System.Drawing.Size(244, 23)
        Me.txtFTP_Pass.TabIndex = 3
        Me.txtFTP_Pass.Text = "FTP_PASSWORD_PLACEHOLDER"
        Me.txtFTP_Pass.Visible = False
        '
        'frmConnChanger
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(865, 434)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "frmConnChanger"
        Me.Text = "Connection String and servers Locations"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents btnSave As Button
    Friend WithEvents txtConn As TextBox
    Friend WithEvents TableLayoutPanel1 As TableLayoutPanel
    Friend WithEvents Label1 As Label
    Friend WithEvents txtFolderName As TextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents chkBackup As CheckBox
    Friend WithEvents txtLocalServerAddress As TextBox
    Friend WithEvents Label4 As Label
    Friend WithEvents txtBKLocation As TextBox
    Friend WithEvents txtFtp_Address As TextBox
    Friend WithEvents txtFTP_Port As TextBox
    Friend WithEvents txtFTP_User As TextBox
    Friend WithEvents Label5 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents Label8 As Label
    Friend WithEvents Label9 As Label
    Friend WithEvents txtFTP_Pass As TextBox
End Class
