<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public NotInheritable Class SplashScreenPbar
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents ApplicationTitle As System.Windows.Forms.Label
    Friend WithEvents Version As System.Windows.Forms.Label
    Friend WithEvents MainLayoutPanel As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents DetailsLayoutPanel As System.Windows.Forms.TableLayoutPanel

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SplashScreenPbar))
        Me.MainLayoutPanel = New System.Windows.Forms.TableLayoutPanel()
        Me.DetailsLayoutPanel = New System.Windows.Forms.TableLayoutPanel()
        Me.lblMachineCode = New System.Windows.Forms.Label()
        Me.lblTLIC = New System.Windows.Forms.Label()
        Me.lblTimeLeft = New System.Windows.Forms.Label()
        Me.lblLicenceType = New System.Windows.Forms.Label()
        Me.lblLicenseID = New System.Windows.Forms.Label()
        Me.Copyright = New System.Windows.Forms.Label()
        Me.Version = New System.Windows.Forms.Label()
        Me.ApplicationTitle = New System.Windows.Forms.Label()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lblComputerCode = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.MainLayoutPanel.SuspendLayout()
        Me.DetailsLayoutPanel.SuspendLayout()
        Me.SuspendLayout()
        '
        'MainLayoutPanel
        '
        Me.MainLayoutPanel.BackgroundImage = CType(resources.GetObject("MainLayoutPanel.BackgroundImage"), System.Drawing.Image)
        Me.MainLayoutPanel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.MainLayoutPanel.ColumnCount = 2
        Me.MainLayoutPanel.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 251.0!))
        Me.MainLayoutPanel.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 92.0!))
        Me.MainLayoutPanel.Controls.Add(Me.DetailsLayoutPanel, 1, 1)
        Me.MainLayoutPanel.Controls.Add(Me.ApplicationTitle, 1, 0)
        Me.MainLayoutPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MainLayoutPanel.Location = New System.Drawing.Point(0, 0)
        Me.MainLayoutPanel.Name = "MainLayoutPanel"
        Me.MainLayoutPanel.RowCount = 2
        Me.MainLayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 63.0!))
        Me.MainLayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 193.0!))
        Me.MainLayoutPanel.Size = New System.Drawing.Size(570, 413)
        Me.MainLayoutPanel.TabIndex = 0
        '
        'DetailsLayoutPanel
        '
        Me.DetailsLayoutPanel.BackColor = System.Drawing.Color.Transparent
        Me.DetailsLayoutPanel.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.[Single]
        Me.DetailsLayoutPanel.ColumnCount = 1
        Me.DetailsLayoutPanel.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 307.0!))
        Me.DetailsLayoutPanel.Controls.Add(Me.Label3, 0, 9)
        Me.DetailsLayoutPanel.Controls.Add(Me.lblComputerCode, 0, 8)
        Me.DetailsLayoutPanel.Controls.Add(Me.Label1, 0, 8)
        Me.DetailsLayoutPanel.Controls.Add(Me.lblMachineCode, 0, 6)
        Me.DetailsLayoutPanel.Controls.Add(Me.lblTLIC, 0, 5)
        Me.DetailsLayoutPanel.Controls.Add(Me.lblTimeLeft, 0, 4)
        Me.DetailsLayoutPanel.Controls.Add(Me.lblLicenceType, 0, 3)
        Me.DetailsLayoutPanel.Controls.Add(Me.lblLicenseID, 0, 2)
        Me.DetailsLayoutPanel.Controls.Add(Me.Copyright, 0, 1)
        Me.DetailsLayoutPanel.Controls.Add(Me.Version, 0, 0)
        Me.DetailsLayoutPanel.Dock = System.Windows.Forms.DockStyle.Top
        Me.DetailsLayoutPanel.Location = New System.Drawing.Point(254, 66)
        Me.DetailsLayoutPanel.Name = "DetailsLayoutPanel"
        Me.DetailsLayoutPanel.Padding = New System.Windows.Forms.Padding(3)
        Me.DetailsLayoutPanel.RowCount = 10
        Me.DetailsLayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 19.0!))
        Me.DetailsLayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.DetailsLayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.DetailsLayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 31.0!))
        Me.DetailsLayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 32.0!))
        Me.DetailsLayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 37.0!))
        Me.DetailsLayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 45.0!))
        Me.DetailsLayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 8.0!))
        Me.DetailsLayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 34.0!))
        Me.DetailsLayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 31.0!))
        Me.DetailsLayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.DetailsLayoutPanel.Size = New System.Drawing.Size(313, 335)
        Me.DetailsLayoutPanel.TabIndex = 1
        '
        'lblMachineCode
        '
        Me.lblMachineCode.BackColor = System.Drawing.Color.Transparent
        Me.lblMachineCode.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblMachineCode.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lblMachineCode.Location = New System.Drawing.Point(7, 181)
        Me.lblMachineCode.Name = "lblMachineCode"
        Me.lblMachineCode.Size = New System.Drawing.Size(275, 45)
        Me.lblMachineCode.TabIndex = 7
        Me.lblMachineCode.Text = " lblMachineCode"
        '
        'lblTLIC
        '
        Me.lblTLIC.BackColor = System.Drawing.Color.Transparent
        Me.lblTLIC.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblTLIC.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lblTLIC.Location = New System.Drawing.Point(7, 143)
        Me.lblTLIC.Name = "lblTLIC"
        Me.lblTLIC.Size = New System.Drawing.Size(270, 37)
        Me.lblTLIC.TabIndex = 6
        '
        'lblTimeLeft
        '
        Me.lblTimeLeft.BackColor = System.Drawing.Color.Transparent
        Me.lblTimeLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblTimeLeft.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTimeLeft.ForeColor = System.Drawing.Color.Red
        Me.lblTimeLeft.Location = New System.Drawing.Point(7, 110)
        Me.lblTimeLeft.Name = "lblTimeLeft"
        Me.lblTimeLeft.Size = New System.Drawing.Size(297, 32)
        Me.lblTimeLeft.TabIndex = 5
        Me.lblTimeLeft.Text = " lblTimeLeft"
        '
        'lblLicenceType
        '
        Me.lblLicenceType.BackColor = System.Drawing.Color.Transparent
        Me.lblLicenceType.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblLicenceType.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lblLicenceType.Location = New System.Drawing.Point(7, 78)
        Me.lblLicenceType.Name = "lblLicenceType"
        Me.lblLicenceType.Size = New System.Drawing.Size(270, 31)
        Me.lblLicenceType.TabIndex = 4
        Me.lblLicenceType.Text = " lblLicenceType"
        '
        'lblLicenseID
        '
        Me.lblLicenseID.BackColor = System.Drawing.Color.Transparent
        Me.lblLicenseID.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblLicenseID.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lblLicenseID.Location = New System.Drawing.Point(7, 49)
        Me.lblLicenseID.Name = "lblLicenseID"
        Me.lblLicenseID.Size = New System.Drawing.Size(270, 28)
        Me.lblLicenseID.TabIndex = 3
        Me.lblLicenseID.Text = " lblLicenseID"
        '
        'Copyright
        '
        Me.Copyright.BackColor = System.Drawing.Color.Transparent
        Me.Copyright.Dock = System.Windows.Forms.DockStyle.Left
        Me.Copyright.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Copyright.Location = New System.Drawing.Point(7, 24)
        Me.Copyright.Name = "Copyright"
        Me.Copyright.Size = New System.Drawing.Size(297, 24)
        Me.Copyright.TabIndex = 2
        Me.Copyright.Text = " جميع الحقوق محفوظة    2012/5/1829"
        '
        'Version
        '
        Me.Version.BackColor = System.Drawing.Color.Transparent
        Me.Version.Dock = System.Windows.Forms.DockStyle.Left
        Me.Version.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Version.Location = New System.Drawing.Point(7, 4)
        Me.Version.Name = "Version"
        Me.Version.Size = New System.Drawing.Size(270, 19)
        Me.Version.TabIndex = 1
        Me.Version.Text = "Version {0}.{1:00}"
        '
        'ApplicationTitle
        '
        Me.ApplicationTitle.BackColor = System.Drawing.Color.Transparent
        Me.ApplicationTitle.Dock = System.Windows.Forms.DockStyle.Top
        Me.ApplicationTitle.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ApplicationTitle.Location = New System.Drawing.Point(254, 0)
        Me.ApplicationTitle.Name = "ApplicationTitle"
        Me.ApplicationTitle.Size = New System.Drawing.Size(313, 47)
        Me.ApplicationTitle.TabIndex = 0
        Me.ApplicationTitle.Text = "ApplicationTitle"
        Me.ApplicationTitle.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Timer1
        '
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label1.Location = New System.Drawing.Point(7, 271)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(275, 31)
        Me.Label1.TabIndex = 8
        '
        'lblComputerCode
        '
        Me.lblComputerCode.BackColor = System.Drawing.Color.Transparent
        Me.lblComputerCode.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblComputerCode.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lblComputerCode.Location = New System.Drawing.Point(7, 236)
        Me.lblComputerCode.Name = "lblComputerCode"
        Me.lblComputerCode.Size = New System.Drawing.Size(275, 34)
        Me.lblComputerCode.TabIndex = 9
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label3.Location = New System.Drawing.Point(7, 303)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(275, 28)
        Me.Label3.TabIndex = 10
        '
        'SplashScreenPbar
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(570, 413)
        Me.ControlBox = False
        Me.Controls.Add(Me.MainLayoutPanel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "SplashScreenPbar"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.TopMost = True
        Me.MainLayoutPanel.ResumeLayout(False)
        Me.DetailsLayoutPanel.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblLicenseID As Label
    Friend WithEvents Copyright As Label
    Friend WithEvents lblLicenceType As Label
    Friend WithEvents lblTimeLeft As Label
    Friend WithEvents Timer1 As Timer
    Friend WithEvents lblMachineCode As Label
    Friend WithEvents lblTLIC As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents lblComputerCode As Label
    Friend WithEvents Label1 As Label
End Class
