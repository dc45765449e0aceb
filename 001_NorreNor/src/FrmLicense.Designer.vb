Partial Class FrmLicense
    Inherits NorreNor.BaseForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim ActiveStateCollection95 As Syncfusion.Windows.Forms.Tools.ActiveStateCollection = New Syncfusion.Windows.Forms.Tools.ActiveStateCollection()
        Dim InactiveStateCollection95 As Syncfusion.Windows.Forms.Tools.InactiveStateCollection = New Syncfusion.Windows.Forms.Tools.InactiveStateCollection()
        Dim SliderCollection95 As Syncfusion.Windows.Forms.Tools.SliderCollection = New Syncfusion.Windows.Forms.Tools.SliderCollection()
        Dim ActiveStateCollection96 As Syncfusion.Windows.Forms.Tools.ActiveStateCollection = New Syncfusion.Windows.Forms.Tools.ActiveStateCollection()
        Dim InactiveStateCollection96 As Syncfusion.Windows.Forms.Tools.InactiveStateCollection = New Syncfusion.Windows.Forms.Tools.InactiveStateCollection()
        Dim SliderCollection96 As Syncfusion.Windows.Forms.Tools.SliderCollection = New Syncfusion.Windows.Forms.Tools.SliderCollection()
        Dim ActiveStateCollection97 As Syncfusion.Windows.Forms.Tools.ActiveStateCollection = New Syncfusion.Windows.Forms.Tools.ActiveStateCollection()
        Dim InactiveStateCollection97 As Syncfusion.Windows.Forms.Tools.InactiveStateCollection = New Syncfusion.Windows.Forms.Tools.InactiveStateCollection()
        Dim SliderCollection97 As Syncfusion.Windows.Forms.Tools.SliderCollection = New Syncfusion.Windows.Forms.Tools.SliderCollection()
        Dim ActiveStateCollection98 As Syncfusion.Windows.Forms.Tools.ActiveStateCollection = New Syncfusion.Windows.Forms.Tools.ActiveStateCollection()
        Dim InactiveStateCollection98 As Syncfusion.Windows.Forms.Tools.InactiveStateCollection = New Syncfusion.Windows.Forms.Tools.InactiveStateCollection()
        Dim SliderCollection98 As Syncfusion.Windows.Forms.Tools.SliderCollection = New Syncfusion.Windows.Forms.Tools.SliderCollection()
        Dim ActiveStateCollection99 As Syncfusion.Windows.Forms.Tools.ActiveStateCollection = New Syncfusion.Windows.Forms.Tools.ActiveStateCollection()
        Dim InactiveStateCollection99 As Syncfusion.Windows.Forms.Tools.InactiveStateCollection = New Syncfusion.Windows.Forms.Tools.InactiveStateCollection()
        Dim SliderCollection99 As Syncfusion.Windows.Forms.Tools.SliderCollection = New Syncfusion.Windows.Forms.Tools.SliderCollection()
        Dim ActiveStateCollection100 As Syncfusion.Windows.Forms.Tools.ActiveStateCollection = New Syncfusion.Windows.Forms.Tools.ActiveStateCollection()
        Dim InactiveStateCollection100 As Syncfusion.Windows.Forms.Tools.InactiveStateCollection = New Syncfusion.Windows.Forms.Tools.InactiveStateCollection()
        Dim SliderCollection100 As Syncfusion.Windows.Forms.Tools.SliderCollection = New Syncfusion.Windows.Forms.Tools.SliderCollection()
        Dim ActiveStateCollection101 As Syncfusion.Windows.Forms.Tools.ActiveStateCollection = New Syncfusion.Windows.Forms.Tools.ActiveStateCollection()
        Dim InactiveStateCollection101 As Syncfusion.Windows.Forms.Tools.InactiveStateCollection = New Syncfusion.Windows.Forms.Tools.InactiveStateCollection()
        Dim SliderCollection101 As Syncfusion.Windows.Forms.Tools.SliderCollection = New Syncfusion.Windows.Forms.Tools.SliderCollection()
        Dim ActiveStateCollection102 As Syncfusion.Windows.Forms.Tools.ActiveStateCollection = New Syncfusion.Windows.Forms.Tools.ActiveStateCollection()
        Dim InactiveStateCollection102 As Syncfusion.Windows.Forms.Tools.InactiveStateCollection = New Syncfusion.Windows.Forms.Tools.InactiveStateCollection()
        Dim SliderCollection102 As Syncfusion.Windows.Forms.Tools.SliderCollection = New Syncfusion.Windows.Forms.Tools.SliderCollection()
        Dim ActiveStateCollection103 As Syncfusion.Windows.Forms.Tools.ActiveStateCollection = New Syncfusion.Windows.Forms.Tools.ActiveStateCollection()
        Dim InactiveStateCollection103 As Syncfusion.Windows.Forms.Tools.InactiveStateCollection = New Syncfusion.Windows.Forms.Tools.InactiveStateCollection()
        Dim SliderCollection103 As Syncfusion.Windows.Forms.Tools.SliderCollection = New Syncfusion.Windows.Forms.Tools.SliderCollection()
        Dim ActiveStateCollection104 As Syncfusion.Windows.Forms.Tools.ActiveStateCollection = New Syncfusion.Windows.Forms.Tools.ActiveStateCollection()
        Dim InactiveStateCollection104 As Syncfusion.Windows.Forms.Tools.InactiveStateCollection = New Syncfusion.Windows.Forms.Tools.InactiveStateCollection()
        Dim SliderCollection104 As Syncfusion.Windows.Forms.Tools.SliderCollection = New Syncfusion.Windows.Forms.Tools.SliderCollection()
        Dim ActiveStateCollection105 As Syncfusion.Windows.Forms.Tools.ActiveStateCollection = New Syncfusion.Windows.Forms.Tools.ActiveStateCollection()
        Dim InactiveStateCollection105 As Syncfusion.Windows.Forms.Tools.InactiveStateCollection = New Syncfusion.Windows.Forms.Tools.InactiveStateCollection()
        Dim SliderCollection105 As Syncfusion.Windows.Forms.Tools.SliderCollection = New Syncfusion.Windows.Forms.Tools.SliderCollection()
        Dim ActiveStateCollection106 As Syncfusion.Windows.Forms.Tools.ActiveStateCollection = New Syncfusion.Windows.Forms.Tools.ActiveStateCollection()
        Dim InactiveStateCollection106 As Syncfusion.Windows.Forms.Tools.InactiveStateCollection = New Syncfusion.Windows.Forms.Tools.InactiveStateCollection()
        Dim SliderCollection106 As Syncfusion.Windows.Forms.Tools.SliderCollection = New Syncfusion.Windows.Forms.Tools.SliderCollection()
        Dim ActiveStateCollection107 As Syncfusion.Windows.Forms.Tools.ActiveStateCollection = New Syncfusion.Windows.Forms.Tools.ActiveStateCollection()
        Dim InactiveStateCollection107 As Syncfusion.Windows.Forms.Tools.InactiveStateCollection = New Syncfusion.Windows.Forms.Tools.InactiveStateCollection()
        Dim SliderCollection107 As Syncfusion.Windows.Forms.Tools.SliderCollection = New Syncfusion.Windows.Forms.Tools.SliderCollection()
        Dim ActiveStateCollection108 As Syncfusion.Windows.Forms.Tools.ActiveStateCollection = New Syncfusion.Windows.Forms.Tools.ActiveStateCollection()
        Dim InactiveStateCollection108 As Syncfusion.Windows.Forms.Tools.InactiveStateCollection = New Syncfusion.Windows.Forms.Tools.InactiveStateCollection()
        Dim SliderCollection108 As Syncfusion.Windows.Forms.Tools.SliderCollection = New Syncfusion.Windows.Forms.Tools.SliderCollection()
        Dim ActiveStateCollection109 As Syncfusion.Windows.Forms.Tools.ActiveStateCollection = New Syncfusion.Windows.Forms.Tools.ActiveStateCollection()
        Dim InactiveStateCollection109 As Syncfusion.Windows.Forms.Tools.InactiveStateCollection = New Syncfusion.Windows.Forms.Tools.InactiveStateCollection()
        Dim SliderCollection109 As Syncfusion.Windows.Forms.Tools.SliderCollection = New Syncfusion.Windows.Forms.Tools.SliderCollection()
        Dim ActiveStateCollection110 As Syncfusion.Windows.Forms.Tools.ActiveStateCollection = New Syncfusion.Windows.Forms.Tools.ActiveStateCollection()
        Dim InactiveStateCollection110 As Syncfusion.Windows.Forms.Tools.InactiveStateCollection = New Syncfusion.Windows.Forms.Tools.InactiveStateCollection()
        Dim SliderCollection110 As Syncfusion.Windows.Forms.Tools.SliderCollection = New Syncfusion.Windows.Forms.Tools.SliderCollection()
        Dim ActiveStateCollection111 As Syncfusion.Windows.Forms.Tools.ActiveStateCollection = New Syncfusion.Windows.Forms.Tools.ActiveStateCollection()
        Dim InactiveStateCollection111 As Syncfusion.Windows.Forms.Tools.InactiveStateCollection = New Syncfusion.Windows.Forms.Tools.InactiveStateCollection()
        Dim SliderCollection111 As Syncfusion.Windows.Forms.Tools.SliderCollection = New Syncfusion.Windows.Forms.Tools.SliderCollection()
        Dim ActiveStateCollection112 As Syncfusion.Windows.Forms.Tools.ActiveStateCollection = New Syncfusion.Windows.Forms.Tools.ActiveStateCollection()
        Dim InactiveStateCollection112 As Syncfusion.Windows.Forms.Tools.InactiveStateCollection = New Syncfusion.Windows.Forms.Tools.InactiveStateCollection()
        Dim SliderCollection112 As Syncfusion.Windows.Forms.Tools.SliderCollection = New Syncfusion.Windows.Forms.Tools.SliderCollection()
        Dim ActiveStateCollection113 As Syncfusion.Windows.Forms.Tools.ActiveStateCollection = New Syncfusion.Windows.Forms.Tools.ActiveStateCollection()
        Dim InactiveStateCollection113 As Syncfusion.Windows.Forms.Tools.InactiveStateCollection = New Syncfusion.Windows.Forms.Tools.InactiveStateCollection()
        Dim SliderCollection113 As Syncfusion.Windows.Forms.Tools.SliderCollection = New Syncfusion.Windows.Forms.Tools.SliderCollection()
        Dim ActiveStateCollection114 As Syncfusion.Windows.Forms.Tools.ActiveStateCollection = New Syncfusion.Windows.Forms.Tools.ActiveStateCollection()
        Dim InactiveStateCollection114 As Syncfusion.Windows.Forms.Tools.InactiveStateCollection = New Syncfusion.Windows.Forms.Tools.InactiveStateCollection()
        Dim SliderCollection114 As Syncfusion.Windows.Forms.Tools.SliderCollection = New Syncfusion.Windows.Forms.Tools.SliderCollection()
        Dim ActiveStateCollection115 As Syncfusion.Windows.Forms.Tools.ActiveStateCollection = New Syncfusion.Windows.Forms.Tools.ActiveStateCollection()
        Dim InactiveStateCollection115 As Syncfusion.Windows.Forms.Tools.InactiveStateCollection = New Syncfusion.Windows.Forms.Tools.InactiveStateCollection()
        Dim SliderCollection115 As Syncfusion.Windows.Forms.Tools.SliderCollection = New Syncfusion.Windows.Forms.Tools.SliderCollection()
        Dim ActiveStateCollection116 As Syncfusion.Windows.Forms.Tools.ActiveStateCollection = New Syncfusion.Windows.Forms.Tools.ActiveStateCollection()
        Dim InactiveStateCollection116 As Syncfusion.Windows.Forms.Tools.InactiveStateCollection = New Syncfusion.Windows.Forms.Tools.InactiveStateCollection()
        Dim SliderCollection116 As Syncfusion.Windows.Forms.Tools.SliderCollection = New Syncfusion.Windows.Forms.Tools.SliderCollection()
        Dim ActiveStateCollection117 As Syncfusion.Windows.Forms.Tools.ActiveStateCollection = New Syncfusion.Windows.Forms.Tools.ActiveStateCollection()
        Dim InactiveStateCollection117 As Syncfusion.Windows.Forms.Tools.InactiveStateCollection = New Syncfusion.Windows.Forms.Tools.InactiveStateCollection()
        Dim SliderCollection117 As Syncfusion.Windows.Forms.Tools.SliderCollection = New Syncfusion.Windows.Forms.Tools.SliderCollection()
        Dim StateProperties31 As Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties = New Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties()
        Dim StateProperties32 As Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties = New Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties()
        Dim StateProperties33 As Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties = New Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties()
        Dim StateProperties34 As Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties = New Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties()
        Dim StateProperties35 As Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties = New Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties()
        Dim StateProperties36 As Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties = New Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties()
        Dim StateProperties37 As Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties = New Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties()
        Dim StateProperties38 As Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties = New Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties()
        Dim StateProperties39 As Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties = New Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties()
        Dim StateProperties40 As Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties = New Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties()
        Dim StateProperties41 As Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties = New Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties()
        Dim StateProperties42 As Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties = New Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmLicense))
        Me.BunifuCards1 = New Bunifu.Framework.UI.BunifuCards()
        Me.GunaLabel36 = New Guna.UI.WinForms.GunaLabel()
        Me.txtMaxUsers = New Guna.UI.WinForms.GunaLineTextBox()
        Me.txtClientCode = New Guna.UI.WinForms.GunaLineTextBox()
        Me.txtOfficeCode = New Guna.UI.WinForms.GunaLineTextBox()
        Me.GunaLabel2 = New Guna.UI.WinForms.GunaLabel()
        Me.GunaLabel1 = New Guna.UI.WinForms.GunaLabel()
        Me.Guna2Panel2 = New Guna.UI2.WinForms.Guna2Panel()
        Me.dtpEnd = New Syncfusion.WinForms.Input.SfDateTimeEdit()
        Me.dtpStart = New Syncfusion.WinForms.Input.SfDateTimeEdit()
        Me.GunaLabel30 = New Guna.UI.WinForms.GunaLabel()
        Me.GunaLabel3 = New Guna.UI.WinForms.GunaLabel()
        Me.txtTotalDays = New Guna.UI.WinForms.GunaLineTextBox()
        Me.txtDaysRemain = New Guna.UI.WinForms.GunaLineTextBox()
        Me.GunaLabel20 = New Guna.UI.WinForms.GunaLabel()
        Me.GunaLabel18 = New Guna.UI.WinForms.GunaLabel()
        Me.GunaLabel4 = New Guna.UI.WinForms.GunaLabel()
        Me.pnlFeaturs = New Guna.UI2.WinForms.Guna2Panel()
        Me.PB_IsRegister = New System.Windows.Forms.PictureBox()
        Me.btnDeleteReg = New Guna.UI2.WinForms.Guna2Button()
        Me.btnRigsterDoc = New Guna.UI2.WinForms.Guna2Button()
        Me.btnSave = New Guna.UI2.WinForms.Guna2Button()
        Me.tog_Collect = New Syncfusion.Windows.Forms.Tools.ToggleButton()
        Me.ToggleButton21 = New Syncfusion.Windows.Forms.Tools.ToggleButton()
        Me.tog_Income = New Syncfusion.Windows.Forms.Tools.ToggleButton()
        Me.ToggleButton20 = New Syncfusion.Windows.Forms.Tools.ToggleButton()
        Me.tog_FileSystem = New Syncfusion.Windows.Forms.Tools.ToggleButton()
        Me.tog_Payroll = New Syncfusion.Windows.Forms.Tools.ToggleButton()
        Me.ToggleButton19 = New Syncfusion.Windows.Forms.Tools.ToggleButton()
        Me.tog_Company = New Syncfusion.Windows.Forms.Tools.ToggleButton()
        Me.ToggleButton18 = New Syncfusion.Windows.Forms.Tools.ToggleButton()
        Me.tog_Work = New Syncfusion.Windows.Forms.Tools.ToggleButton()
        Me.ToggleButton22 = New Syncfusion.Windows.Forms.Tools.ToggleButton()
        Me.ToggleButton23 = New Syncfusion.Windows.Forms.Tools.ToggleButton()
        Me.ToggleButton17 = New Syncfusion.Windows.Forms.Tools.ToggleButton()
        Me.tog_Outcome = New Syncfusion.Windows.Forms.Tools.ToggleButton()
        Me.ToggleButton16 = New Syncfusion.Windows.Forms.Tools.ToggleButton()
        Me.tog_Dashboard = New Syncfusion.Windows.Forms.Tools.ToggleButton()
        Me.tog_Accounting = New Syncfusion.Windows.Forms.Tools.ToggleButton()
        Me.tog_DocSearch = New Syncfusion.Windows.Forms.Tools.ToggleButton()
        Me.tog_OnlineFTP = New Syncfusion.Windows.Forms.Tools.ToggleButton()
        Me.tog_OnlineDB = New Syncfusion.Windows.Forms.Tools.ToggleButton()
        Me.tog_AutoBackup = New Syncfusion.Windows.Forms.Tools.ToggleButton()
        Me.ToggleButton15 = New Syncfusion.Windows.Forms.Tools.ToggleButton()
        Me.tog_CaseCustom = New Syncfusion.Windows.Forms.Tools.ToggleButton()
        Me.GunaLabel7 = New Guna.UI.WinForms.GunaLabel()
        Me.GunaLabel12 = New Guna.UI.WinForms.GunaLabel()
        Me.GunaLabel11 = New Guna.UI.WinForms.GunaLabel()
        Me.GunaLabel19 = New Guna.UI.WinForms.GunaLabel()
        Me.GunaLabel15 = New Guna.UI.WinForms.GunaLabel()
        Me.GunaLabel14 = New Guna.UI.WinForms.GunaLabel()
        Me.GunaLabel16 = New Guna.UI.WinForms.GunaLabel()
        Me.GunaLabel28 = New Guna.UI.WinForms.GunaLabel()
        Me.GunaLabel29 = New Guna.UI.WinForms.GunaLabel()
        Me.GunaLabel13 = New Guna.UI.WinForms.GunaLabel()
        Me.GunaLabel27 = New Guna.UI.WinForms.GunaLabel()
        Me.GunaLabel26 = New Guna.UI.WinForms.GunaLabel()
        Me.GunaLabel25 = New Guna.UI.WinForms.GunaLabel()
        Me.GunaLabel24 = New Guna.UI.WinForms.GunaLabel()
        Me.GunaLabel23 = New Guna.UI.WinForms.GunaLabel()
        Me.GunaLabel22 = New Guna.UI.WinForms.GunaLabel()
        Me.GunaLabel21 = New Guna.UI.WinForms.GunaLabel()
        Me.GunaLabel10 = New Guna.UI.WinForms.GunaLabel()
        Me.GunaLabel9 = New Guna.UI.WinForms.GunaLabel()
        Me.GunaLabel8 = New Guna.UI.WinForms.GunaLabel()
        Me.GunaLabel17 = New Guna.UI.WinForms.GunaLabel()
        Me.GunaLabel6 = New Guna.UI.WinForms.GunaLabel()
        Me.GunaLabel5 = New Guna.UI.WinForms.GunaLabel()
        Me.txtServerSizeLimit = New Guna.UI.WinForms.GunaLineTextBox()
        Me.GunaLabel31 = New Guna.UI.WinForms.GunaLabel()
        Me.GunaLabel32 = New Guna.UI.WinForms.GunaLabel()
        Me.txtMachineID = New NorreNor.ctrTextBox()
        Me.GunaLabel33 = New Guna.UI.WinForms.GunaLabel()
        Me.txtSavedMachineID = New NorreNor.ctrTextBox()
        Me.GunaLabel34 = New Guna.UI.WinForms.GunaLabel()
        Me.GunaLabel35 = New Guna.UI.WinForms.GunaLabel()
        Me.txtVersion = New NorreNor.ctrTextBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Guna2Panel1.SuspendLayout()
        Me.BunifuCards1.SuspendLayout()
        Me.Guna2Panel2.SuspendLayout()
        Me.pnlFeaturs.SuspendLayout()
        CType(Me.PB_IsRegister, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tog_Collect, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ToggleButton21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tog_Income, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ToggleButton20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tog_FileSystem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tog_Payroll, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ToggleButton19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tog_Company, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ToggleButton18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tog_Work, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ToggleButton22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ToggleButton23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ToggleButton17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tog_Outcome, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ToggleButton16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tog_Dashboard, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tog_Accounting, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tog_DocSearch, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tog_OnlineFTP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tog_OnlineDB, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tog_AutoBackup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ToggleButton15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tog_CaseCustom, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Guna2Panel1
        '
        Me.Guna2Panel1.Controls.Add(Me.PictureBox1)
        Me.Guna2Panel1.Controls.Add(Me.txtSavedMachineID)
        Me.Guna2Panel1.Controls.Add(Me.txtVersion)
        Me.Guna2Panel1.Controls.Add(Me.txtMachineID)
        Me.Guna2Panel1.Controls.Add(Me.pnlFeaturs)
        Me.Guna2Panel1.Controls.Add(Me.GunaLabel4)
        Me.Guna2Panel1.Controls.Add(Me.Guna2Panel2)
        Me.Guna2Panel1.Controls.Add(Me.GunaLabel32)
        Me.Guna2Panel1.Controls.Add(Me.GunaLabel31)
        Me.Guna2Panel1.Controls.Add(Me.GunaLabel34)
        Me.Guna2Panel1.Controls.Add(Me.GunaLabel35)
        Me.Guna2Panel1.Controls.Add(Me.GunaLabel33)
        Me.Guna2Panel1.Controls.Add(Me.BunifuCards1)
        Me.Guna2Panel1.Controls.Add(Me.txtServerSizeLimit)
        Me.Guna2Panel1.ShadowDecoration.Parent = Me.Guna2Panel1
        Me.Guna2Panel1.Size = New System.Drawing.Size(828, 522)
        Me.Guna2Panel1.Controls.SetChildIndex(Me.txtServerSizeLimit, 0)
        Me.Guna2Panel1.Controls.SetChildIndex(Me.BunifuCards1, 0)
        Me.Guna2Panel1.Controls.SetChildIndex(Me.GunaLabel33, 0)
        Me.Guna2Panel1.Controls.SetChildIndex(Me.GunaLabel35, 0)
        Me.Guna2Panel1.Controls.SetChildIndex(Me.GunaLabel34, 0)
        Me.Guna2Panel1.Controls.SetChildIndex(Me.GunaLabel31, 0)
        Me.Guna2Panel1.Controls.SetChildIndex(Me.GunaLabel32, 0)
        Me.Guna2Panel1.Controls.SetChildIndex(Me.Guna2Panel2, 0)
        Me.Guna2Panel1.Controls.SetChildIndex(Me.GunaLabel4, 0)
        Me.Guna2Panel1.Controls.SetChildIndex(Me.pnlFeaturs, 0)
        Me.Guna2Panel1.Controls.SetChildIndex(Me.txtMachineID, 0)
        Me.Guna2Panel1.Controls.SetChildIndex(Me.txtVersion, 0)
        Me.Guna2Panel1.Controls.SetChildIndex(Me.txtSavedMachineID, 0)
        Me.Guna2Panel1.Controls.SetChildIndex(Me.PictureBox1, 0)
        '
        'BunifuCards1
        '
        Me.BunifuCards1.BackColor = System.Drawing.Color.White
        Me.BunifuCards1.BorderRadius = 5
        Me.BunifuCards1.BottomSahddow = True
        Me.BunifuCards1.color = System.Drawing.Color.Tomato
        Me.BunifuCards1.Controls.Add(Me.GunaLabel36)
        Me.BunifuCards1.Controls.Add(Me.txtMaxUsers)
        Me.BunifuCards1.Controls.Add(Me.txtClientCode)
        Me.BunifuCards1.Controls.Add(Me.txtOfficeCode)
        Me.BunifuCards1.Controls.Add(Me.GunaLabel2)
        Me.BunifuCards1.Controls.Add(Me.GunaLabel1)
        Me.BunifuCards1.LeftSahddow = False
        Me.BunifuCards1.Location = New System.Drawing.Point(12, 28)
        Me.BunifuCards1.Name = "BunifuCards1"
        Me.BunifuCards1.RightSahddow = True
        Me.BunifuCards1.ShadowDepth = 20
        Me.BunifuCards1.Size = New System.Drawing.Size(798, 58)
        Me.BunifuCards1.TabIndex = 0
        '
        'GunaLabel36
        '
        Me.GunaLabel36.AutoSize = True
        Me.GunaLabel36.Font = New System.Drawing.Font("Segoe UI", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GunaLabel36.ForeColor = System.Drawing.Color.DarkBlue
        Me.GunaLabel36.Location = New System.Drawing.Point(585, 31)
        Me.GunaLabel36.Name = "GunaLabel36"
        Me.GunaLabel36.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.GunaLabel36.Size = New System.Drawing.Size(86, 20)
        Me.GunaLabel36.TabIndex = 2
        Me.GunaLabel36.Text = "Max Users:"
        '
        'txtMaxUsers
        '
        Me.txtMaxUsers.BackColor = System.Drawing.Color.White
        Me.txtMaxUsers.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtMaxUsers.FocusedLineColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(88, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtMaxUsers.Font = New System.Drawing.Font("Segoe UI", 11.0!, System.Drawing.FontStyle.Bold)
        Me.txtMaxUsers.ForeColor = System.Drawing.Color.OrangeRed
        Me.txtMaxUsers.LineColor = System.Drawing.Color.Gainsboro
        Me.txtMaxUsers.LineSize = 1
        Me.txtMaxUsers.Location = New System.Drawing.Point(714, 23)
        Me.txtMaxUsers.Name = "txtMaxUsers"
        Me.txtMaxUsers.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtMaxUsers.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtMaxUsers.SelectedText = ""
        Me.txtMaxUsers.Size = New System.Drawing.Size(50, 30)
        Me.txtMaxUsers.TabIndex = 3
        Me.txtMaxUsers.Text = "0"
        '
        'txtClientCode
        '
        Me.txtClientCode.BackColor = System.Drawing.Color.White
        Me.txtClientCode.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtClientCode.FocusedLineColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(88, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtClientCode.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold)
        Me.txtClientCode.ForeColor = System.Drawing.Color.LightSeaGreen
        Me.txtClientCode.LineColor = System.Drawing.Color.Gainsboro
        Me.txtClientCode.LineSize = 2
        Me.txtClientCode.Location = New System.Drawing.Point(399, 21)
        Me.txtClientCode.Name = "txtClientCode"
        Me.txtClientCode.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtClientCode.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtClientCode.SelectedText = ""
        Me.txtClientCode.Size = New System.Drawing.Size(160, 32)
        Me.txtClientCode.TabIndex = 1
        Me.txtClientCode.Text = "0"
        '
        'txtOfficeCode
        '
        Me.txtOfficeCode.BackColor = System.Drawing.Color.White
        Me.txtOfficeCode.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtOfficeCode.FocusedLineColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(88, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtOfficeCode.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold)
        Me.txtOfficeCode.ForeColor = System.Drawing.Color.LightSeaGreen
        Me.txtOfficeCode.LineColor = System.Drawing.Color.Gainsboro
        Me.txtOfficeCode.LineSize = 2
        Me.txtOfficeCode.Location = New System.Drawing.Point(116, 18)
        Me.txtOfficeCode.Name = "txtOfficeCode"
        Me.txtOfficeCode.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtOfficeCode.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtOfficeCode.SelectedText = ""
        Me.txtOfficeCode.Size = New System.Drawing.Size(160, 32)
        Me.txtOfficeCode.TabIndex = 1
        Me.txtOfficeCode.Text = "0"
        '
        'GunaLabel2
        '
        Me.GunaLabel2.AutoSize = True
        Me.GunaLabel2.Font = New System.Drawing.Font("Segoe UI", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GunaLabel2.Location = New System.Drawing.Point(320, 30)
        Me.GunaLabel2.Name = "GunaLabel2"
        Me.GunaLabel2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.GunaLabel2.Size = New System.Drawing.Size(73, 20)
        Me.GunaLabel2.TabIndex = 1
        Me.GunaLabel2.Text = "Client ID:"
        '
        'GunaLabel1
        '
        Me.GunaLabel1.AutoSize = True
        Me.GunaLabel1.Font = New System.Drawing.Font("Segoe UI", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GunaLabel1.Location = New System.Drawing.Point(6, 26)
        Me.GunaLabel1.Name = "GunaLabel1"
        Me.GunaLabel1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.GunaLabel1.Size = New System.Drawing.Size(75, 20)
        Me.GunaLabel1.TabIndex = 1
        Me.GunaLabel1.Text = "Office ID:"
        '
        'Guna2Panel2
        '
        Me.Guna2Panel2.Controls.Add(Me.dtpEnd)
        Me.Guna2Panel2.Controls.Add(Me.dtpStart)
        Me.Guna2Panel2.Controls.Add(Me.GunaLabel30)
        Me.Guna2Panel2.Controls.Add(Me.GunaLabel3)
        Me.Guna2Panel2.Controls.Add(Me.txtTotalDays)
        Me.Guna2Panel2.Controls.Add(Me.txtDaysRemain)
        Me.Guna2Panel2.Controls.Add(Me.GunaLabel20)
        Me.Guna2Panel2.Controls.Add(Me.GunaLabel18)
        Me.Guna2Panel2.Location = New System.Drawing.Point(12, 92)
        Me.Guna2Panel2.Name = "Guna2Panel2"
        Me.Guna2Panel2.ShadowDecoration.Parent = Me.Guna2Panel2
        Me.Guna2Panel2.Size = New System.Drawing.Size(798, 62)
        Me.Guna2Panel2.TabIndex = 1
        '
        'dtpEnd
        '
        Me.dtpEnd.DropDownPopupAlignment = Syncfusion.WinForms.Input.Enums.DropDownPopupAlignment.Right
        Me.dtpEnd.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.dtpEnd.Location = New System.Drawing.Point(657, 20)
        Me.dtpEnd.Name = "dtpEnd"
        Me.dtpEnd.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.dtpEnd.Size = New System.Drawing.Size(120, 32)
        Me.dtpEnd.TabIndex = 2
        '
        'dtpStart
        '
        Me.dtpStart.DropDownPopupAlignment = Syncfusion.WinForms.Input.Enums.DropDownPopupAlignment.Right
        Me.dtpStart.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.dtpStart.Location = New System.Drawing.Point(463, 20)
        Me.dtpStart.Name = "dtpStart"
        Me.dtpStart.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.dtpStart.Size = New System.Drawing.Size(120, 32)
        Me.dtpStart.TabIndex = 2
        '
        'GunaLabel30
        '
        Me.GunaLabel30.AutoSize = True
        Me.GunaLabel30.Font = New System.Drawing.Font("Segoe UI", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GunaLabel30.ForeColor = System.Drawing.Color.SaddleBrown
        Me.GunaLabel30.Location = New System.Drawing.Point(185, 20)
        Me.GunaLabel30.Name = "GunaLabel30"
        Me.GunaLabel30.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.GunaLabel30.Size = New System.Drawing.Size(24, 20)
        Me.GunaLabel30.TabIndex = 1
        Me.GunaLabel30.Text = "of"
        '
        'GunaLabel3
        '
        Me.GunaLabel3.AutoSize = True
        Me.GunaLabel3.Font = New System.Drawing.Font("Segoe UI", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GunaLabel3.ForeColor = System.Drawing.Color.DarkOrange
        Me.GunaLabel3.Location = New System.Drawing.Point(6, 20)
        Me.GunaLabel3.Name = "GunaLabel3"
        Me.GunaLabel3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.GunaLabel3.Size = New System.Drawing.Size(107, 20)
        Me.GunaLabel3.TabIndex = 1
        Me.GunaLabel3.Text = "Days Remains"
        '
        'txtTotalDays
        '
        Me.txtTotalDays.BackColor = System.Drawing.Color.White
        Me.txtTotalDays.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtTotalDays.FocusedLineColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(88, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtTotalDays.Font = New System.Drawing.Font("Segoe UI", 11.0!, System.Drawing.FontStyle.Bold)
        Me.txtTotalDays.ForeColor = System.Drawing.Color.LightSeaGreen
        Me.txtTotalDays.LineColor = System.Drawing.Color.Gainsboro
        Me.txtTotalDays.LineSize = 1
        Me.txtTotalDays.Location = New System.Drawing.Point(215, 16)
        Me.txtTotalDays.Name = "txtTotalDays"
        Me.txtTotalDays.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtTotalDays.ReadOnly = True
        Me.txtTotalDays.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtTotalDays.SelectedText = ""
        Me.txtTotalDays.Size = New System.Drawing.Size(61, 30)
        Me.txtTotalDays.TabIndex = 1
        Me.txtTotalDays.Text = "36500"
        '
        'txtDaysRemain
        '
        Me.txtDaysRemain.BackColor = System.Drawing.Color.White
        Me.txtDaysRemain.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtDaysRemain.FocusedLineColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(88, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtDaysRemain.Font = New System.Drawing.Font("Segoe UI", 11.0!, System.Drawing.FontStyle.Bold)
        Me.txtDaysRemain.ForeColor = System.Drawing.Color.OrangeRed
        Me.txtDaysRemain.LineColor = System.Drawing.Color.Gainsboro
        Me.txtDaysRemain.LineSize = 1
        Me.txtDaysRemain.Location = New System.Drawing.Point(119, 16)
        Me.txtDaysRemain.Name = "txtDaysRemain"
        Me.txtDaysRemain.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtDaysRemain.ReadOnly = True
        Me.txtDaysRemain.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtDaysRemain.SelectedText = ""
        Me.txtDaysRemain.Size = New System.Drawing.Size(61, 30)
        Me.txtDaysRemain.TabIndex = 1
        Me.txtDaysRemain.Text = "36500"
        '
        'GunaLabel20
        '
        Me.GunaLabel20.AutoSize = True
        Me.GunaLabel20.Font = New System.Drawing.Font("Segoe UI", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GunaLabel20.Location = New System.Drawing.Point(612, 22)
        Me.GunaLabel20.Name = "GunaLabel20"
        Me.GunaLabel20.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.GunaLabel20.Size = New System.Drawing.Size(39, 20)
        Me.GunaLabel20.TabIndex = 1
        Me.GunaLabel20.Text = "End:"
        '
        'GunaLabel18
        '
        Me.GunaLabel18.AutoSize = True
        Me.GunaLabel18.Font = New System.Drawing.Font("Segoe UI", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GunaLabel18.Location = New System.Drawing.Point(410, 24)
        Me.GunaLabel18.Name = "GunaLabel18"
        Me.GunaLabel18.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.GunaLabel18.Size = New System.Drawing.Size(47, 20)
        Me.GunaLabel18.TabIndex = 1
        Me.GunaLabel18.Text = "Start:"
        '
        'GunaLabel4
        '
        Me.GunaLabel4.AutoSize = True
        Me.GunaLabel4.Font = New System.Drawing.Font("Verdana", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GunaLabel4.ForeColor = System.Drawing.Color.Fuchsia
        Me.GunaLabel4.Location = New System.Drawing.Point(14, 168)
        Me.GunaLabel4.Name = "GunaLabel4"
        Me.GunaLabel4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.GunaLabel4.Size = New System.Drawing.Size(112, 23)
        Me.GunaLabel4.TabIndex = 1
        Me.GunaLabel4.Text = "Features:"
        '
        'pnlFeaturs
        '
        Me.pnlFeaturs.Controls.Add(Me.PB_IsRegister)
        Me.pnlFeaturs.Controls.Add(Me.btnDeleteReg)
        Me.pnlFeaturs.Controls.Add(Me.btnRigsterDoc)
        Me.pnlFeaturs.Controls.Add(Me.btnSave)
        Me.pnlFeaturs.Controls.Add(Me.tog_Collect)
        Me.pnlFeaturs.Controls.Add(Me.ToggleButton21)
        Me.pnlFeaturs.Controls.Add(Me.tog_Income)
        Me.pnlFeaturs.Controls.Add(Me.ToggleButton20)
        Me.pnlFeaturs.Controls.Add(Me.tog_FileSystem)
        Me.pnlFeaturs.Controls.Add(Me.tog_Payroll)
        Me.pnlFeaturs.Controls.Add(Me.ToggleButton19)
        Me.pnlFeaturs.Controls.Add(Me.tog_Company)
        Me.pnlFeaturs.Controls.Add(Me.ToggleButton18)
        Me.pnlFeaturs.Controls.Add(Me.tog_Work)
        Me.pnlFeaturs.Controls.Add(Me.ToggleButton22)
        Me.pnlFeaturs.Controls.Add(Me.ToggleButton23)
        Me.pnlFeaturs.Controls.Add(Me.ToggleButton17)
        Me.pnlFeaturs.Controls.Add(Me.tog_Outcome)
        Me.pnlFeaturs.Controls.Add(Me.ToggleButton16)
        Me.pnlFeaturs.Controls.Add(Me.tog_Dashboard)
        Me.pnlFeaturs.Controls.Add(Me.tog_Accounting)
        Me.pnlFeaturs.Controls.Add(Me.tog_DocSearch)
        Me.pnlFeaturs.Controls.Add(Me.tog_OnlineFTP)
        Me.pnlFeaturs.Controls.Add(Me.tog_OnlineDB)
        Me.pnlFeaturs.Controls.Add(Me.tog_AutoBackup)
        Me.pnlFeaturs.Controls.Add(Me.ToggleButton15)
        Me.pnlFeaturs.Controls.Add(Me.tog_CaseCustom)
        Me.pnlFeaturs.Controls.Add(Me.GunaLabel7)
        Me.pnlFeaturs.Controls.Add(Me.GunaLabel12)
        Me.pnlFeaturs.Controls.Add(Me.GunaLabel11)
        Me.pnlFeaturs.Controls.Add(Me.GunaLabel19)
        Me.pnlFeaturs.Controls.Add(Me.GunaLabel15)
        Me.pnlFeaturs.Controls.Add(Me.GunaLabel14)
        Me.pnlFeaturs.Controls.Add(Me.GunaLabel16)
        Me.pnlFeaturs.Controls.Add(Me.GunaLabel28)
        Me.pnlFeaturs.Controls.Add(Me.GunaLabel29)
        Me.pnlFeaturs.Controls.Add(Me.GunaLabel13)
        Me.pnlFeaturs.Controls.Add(Me.GunaLabel27)
        Me.pnlFeaturs.Controls.Add(Me.GunaLabel26)
        Me.pnlFeaturs.Controls.Add(Me.GunaLabel25)
        Me.pnlFeaturs.Controls.Add(Me.GunaLabel24)
        Me.pnlFeaturs.Controls.Add(Me.GunaLabel23)
        Me.pnlFeaturs.Controls.Add(Me.GunaLabel22)
        Me.pnlFeaturs.Controls.Add(Me.GunaLabel21)
        Me.pnlFeaturs.Controls.Add(Me.GunaLabel10)
        Me.pnlFeaturs.Controls.Add(Me.GunaLabel9)
        Me.pnlFeaturs.Controls.Add(Me.GunaLabel8)
        Me.pnlFeaturs.Controls.Add(Me.GunaLabel17)
        Me.pnlFeaturs.Controls.Add(Me.GunaLabel6)
        Me.pnlFeaturs.Controls.Add(Me.GunaLabel5)
        Me.pnlFeaturs.Location = New System.Drawing.Point(12, 196)
        Me.pnlFeaturs.Name = "pnlFeaturs"
        Me.pnlFeaturs.ShadowDecoration.Parent = Me.pnlFeaturs
        Me.pnlFeaturs.Size = New System.Drawing.Size(798, 315)
        Me.pnlFeaturs.TabIndex = 2
        '
        'PB_IsRegister
        '
        Me.PB_IsRegister.Image = CType(resources.GetObject("PB_IsRegister.Image"), System.Drawing.Image)
        Me.PB_IsRegister.Location = New System.Drawing.Point(540, 142)
        Me.PB_IsRegister.Name = "PB_IsRegister"
        Me.PB_IsRegister.Size = New System.Drawing.Size(37, 32)
        Me.PB_IsRegister.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PB_IsRegister.TabIndex = 4
        Me.PB_IsRegister.TabStop = False
        Me.PB_IsRegister.Visible = False
        '
        'btnDeleteReg
        '
        Me.btnDeleteReg.CheckedState.Parent = Me.btnDeleteReg
        Me.btnDeleteReg.CustomImages.Parent = Me.btnDeleteReg
        Me.btnDeleteReg.FillColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnDeleteReg.Font = New System.Drawing.Font("Segoe UI", 11.0!, System.Drawing.FontStyle.Bold)
        Me.btnDeleteReg.ForeColor = System.Drawing.Color.White
        Me.btnDeleteReg.HoverState.Parent = Me.btnDeleteReg
        Me.btnDeleteReg.Location = New System.Drawing.Point(511, 268)
        Me.btnDeleteReg.Name = "btnDeleteReg"
        Me.btnDeleteReg.ShadowDecoration.Parent = Me.btnDeleteReg
        Me.btnDeleteReg.Size = New System.Drawing.Size(98, 33)
        Me.btnDeleteReg.TabIndex = 3
        Me.btnDeleteReg.Text = "Del Register"
        '
        'btnRigsterDoc
        '
        Me.btnRigsterDoc.CheckedState.Parent = Me.btnRigsterDoc
        Me.btnRigsterDoc.CustomImages.Parent = Me.btnRigsterDoc
        Me.btnRigsterDoc.FillColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnRigsterDoc.Font = New System.Drawing.Font("Segoe UI", 11.0!, System.Drawing.FontStyle.Bold)
        Me.btnRigsterDoc.ForeColor = System.Drawing.Color.White
        Me.btnRigsterDoc.HoverState.Parent = Me.btnRigsterDoc
        Me.btnRigsterDoc.Location = New System.Drawing.Point(511, 142)
        Me.btnRigsterDoc.Name = "btnRigsterDoc"
        Me.btnRigsterDoc.ShadowDecoration.Parent = Me.btnRigsterDoc
        Me.btnRigsterDoc.Size = New System.Drawing.Size(72, 33)
        Me.btnRigsterDoc.TabIndex = 3
        Me.btnRigsterDoc.Text = "Register"
        '
        'btnSave
        '
        Me.btnSave.CheckedState.Parent = Me.btnSave
        Me.btnSave.CustomImages.Parent = Me.btnSave
        Me.btnSave.Font = New System.Drawing.Font("Segoe UI", 11.0!, System.Drawing.FontStyle.Bold)
        Me.btnSave.ForeColor = System.Drawing.Color.White
        Me.btnSave.HoverState.Parent = Me.btnSave
        Me.btnSave.Location = New System.Drawing.Point(714, 270)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.ShadowDecoration.Parent = Me.btnSave
        Me.btnSave.Size = New System.Drawing.Size(72, 33)
        Me.btnSave.TabIndex = 3
        Me.btnSave.Text = "SAVE"
        '
        'tog_Collect
        '
        ActiveStateCollection95.BackColor = System.Drawing.Color.LimeGreen
        ActiveStateCollection95.HoverColor = System.Drawing.Color.MediumSeaGreen
        ActiveStateCollection95.Text = "ON"
        Me.tog_Collect.ActiveState = ActiveStateCollection95
        Me.tog_Collect.Cursor = System.Windows.Forms.Cursors.Hand
        Me.tog_Collect.Enabled = False
        Me.tog_Collect.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold)
        Me.tog_Collect.ForeColor = System.Drawing.Color.Black
        InactiveStateCollection95.BackColor = System.Drawing.Color.Tomato
        InactiveStateCollection95.ForeColor = System.Drawing.Color.White
        InactiveStateCollection95.HoverColor = System.Drawing.Color.Salmon
        InactiveStateCollection95.Text = "OFF"
        Me.tog_Collect.InactiveState = InactiveStateCollection95
        Me.tog_Collect.Location = New System.Drawing.Point(419, 246)
        Me.tog_Collect.MinimumSize = New System.Drawing.Size(52, 20)
        Me.tog_Collect.Name = "tog_Collect"
        Me.tog_Collect.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.tog_Collect.Size = New System.Drawing.Size(73, 28)
        SliderCollection95.InactiveBackColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(150, Byte), Integer), CType(CType(150, Byte), Integer))
        SliderCollection95.Width = 20
        Me.tog_Collect.Slider = SliderCollection95
        Me.tog_Collect.TabIndex = 2
        Me.tog_Collect.Text = "ToggleButton1"
        Me.tog_Collect.ThemeName = "Default"
        Me.tog_Collect.ThemeStyle.BorderThickness = 1
        Me.tog_Collect.ThemeStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        '
        'ToggleButton21
        '
        ActiveStateCollection96.BackColor = System.Drawing.Color.LimeGreen
        ActiveStateCollection96.HoverColor = System.Drawing.Color.MediumSeaGreen
        ActiveStateCollection96.Text = "ON"
        Me.ToggleButton21.ActiveState = ActiveStateCollection96
        Me.ToggleButton21.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ToggleButton21.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold)
        Me.ToggleButton21.ForeColor = System.Drawing.Color.Black
        InactiveStateCollection96.BackColor = System.Drawing.Color.Tomato
        InactiveStateCollection96.ForeColor = System.Drawing.Color.White
        InactiveStateCollection96.HoverColor = System.Drawing.Color.Salmon
        InactiveStateCollection96.Text = "OFF"
        Me.ToggleButton21.InactiveState = InactiveStateCollection96
        Me.ToggleButton21.Location = New System.Drawing.Point(121, 184)
        Me.ToggleButton21.MinimumSize = New System.Drawing.Size(52, 20)
        Me.ToggleButton21.Name = "ToggleButton21"
        Me.ToggleButton21.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ToggleButton21.Size = New System.Drawing.Size(73, 28)
        SliderCollection96.InactiveBackColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(150, Byte), Integer), CType(CType(150, Byte), Integer))
        SliderCollection96.Width = 20
        Me.ToggleButton21.Slider = SliderCollection96
        Me.ToggleButton21.TabIndex = 2
        Me.ToggleButton21.Text = "ToggleButton1"
        Me.ToggleButton21.ThemeName = "Default"
        Me.ToggleButton21.ThemeStyle.BorderThickness = 1
        Me.ToggleButton21.ThemeStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.ToggleButton21.ToggleState = Syncfusion.Windows.Forms.Tools.ToggleButtonState.Active
        '
        'tog_Income
        '
        ActiveStateCollection97.BackColor = System.Drawing.Color.LimeGreen
        ActiveStateCollection97.HoverColor = System.Drawing.Color.MediumSeaGreen
        ActiveStateCollection97.Text = "ON"
        Me.tog_Income.ActiveState = ActiveStateCollection97
        Me.tog_Income.Cursor = System.Windows.Forms.Cursors.Hand
        Me.tog_Income.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold)
        Me.tog_Income.ForeColor = System.Drawing.Color.Black
        InactiveStateCollection97.BackColor = System.Drawing.Color.Tomato
        InactiveStateCollection97.ForeColor = System.Drawing.Color.White
        InactiveStateCollection97.HoverColor = System.Drawing.Color.Salmon
        InactiveStateCollection97.Text = "OFF"
        Me.tog_Income.InactiveState = InactiveStateCollection97
        Me.tog_Income.Location = New System.Drawing.Point(419, 150)
        Me.tog_Income.MinimumSize = New System.Drawing.Size(52, 20)
        Me.tog_Income.Name = "tog_Income"
        Me.tog_Income.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.tog_Income.Size = New System.Drawing.Size(73, 28)
        SliderCollection97.InactiveBackColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(150, Byte), Integer), CType(CType(150, Byte), Integer))
        SliderCollection97.Width = 20
        Me.tog_Income.Slider = SliderCollection97
        Me.tog_Income.TabIndex = 2
        Me.tog_Income.Text = "ToggleButton1"
        Me.tog_Income.ThemeName = "Default"
        Me.tog_Income.ThemeStyle.BorderThickness = 1
        Me.tog_Income.ThemeStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        '
        'ToggleButton20
        '
        ActiveStateCollection98.BackColor = System.Drawing.Color.LimeGreen
        ActiveStateCollection98.HoverColor = System.Drawing.Color.MediumSeaGreen
        ActiveStateCollection98.Text = "ON"
        Me.ToggleButton20.ActiveState = ActiveStateCollection98
        Me.ToggleButton20.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ToggleButton20.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold)
        Me.ToggleButton20.ForeColor = System.Drawing.Color.Black
        InactiveStateCollection98.BackColor = System.Drawing.Color.Tomato
        InactiveStateCollection98.ForeColor = System.Drawing.Color.White
        InactiveStateCollection98.HoverColor = System.Drawing.Color.Salmon
        InactiveStateCollection98.Text = "OFF"
        Me.ToggleButton20.InactiveState = InactiveStateCollection98
        Me.ToggleButton20.Location = New System.Drawing.Point(121, 87)
        Me.ToggleButton20.MinimumSize = New System.Drawing.Size(52, 20)
        Me.ToggleButton20.Name = "ToggleButton20"
        Me.ToggleButton20.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ToggleButton20.Size = New System.Drawing.Size(73, 28)
        SliderCollection98.InactiveBackColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(150, Byte), Integer), CType(CType(150, Byte), Integer))
        SliderCollection98.Width = 20
        Me.ToggleButton20.Slider = SliderCollection98
        Me.ToggleButton20.TabIndex = 2
        Me.ToggleButton20.Text = "ToggleButton1"
        Me.ToggleButton20.ThemeName = "Default"
        Me.ToggleButton20.ThemeStyle.BorderThickness = 1
        Me.ToggleButton20.ThemeStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.ToggleButton20.ToggleState = Syncfusion.Windows.Forms.Tools.ToggleButtonState.Active
        '
        'tog_FileSystem
        '
        ActiveStateCollection99.BackColor = System.Drawing.Color.LimeGreen
        ActiveStateCollection99.HoverColor = System.Drawing.Color.MediumSeaGreen
        ActiveStateCollection99.Text = "ON"
        Me.tog_FileSystem.ActiveState = ActiveStateCollection99
        Me.tog_FileSystem.Cursor = System.Windows.Forms.Cursors.Hand
        Me.tog_FileSystem.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold)
        Me.tog_FileSystem.ForeColor = System.Drawing.Color.Black
        InactiveStateCollection99.BackColor = System.Drawing.Color.Tomato
        InactiveStateCollection99.ForeColor = System.Drawing.Color.White
        InactiveStateCollection99.HoverColor = System.Drawing.Color.Salmon
        InactiveStateCollection99.Text = "OFF"
        Me.tog_FileSystem.InactiveState = InactiveStateCollection99
        Me.tog_FileSystem.Location = New System.Drawing.Point(713, 53)
        Me.tog_FileSystem.MinimumSize = New System.Drawing.Size(52, 20)
        Me.tog_FileSystem.Name = "tog_FileSystem"
        Me.tog_FileSystem.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.tog_FileSystem.Size = New System.Drawing.Size(73, 28)
        SliderCollection99.InactiveBackColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(150, Byte), Integer), CType(CType(150, Byte), Integer))
        SliderCollection99.Width = 20
        Me.tog_FileSystem.Slider = SliderCollection99
        Me.tog_FileSystem.TabIndex = 2
        Me.tog_FileSystem.Text = "ToggleButton1"
        Me.tog_FileSystem.ThemeName = "Default"
        Me.tog_FileSystem.ThemeStyle.BorderThickness = 1
        Me.tog_FileSystem.ThemeStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        '
        'tog_Payroll
        '
        ActiveStateCollection100.BackColor = System.Drawing.Color.LimeGreen
        ActiveStateCollection100.HoverColor = System.Drawing.Color.MediumSeaGreen
        ActiveStateCollection100.Text = "ON"
        Me.tog_Payroll.ActiveState = ActiveStateCollection100
        Me.tog_Payroll.Cursor = System.Windows.Forms.Cursors.Hand
        Me.tog_Payroll.Enabled = False
        Me.tog_Payroll.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold)
        Me.tog_Payroll.ForeColor = System.Drawing.Color.Black
        InactiveStateCollection100.BackColor = System.Drawing.Color.Tomato
        InactiveStateCollection100.ForeColor = System.Drawing.Color.White
        InactiveStateCollection100.HoverColor = System.Drawing.Color.Salmon
        InactiveStateCollection100.Text = "OFF"
        Me.tog_Payroll.InactiveState = InactiveStateCollection100
        Me.tog_Payroll.Location = New System.Drawing.Point(419, 214)
        Me.tog_Payroll.MinimumSize = New System.Drawing.Size(52, 20)
        Me.tog_Payroll.Name = "tog_Payroll"
        Me.tog_Payroll.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.tog_Payroll.Size = New System.Drawing.Size(73, 28)
        SliderCollection100.InactiveBackColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(150, Byte), Integer), CType(CType(150, Byte), Integer))
        SliderCollection100.Width = 20
        Me.tog_Payroll.Slider = SliderCollection100
        Me.tog_Payroll.TabIndex = 2
        Me.tog_Payroll.Text = "ToggleButton1"
        Me.tog_Payroll.ThemeName = "Default"
        Me.tog_Payroll.ThemeStyle.BorderThickness = 1
        Me.tog_Payroll.ThemeStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        '
        'ToggleButton19
        '
        ActiveStateCollection101.BackColor = System.Drawing.Color.LimeGreen
        ActiveStateCollection101.HoverColor = System.Drawing.Color.MediumSeaGreen
        ActiveStateCollection101.Text = "ON"
        Me.ToggleButton19.ActiveState = ActiveStateCollection101
        Me.ToggleButton19.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ToggleButton19.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold)
        Me.ToggleButton19.ForeColor = System.Drawing.Color.Black
        InactiveStateCollection101.BackColor = System.Drawing.Color.Tomato
        InactiveStateCollection101.ForeColor = System.Drawing.Color.White
        InactiveStateCollection101.HoverColor = System.Drawing.Color.Salmon
        InactiveStateCollection101.Text = "OFF"
        Me.ToggleButton19.InactiveState = InactiveStateCollection101
        Me.ToggleButton19.Location = New System.Drawing.Point(121, 151)
        Me.ToggleButton19.MinimumSize = New System.Drawing.Size(52, 20)
        Me.ToggleButton19.Name = "ToggleButton19"
        Me.ToggleButton19.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ToggleButton19.Size = New System.Drawing.Size(73, 28)
        SliderCollection101.InactiveBackColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(150, Byte), Integer), CType(CType(150, Byte), Integer))
        SliderCollection101.Width = 20
        Me.ToggleButton19.Slider = SliderCollection101
        Me.ToggleButton19.TabIndex = 2
        Me.ToggleButton19.Text = "ToggleButton1"
        Me.ToggleButton19.ThemeName = "Default"
        Me.ToggleButton19.ThemeStyle.BorderThickness = 1
        Me.ToggleButton19.ThemeStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.ToggleButton19.ToggleState = Syncfusion.Windows.Forms.Tools.ToggleButtonState.Active
        '
        'tog_Company
        '
        ActiveStateCollection102.BackColor = System.Drawing.Color.LimeGreen
        ActiveStateCollection102.HoverColor = System.Drawing.Color.MediumSeaGreen
        ActiveStateCollection102.Text = "ON"
        Me.tog_Company.ActiveState = ActiveStateCollection102
        Me.tog_Company.Cursor = System.Windows.Forms.Cursors.Hand
        Me.tog_Company.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold)
        Me.tog_Company.ForeColor = System.Drawing.Color.Black
        InactiveStateCollection102.BackColor = System.Drawing.Color.Tomato
        InactiveStateCollection102.ForeColor = System.Drawing.Color.White
        InactiveStateCollection102.HoverColor = System.Drawing.Color.Salmon
        InactiveStateCollection102.Text = "OFF"
        Me.tog_Company.InactiveState = InactiveStateCollection102
        Me.tog_Company.Location = New System.Drawing.Point(419, 118)
        Me.tog_Company.MinimumSize = New System.Drawing.Size(52, 20)
        Me.tog_Company.Name = "tog_Company"
        Me.tog_Company.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.tog_Company.Size = New System.Drawing.Size(73, 28)
        SliderCollection102.InactiveBackColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(150, Byte), Integer), CType(CType(150, Byte), Integer))
        SliderCollection102.Width = 20
        Me.tog_Company.Slider = SliderCollection102
        Me.tog_Company.TabIndex = 2
        Me.tog_Company.Text = "ToggleButton1"
        Me.tog_Company.ThemeName = "Default"
        Me.tog_Company.ThemeStyle.BorderThickness = 1
        Me.tog_Company.ThemeStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        '
        'ToggleButton18
        '
        ActiveStateCollection103.BackColor = System.Drawing.Color.LimeGreen
        ActiveStateCollection103.HoverColor = System.Drawing.Color.MediumSeaGreen
        ActiveStateCollection103.Text = "ON"
        Me.ToggleButton18.ActiveState = ActiveStateCollection103
        Me.ToggleButton18.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ToggleButton18.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold)
        Me.ToggleButton18.ForeColor = System.Drawing.Color.Black
        InactiveStateCollection103.BackColor = System.Drawing.Color.Tomato
        InactiveStateCollection103.ForeColor = System.Drawing.Color.White
        InactiveStateCollection103.HoverColor = System.Drawing.Color.Salmon
        InactiveStateCollection103.Text = "OFF"
        Me.ToggleButton18.InactiveState = InactiveStateCollection103
        Me.ToggleButton18.Location = New System.Drawing.Point(121, 54)
        Me.ToggleButton18.MinimumSize = New System.Drawing.Size(52, 20)
        Me.ToggleButton18.Name = "ToggleButton18"
        Me.ToggleButton18.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ToggleButton18.Size = New System.Drawing.Size(73, 28)
        SliderCollection103.InactiveBackColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(150, Byte), Integer), CType(CType(150, Byte), Integer))
        SliderCollection103.Width = 20
        Me.ToggleButton18.Slider = SliderCollection103
        Me.ToggleButton18.TabIndex = 2
        Me.ToggleButton18.Text = "ToggleButton1"
        Me.ToggleButton18.ThemeName = "Default"
        Me.ToggleButton18.ThemeStyle.BorderThickness = 1
        Me.ToggleButton18.ThemeStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.ToggleButton18.ToggleState = Syncfusion.Windows.Forms.Tools.ToggleButtonState.Active
        '
        'tog_Work
        '
        ActiveStateCollection104.BackColor = System.Drawing.Color.LimeGreen
        ActiveStateCollection104.HoverColor = System.Drawing.Color.MediumSeaGreen
        ActiveStateCollection104.Text = "ON"
        Me.tog_Work.ActiveState = ActiveStateCollection104
        Me.tog_Work.Cursor = System.Windows.Forms.Cursors.Hand
        Me.tog_Work.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold)
        Me.tog_Work.ForeColor = System.Drawing.Color.Black
        InactiveStateCollection104.BackColor = System.Drawing.Color.Tomato
        InactiveStateCollection104.ForeColor = System.Drawing.Color.White
        InactiveStateCollection104.HoverColor = System.Drawing.Color.Salmon
        InactiveStateCollection104.Text = "OFF"
        Me.tog_Work.InactiveState = InactiveStateCollection104
        Me.tog_Work.Location = New System.Drawing.Point(419, 54)
        Me.tog_Work.MinimumSize = New System.Drawing.Size(52, 20)
        Me.tog_Work.Name = "tog_Work"
        Me.tog_Work.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.tog_Work.Size = New System.Drawing.Size(73, 28)
        SliderCollection104.InactiveBackColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(150, Byte), Integer), CType(CType(150, Byte), Integer))
        SliderCollection104.Width = 20
        Me.tog_Work.Slider = SliderCollection104
        Me.tog_Work.TabIndex = 2
        Me.tog_Work.Text = "ToggleButton1"
        Me.tog_Work.ThemeName = "Default"
        Me.tog_Work.ThemeStyle.BorderThickness = 1
        Me.tog_Work.ThemeStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        '
        'ToggleButton22
        '
        ActiveStateCollection105.BackColor = System.Drawing.Color.LimeGreen
        ActiveStateCollection105.HoverColor = System.Drawing.Color.MediumSeaGreen
        ActiveStateCollection105.Text = "ON"
        Me.ToggleButton22.ActiveState = ActiveStateCollection105
        Me.ToggleButton22.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ToggleButton22.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold)
        Me.ToggleButton22.ForeColor = System.Drawing.Color.Black
        InactiveStateCollection105.BackColor = System.Drawing.Color.Tomato
        InactiveStateCollection105.ForeColor = System.Drawing.Color.White
        InactiveStateCollection105.HoverColor = System.Drawing.Color.Salmon
        InactiveStateCollection105.Text = "OFF"
        Me.ToggleButton22.InactiveState = InactiveStateCollection105
        Me.ToggleButton22.Location = New System.Drawing.Point(121, 275)
        Me.ToggleButton22.MinimumSize = New System.Drawing.Size(52, 20)
        Me.ToggleButton22.Name = "ToggleButton22"
        Me.ToggleButton22.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ToggleButton22.Size = New System.Drawing.Size(73, 28)
        SliderCollection105.InactiveBackColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(150, Byte), Integer), CType(CType(150, Byte), Integer))
        SliderCollection105.Width = 20
        Me.ToggleButton22.Slider = SliderCollection105
        Me.ToggleButton22.TabIndex = 2
        Me.ToggleButton22.Text = "ToggleButton1"
        Me.ToggleButton22.ThemeName = "Default"
        Me.ToggleButton22.ThemeStyle.BorderThickness = 1
        Me.ToggleButton22.ThemeStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.ToggleButton22.ToggleState = Syncfusion.Windows.Forms.Tools.ToggleButtonState.Active
        '
        'ToggleButton23
        '
        ActiveStateCollection106.BackColor = System.Drawing.Color.LimeGreen
        ActiveStateCollection106.HoverColor = System.Drawing.Color.MediumSeaGreen
        ActiveStateCollection106.Text = "ON"
        Me.ToggleButton23.ActiveState = ActiveStateCollection106
        Me.ToggleButton23.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ToggleButton23.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold)
        Me.ToggleButton23.ForeColor = System.Drawing.Color.Black
        InactiveStateCollection106.BackColor = System.Drawing.Color.Tomato
        InactiveStateCollection106.ForeColor = System.Drawing.Color.White
        InactiveStateCollection106.HoverColor = System.Drawing.Color.Salmon
        InactiveStateCollection106.Text = "OFF"
        Me.ToggleButton23.InactiveState = InactiveStateCollection106
        Me.ToggleButton23.Location = New System.Drawing.Point(121, 244)
        Me.ToggleButton23.MinimumSize = New System.Drawing.Size(52, 20)
        Me.ToggleButton23.Name = "ToggleButton23"
        Me.ToggleButton23.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ToggleButton23.Size = New System.Drawing.Size(73, 28)
        SliderCollection106.InactiveBackColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(150, Byte), Integer), CType(CType(150, Byte), Integer))
        SliderCollection106.Width = 20
        Me.ToggleButton23.Slider = SliderCollection106
        Me.ToggleButton23.TabIndex = 2
        Me.ToggleButton23.Text = "ToggleButton1"
        Me.ToggleButton23.ThemeName = "Default"
        Me.ToggleButton23.ThemeStyle.BorderThickness = 1
        Me.ToggleButton23.ThemeStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.ToggleButton23.ToggleState = Syncfusion.Windows.Forms.Tools.ToggleButtonState.Active
        '
        'ToggleButton17
        '
        ActiveStateCollection107.BackColor = System.Drawing.Color.LimeGreen
        ActiveStateCollection107.HoverColor = System.Drawing.Color.MediumSeaGreen
        ActiveStateCollection107.Text = "ON"
        Me.ToggleButton17.ActiveState = ActiveStateCollection107
        Me.ToggleButton17.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ToggleButton17.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold)
        Me.ToggleButton17.ForeColor = System.Drawing.Color.Black
        InactiveStateCollection107.BackColor = System.Drawing.Color.Tomato
        InactiveStateCollection107.ForeColor = System.Drawing.Color.White
        InactiveStateCollection107.HoverColor = System.Drawing.Color.Salmon
        InactiveStateCollection107.Text = "OFF"
        Me.ToggleButton17.InactiveState = InactiveStateCollection107
        Me.ToggleButton17.Location = New System.Drawing.Point(121, 214)
        Me.ToggleButton17.MinimumSize = New System.Drawing.Size(52, 20)
        Me.ToggleButton17.Name = "ToggleButton17"
        Me.ToggleButton17.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ToggleButton17.Size = New System.Drawing.Size(73, 28)
        SliderCollection107.InactiveBackColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(150, Byte), Integer), CType(CType(150, Byte), Integer))
        SliderCollection107.Width = 20
        Me.ToggleButton17.Slider = SliderCollection107
        Me.ToggleButton17.TabIndex = 2
        Me.ToggleButton17.Text = "ToggleButton1"
        Me.ToggleButton17.ThemeName = "Default"
        Me.ToggleButton17.ThemeStyle.BorderThickness = 1
        Me.ToggleButton17.ThemeStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.ToggleButton17.ToggleState = Syncfusion.Windows.Forms.Tools.ToggleButtonState.Active
        '
        'tog_Outcome
        '
        ActiveStateCollection108.BackColor = System.Drawing.Color.LimeGreen
        ActiveStateCollection108.HoverColor = System.Drawing.Color.MediumSeaGreen
        ActiveStateCollection108.Text = "ON"
        Me.tog_Outcome.ActiveState = ActiveStateCollection108
        Me.tog_Outcome.Cursor = System.Windows.Forms.Cursors.Hand
        Me.tog_Outcome.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold)
        Me.tog_Outcome.ForeColor = System.Drawing.Color.Black
        InactiveStateCollection108.BackColor = System.Drawing.Color.Tomato
        InactiveStateCollection108.ForeColor = System.Drawing.Color.White
        InactiveStateCollection108.HoverColor = System.Drawing.Color.Salmon
        InactiveStateCollection108.Text = "OFF"
        Me.tog_Outcome.InactiveState = InactiveStateCollection108
        Me.tog_Outcome.Location = New System.Drawing.Point(419, 182)
        Me.tog_Outcome.MinimumSize = New System.Drawing.Size(52, 20)
        Me.tog_Outcome.Name = "tog_Outcome"
        Me.tog_Outcome.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.tog_Outcome.Size = New System.Drawing.Size(73, 28)
        SliderCollection108.InactiveBackColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(150, Byte), Integer), CType(CType(150, Byte), Integer))
        SliderCollection108.Width = 20
        Me.tog_Outcome.Slider = SliderCollection108
        Me.tog_Outcome.TabIndex = 2
        Me.tog_Outcome.Text = "ToggleButton1"
        Me.tog_Outcome.ThemeName = "Default"
        Me.tog_Outcome.ThemeStyle.BorderThickness = 1
        Me.tog_Outcome.ThemeStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        '
        'ToggleButton16
        '
        ActiveStateCollection109.BackColor = System.Drawing.Color.LimeGreen
        ActiveStateCollection109.HoverColor = System.Drawing.Color.MediumSeaGreen
        ActiveStateCollection109.Text = "ON"
        Me.ToggleButton16.ActiveState = ActiveStateCollection109
        Me.ToggleButton16.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ToggleButton16.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold)
        Me.ToggleButton16.ForeColor = System.Drawing.Color.Black
        InactiveStateCollection109.BackColor = System.Drawing.Color.Tomato
        InactiveStateCollection109.ForeColor = System.Drawing.Color.White
        InactiveStateCollection109.HoverColor = System.Drawing.Color.Salmon
        InactiveStateCollection109.Text = "OFF"
        Me.ToggleButton16.InactiveState = InactiveStateCollection109
        Me.ToggleButton16.Location = New System.Drawing.Point(121, 119)
        Me.ToggleButton16.MinimumSize = New System.Drawing.Size(52, 20)
        Me.ToggleButton16.Name = "ToggleButton16"
        Me.ToggleButton16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ToggleButton16.Size = New System.Drawing.Size(73, 28)
        SliderCollection109.InactiveBackColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(150, Byte), Integer), CType(CType(150, Byte), Integer))
        SliderCollection109.Width = 20
        Me.ToggleButton16.Slider = SliderCollection109
        Me.ToggleButton16.TabIndex = 2
        Me.ToggleButton16.Text = "ToggleButton1"
        Me.ToggleButton16.ThemeName = "Default"
        Me.ToggleButton16.ThemeStyle.BorderThickness = 1
        Me.ToggleButton16.ThemeStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.ToggleButton16.ToggleState = Syncfusion.Windows.Forms.Tools.ToggleButtonState.Active
        '
        'tog_Dashboard
        '
        ActiveStateCollection110.BackColor = System.Drawing.Color.LimeGreen
        ActiveStateCollection110.HoverColor = System.Drawing.Color.MediumSeaGreen
        ActiveStateCollection110.Text = "ON"
        Me.tog_Dashboard.ActiveState = ActiveStateCollection110
        Me.tog_Dashboard.Cursor = System.Windows.Forms.Cursors.Hand
        Me.tog_Dashboard.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold)
        Me.tog_Dashboard.ForeColor = System.Drawing.Color.Black
        InactiveStateCollection110.BackColor = System.Drawing.Color.Tomato
        InactiveStateCollection110.ForeColor = System.Drawing.Color.White
        InactiveStateCollection110.HoverColor = System.Drawing.Color.Salmon
        InactiveStateCollection110.Text = "OFF"
        Me.tog_Dashboard.InactiveState = InactiveStateCollection110
        Me.tog_Dashboard.Location = New System.Drawing.Point(419, 86)
        Me.tog_Dashboard.MinimumSize = New System.Drawing.Size(52, 20)
        Me.tog_Dashboard.Name = "tog_Dashboard"
        Me.tog_Dashboard.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.tog_Dashboard.Size = New System.Drawing.Size(73, 28)
        SliderCollection110.InactiveBackColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(150, Byte), Integer), CType(CType(150, Byte), Integer))
        SliderCollection110.Width = 20
        Me.tog_Dashboard.Slider = SliderCollection110
        Me.tog_Dashboard.TabIndex = 2
        Me.tog_Dashboard.Text = "ToggleButton1"
        Me.tog_Dashboard.ThemeName = "Default"
        Me.tog_Dashboard.ThemeStyle.BorderThickness = 1
        Me.tog_Dashboard.ThemeStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        '
        'tog_Accounting
        '
        ActiveStateCollection111.BackColor = System.Drawing.Color.LimeGreen
        ActiveStateCollection111.HoverColor = System.Drawing.Color.MediumSeaGreen
        ActiveStateCollection111.Text = "ON"
        Me.tog_Accounting.ActiveState = ActiveStateCollection111
        Me.tog_Accounting.Cursor = System.Windows.Forms.Cursors.Hand
        Me.tog_Accounting.Enabled = False
        Me.tog_Accounting.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold)
        Me.tog_Accounting.ForeColor = System.Drawing.Color.Black
        InactiveStateCollection111.BackColor = System.Drawing.Color.Tomato
        InactiveStateCollection111.ForeColor = System.Drawing.Color.White
        InactiveStateCollection111.HoverColor = System.Drawing.Color.Salmon
        InactiveStateCollection111.Text = "OFF"
        Me.tog_Accounting.InactiveState = InactiveStateCollection111
        Me.tog_Accounting.Location = New System.Drawing.Point(713, 178)
        Me.tog_Accounting.MinimumSize = New System.Drawing.Size(52, 20)
        Me.tog_Accounting.Name = "tog_Accounting"
        Me.tog_Accounting.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.tog_Accounting.Size = New System.Drawing.Size(73, 28)
        SliderCollection111.InactiveBackColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(150, Byte), Integer), CType(CType(150, Byte), Integer))
        SliderCollection111.Width = 20
        Me.tog_Accounting.Slider = SliderCollection111
        Me.tog_Accounting.TabIndex = 2
        Me.tog_Accounting.Text = "ToggleButton1"
        Me.tog_Accounting.ThemeName = "Default"
        Me.tog_Accounting.ThemeStyle.BorderThickness = 1
        Me.tog_Accounting.ThemeStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        '
        'tog_DocSearch
        '
        ActiveStateCollection112.BackColor = System.Drawing.Color.LimeGreen
        ActiveStateCollection112.HoverColor = System.Drawing.Color.MediumSeaGreen
        ActiveStateCollection112.Text = "ON"
        Me.tog_DocSearch.ActiveState = ActiveStateCollection112
        Me.tog_DocSearch.Cursor = System.Windows.Forms.Cursors.Hand
        Me.tog_DocSearch.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold)
        Me.tog_DocSearch.ForeColor = System.Drawing.Color.Black
        InactiveStateCollection112.BackColor = System.Drawing.Color.Tomato
        InactiveStateCollection112.ForeColor = System.Drawing.Color.White
        InactiveStateCollection112.HoverColor = System.Drawing.Color.Salmon
        InactiveStateCollection112.Text = "OFF"
        Me.tog_DocSearch.InactiveState = InactiveStateCollection112
        Me.tog_DocSearch.Location = New System.Drawing.Point(713, 146)
        Me.tog_DocSearch.MinimumSize = New System.Drawing.Size(52, 20)
        Me.tog_DocSearch.Name = "tog_DocSearch"
        Me.tog_DocSearch.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.tog_DocSearch.Size = New System.Drawing.Size(73, 28)
        SliderCollection112.InactiveBackColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(150, Byte), Integer), CType(CType(150, Byte), Integer))
        SliderCollection112.Width = 20
        Me.tog_DocSearch.Slider = SliderCollection112
        Me.tog_DocSearch.TabIndex = 2
        Me.tog_DocSearch.Text = "ToggleButton1"
        Me.tog_DocSearch.ThemeName = "Default"
        Me.tog_DocSearch.ThemeStyle.BorderThickness = 1
        Me.tog_DocSearch.ThemeStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        '
        'tog_OnlineFTP
        '
        ActiveStateCollection113.BackColor = System.Drawing.Color.LimeGreen
        ActiveStateCollection113.HoverColor = System.Drawing.Color.MediumSeaGreen
        ActiveStateCollection113.Text = "ON"
        Me.tog_OnlineFTP.ActiveState = ActiveStateCollection113
        Me.tog_OnlineFTP.Cursor = System.Windows.Forms.Cursors.Hand
        Me.tog_OnlineFTP.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold)
        Me.tog_OnlineFTP.ForeColor = System.Drawing.Color.Black
        InactiveStateCollection113.BackColor = System.Drawing.Color.Tomato
        InactiveStateCollection113.ForeColor = System.Drawing.Color.White
        InactiveStateCollection113.HoverColor = System.Drawing.Color.Salmon
        InactiveStateCollection113.Text = "OFF"
        Me.tog_OnlineFTP.InactiveState = InactiveStateCollection113
        Me.tog_OnlineFTP.Location = New System.Drawing.Point(713, 115)
        Me.tog_OnlineFTP.MinimumSize = New System.Drawing.Size(52, 20)
        Me.tog_OnlineFTP.Name = "tog_OnlineFTP"
        Me.tog_OnlineFTP.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.tog_OnlineFTP.Size = New System.Drawing.Size(73, 28)
        SliderCollection113.InactiveBackColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(150, Byte), Integer), CType(CType(150, Byte), Integer))
        SliderCollection113.Width = 20
        Me.tog_OnlineFTP.Slider = SliderCollection113
        Me.tog_OnlineFTP.TabIndex = 2
        Me.tog_OnlineFTP.Text = "ToggleButton1"
        Me.tog_OnlineFTP.ThemeName = "Default"
        Me.tog_OnlineFTP.ThemeStyle.BorderThickness = 1
        Me.tog_OnlineFTP.ThemeStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        '
        'tog_OnlineDB
        '
        ActiveStateCollection114.BackColor = System.Drawing.Color.LimeGreen
        ActiveStateCollection114.HoverColor = System.Drawing.Color.MediumSeaGreen
        ActiveStateCollection114.Text = "ON"
        Me.tog_OnlineDB.ActiveState = ActiveStateCollection114
        Me.tog_OnlineDB.Cursor = System.Windows.Forms.Cursors.Hand
        Me.tog_OnlineDB.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold)
        Me.tog_OnlineDB.ForeColor = System.Drawing.Color.Black
        InactiveStateCollection114.BackColor = System.Drawing.Color.Tomato
        InactiveStateCollection114.ForeColor = System.Drawing.Color.White
        InactiveStateCollection114.HoverColor = System.Drawing.Color.Salmon
        InactiveStateCollection114.Text = "OFF"
        Me.tog_OnlineDB.InactiveState = InactiveStateCollection114
        Me.tog_OnlineDB.Location = New System.Drawing.Point(713, 84)
        Me.tog_OnlineDB.MinimumSize = New System.Drawing.Size(52, 20)
        Me.tog_OnlineDB.Name = "tog_OnlineDB"
        Me.tog_OnlineDB.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.tog_OnlineDB.Size = New System.Drawing.Size(73, 28)
        SliderCollection114.InactiveBackColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(150, Byte), Integer), CType(CType(150, Byte), Integer))
        SliderCollection114.Width = 20
        Me.tog_OnlineDB.Slider = SliderCollection114
        Me.tog_OnlineDB.TabIndex = 2
        Me.tog_OnlineDB.Text = "ToggleButton1"
        Me.tog_OnlineDB.ThemeName = "Default"
        Me.tog_OnlineDB.ThemeStyle.BorderThickness = 1
        Me.tog_OnlineDB.ThemeStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        '
        'tog_AutoBackup
        '
        ActiveStateCollection115.BackColor = System.Drawing.Color.LimeGreen
        ActiveStateCollection115.HoverColor = System.Drawing.Color.MediumSeaGreen
        ActiveStateCollection115.Text = "ON"
        Me.tog_AutoBackup.ActiveState = ActiveStateCollection115
        Me.tog_AutoBackup.Cursor = System.Windows.Forms.Cursors.Hand
        Me.tog_AutoBackup.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold)
        Me.tog_AutoBackup.ForeColor = System.Drawing.Color.Black
        InactiveStateCollection115.BackColor = System.Drawing.Color.Tomato
        InactiveStateCollection115.ForeColor = System.Drawing.Color.White
        InactiveStateCollection115.HoverColor = System.Drawing.Color.Salmon
        InactiveStateCollection115.Text = "OFF"
        Me.tog_AutoBackup.InactiveState = InactiveStateCollection115
        Me.tog_AutoBackup.Location = New System.Drawing.Point(714, 21)
        Me.tog_AutoBackup.MinimumSize = New System.Drawing.Size(52, 20)
        Me.tog_AutoBackup.Name = "tog_AutoBackup"
        Me.tog_AutoBackup.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.tog_AutoBackup.Size = New System.Drawing.Size(73, 28)
        SliderCollection115.InactiveBackColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(150, Byte), Integer), CType(CType(150, Byte), Integer))
        SliderCollection115.Width = 20
        Me.tog_AutoBackup.Slider = SliderCollection115
        Me.tog_AutoBackup.TabIndex = 2
        Me.tog_AutoBackup.Text = "ToggleButton1"
        Me.tog_AutoBackup.ThemeName = "Default"
        Me.tog_AutoBackup.ThemeStyle.BorderThickness = 1
        Me.tog_AutoBackup.ThemeStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        '
        'ToggleButton15
        '
        ActiveStateCollection116.BackColor = System.Drawing.Color.LimeGreen
        ActiveStateCollection116.HoverColor = System.Drawing.Color.MediumSeaGreen
        ActiveStateCollection116.Text = "ON"
        Me.ToggleButton15.ActiveState = ActiveStateCollection116
        Me.ToggleButton15.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ToggleButton15.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold)
        Me.ToggleButton15.ForeColor = System.Drawing.Color.Black
        InactiveStateCollection116.BackColor = System.Drawing.Color.Tomato
        InactiveStateCollection116.ForeColor = System.Drawing.Color.White
        InactiveStateCollection116.HoverColor = System.Drawing.Color.Salmon
        InactiveStateCollection116.Text = "OFF"
        Me.ToggleButton15.InactiveState = InactiveStateCollection116
        Me.ToggleButton15.Location = New System.Drawing.Point(121, 22)
        Me.ToggleButton15.MinimumSize = New System.Drawing.Size(52, 20)
        Me.ToggleButton15.Name = "ToggleButton15"
        Me.ToggleButton15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ToggleButton15.Size = New System.Drawing.Size(73, 28)
        SliderCollection116.InactiveBackColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(150, Byte), Integer), CType(CType(150, Byte), Integer))
        SliderCollection116.Width = 20
        Me.ToggleButton15.Slider = SliderCollection116
        Me.ToggleButton15.TabIndex = 2
        Me.ToggleButton15.Text = "ToggleButton1"
        Me.ToggleButton15.ThemeName = "Default"
        Me.ToggleButton15.ThemeStyle.BorderThickness = 1
        Me.ToggleButton15.ThemeStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.ToggleButton15.ToggleState = Syncfusion.Windows.Forms.Tools.ToggleButtonState.Active
        '
        'tog_CaseCustom
        '
        ActiveStateCollection117.BackColor = System.Drawing.Color.LimeGreen
        ActiveStateCollection117.HoverColor = System.Drawing.Color.MediumSeaGreen
        ActiveStateCollection117.Text = "ON"
        Me.tog_CaseCustom.ActiveState = ActiveStateCollection117
        Me.tog_CaseCustom.Cursor = System.Windows.Forms.Cursors.Hand
        Me.tog_CaseCustom.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold)
        Me.tog_CaseCustom.ForeColor = System.Drawing.Color.Black
        InactiveStateCollection117.BackColor = System.Drawing.Color.Tomato
        InactiveStateCollection117.ForeColor = System.Drawing.Color.White
        InactiveStateCollection117.HoverColor = System.Drawing.Color.Salmon
        InactiveStateCollection117.Text = "OFF"
        Me.tog_CaseCustom.InactiveState = InactiveStateCollection117
        Me.tog_CaseCustom.Location = New System.Drawing.Point(419, 22)
        Me.tog_CaseCustom.MinimumSize = New System.Drawing.Size(52, 20)
        Me.tog_CaseCustom.Name = "tog_CaseCustom"
        Me.tog_CaseCustom.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.tog_CaseCustom.Size = New System.Drawing.Size(73, 28)
        SliderCollection117.InactiveBackColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(150, Byte), Integer), CType(CType(150, Byte), Integer))
        SliderCollection117.Width = 20
        Me.tog_CaseCustom.Slider = SliderCollection117
        Me.tog_CaseCustom.TabIndex = 2
        Me.tog_CaseCustom.Text = "ToggleButton1"
        Me.tog_CaseCustom.ThemeName = "Default"
        Me.tog_CaseCustom.ThemeStyle.BorderThickness = 1
        Me.tog_CaseCustom.ThemeStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        '
        'GunaLabel7
        '
        Me.GunaLabel7.AutoSize = True
        Me.GunaLabel7.Font = New System.Drawing.Font("Segoe UI", 13.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GunaLabel7.ForeColor = System.Drawing.Color.MediumPurple
        Me.GunaLabel7.Location = New System.Drawing.Point(250, 22)
        Me.GunaLabel7.Name = "GunaLabel7"
        Me.GunaLabel7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.GunaLabel7.Size = New System.Drawing.Size(165, 25)
        Me.GunaLabel7.TabIndex = 1
        Me.GunaLabel7.Text = "Case Custom Field"
        '
        'GunaLabel12
        '
        Me.GunaLabel12.AutoSize = True
        Me.GunaLabel12.Font = New System.Drawing.Font("Segoe UI", 13.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GunaLabel12.ForeColor = System.Drawing.Color.MediumPurple
        Me.GunaLabel12.Location = New System.Drawing.Point(250, 87)
        Me.GunaLabel12.Name = "GunaLabel12"
        Me.GunaLabel12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.GunaLabel12.Size = New System.Drawing.Size(112, 25)
        Me.GunaLabel12.TabIndex = 1
        Me.GunaLabel12.Text = "Dashboards"
        '
        'GunaLabel11
        '
        Me.GunaLabel11.AutoSize = True
        Me.GunaLabel11.Font = New System.Drawing.Font("Segoe UI", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GunaLabel11.ForeColor = System.Drawing.Color.DarkOrange
        Me.GunaLabel11.Location = New System.Drawing.Point(583, 53)
        Me.GunaLabel11.Name = "GunaLabel11"
        Me.GunaLabel11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.GunaLabel11.Size = New System.Drawing.Size(110, 25)
        Me.GunaLabel11.TabIndex = 1
        Me.GunaLabel11.Text = "File System"
        '
        'GunaLabel19
        '
        Me.GunaLabel19.AutoSize = True
        Me.GunaLabel19.Enabled = False
        Me.GunaLabel19.Font = New System.Drawing.Font("Segoe UI", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GunaLabel19.ForeColor = System.Drawing.Color.Magenta
        Me.GunaLabel19.Location = New System.Drawing.Point(583, 178)
        Me.GunaLabel19.Name = "GunaLabel19"
        Me.GunaLabel19.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.GunaLabel19.Size = New System.Drawing.Size(115, 25)
        Me.GunaLabel19.TabIndex = 1
        Me.GunaLabel19.Tag = ""
        Me.GunaLabel19.Text = "Accounting"
        '
        'GunaLabel15
        '
        Me.GunaLabel15.AutoSize = True
        Me.GunaLabel15.Font = New System.Drawing.Font("Segoe UI", 14.0!, System.Drawing.FontStyle.Bold)
        Me.GunaLabel15.ForeColor = System.Drawing.Color.LightSeaGreen
        Me.GunaLabel15.Location = New System.Drawing.Point(583, 115)
        Me.GunaLabel15.Name = "GunaLabel15"
        Me.GunaLabel15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.GunaLabel15.Size = New System.Drawing.Size(108, 25)
        Me.GunaLabel15.TabIndex = 1
        Me.GunaLabel15.Text = "Online FTP"
        '
        'GunaLabel14
        '
        Me.GunaLabel14.AutoSize = True
        Me.GunaLabel14.Font = New System.Drawing.Font("Segoe UI", 14.0!, System.Drawing.FontStyle.Bold)
        Me.GunaLabel14.ForeColor = System.Drawing.Color.LightSeaGreen
        Me.GunaLabel14.Location = New System.Drawing.Point(583, 84)
        Me.GunaLabel14.Name = "GunaLabel14"
        Me.GunaLabel14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.GunaLabel14.Size = New System.Drawing.Size(101, 25)
        Me.GunaLabel14.TabIndex = 1
        Me.GunaLabel14.Text = "Online DB"
        '
        'GunaLabel16
        '
        Me.GunaLabel16.AutoSize = True
        Me.GunaLabel16.Font = New System.Drawing.Font("Segoe UI", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GunaLabel16.ForeColor = System.Drawing.Color.Sienna
        Me.GunaLabel16.Location = New System.Drawing.Point(583, 22)
        Me.GunaLabel16.Name = "GunaLabel16"
        Me.GunaLabel16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.GunaLabel16.Size = New System.Drawing.Size(127, 25)
        Me.GunaLabel16.TabIndex = 1
        Me.GunaLabel16.Text = "Auto Backup"
        '
        'GunaLabel28
        '
        Me.GunaLabel28.AutoSize = True
        Me.GunaLabel28.Font = New System.Drawing.Font("Segoe UI", 13.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GunaLabel28.ForeColor = System.Drawing.Color.DodgerBlue
        Me.GunaLabel28.Location = New System.Drawing.Point(9, 276)
        Me.GunaLabel28.Name = "GunaLabel28"
        Me.GunaLabel28.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.GunaLabel28.Size = New System.Drawing.Size(99, 25)
        Me.GunaLabel28.TabIndex = 1
        Me.GunaLabel28.Text = "Adv. Filter"
        '
        'GunaLabel29
        '
        Me.GunaLabel29.AutoSize = True
        Me.GunaLabel29.Font = New System.Drawing.Font("Segoe UI", 13.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GunaLabel29.ForeColor = System.Drawing.Color.DodgerBlue
        Me.GunaLabel29.Location = New System.Drawing.Point(9, 245)
        Me.GunaLabel29.Name = "GunaLabel29"
        Me.GunaLabel29.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.GunaLabel29.Size = New System.Drawing.Size(69, 25)
        Me.GunaLabel29.TabIndex = 1
        Me.GunaLabel29.Text = "Search"
        '
        'GunaLabel13
        '
        Me.GunaLabel13.AutoSize = True
        Me.GunaLabel13.Font = New System.Drawing.Font("Segoe UI", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GunaLabel13.ForeColor = System.Drawing.Color.Indigo
        Me.GunaLabel13.Location = New System.Drawing.Point(583, 146)
        Me.GunaLabel13.Name = "GunaLabel13"
        Me.GunaLabel13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.GunaLabel13.Size = New System.Drawing.Size(111, 25)
        Me.GunaLabel13.TabIndex = 1
        Me.GunaLabel13.Text = "Doc Search"
        '
        'GunaLabel27
        '
        Me.GunaLabel27.AutoSize = True
        Me.GunaLabel27.Font = New System.Drawing.Font("Segoe UI", 13.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GunaLabel27.ForeColor = System.Drawing.Color.DodgerBlue
        Me.GunaLabel27.Location = New System.Drawing.Point(9, 215)
        Me.GunaLabel27.Name = "GunaLabel27"
        Me.GunaLabel27.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.GunaLabel27.Size = New System.Drawing.Size(78, 25)
        Me.GunaLabel27.TabIndex = 1
        Me.GunaLabel27.Text = "Reports"
        '
        'GunaLabel26
        '
        Me.GunaLabel26.AutoSize = True
        Me.GunaLabel26.Font = New System.Drawing.Font("Segoe UI", 13.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GunaLabel26.ForeColor = System.Drawing.Color.DodgerBlue
        Me.GunaLabel26.Location = New System.Drawing.Point(8, 182)
        Me.GunaLabel26.Name = "GunaLabel26"
        Me.GunaLabel26.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.GunaLabel26.Size = New System.Drawing.Size(73, 25)
        Me.GunaLabel26.TabIndex = 1
        Me.GunaLabel26.Text = "Setting"
        '
        'GunaLabel25
        '
        Me.GunaLabel25.AutoSize = True
        Me.GunaLabel25.Font = New System.Drawing.Font("Segoe UI", 13.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GunaLabel25.ForeColor = System.Drawing.Color.DodgerBlue
        Me.GunaLabel25.Location = New System.Drawing.Point(9, 149)
        Me.GunaLabel25.Name = "GunaLabel25"
        Me.GunaLabel25.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.GunaLabel25.Size = New System.Drawing.Size(62, 25)
        Me.GunaLabel25.TabIndex = 1
        Me.GunaLabel25.Text = "Alerts"
        '
        'GunaLabel24
        '
        Me.GunaLabel24.AutoSize = True
        Me.GunaLabel24.Font = New System.Drawing.Font("Segoe UI", 13.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GunaLabel24.ForeColor = System.Drawing.Color.DodgerBlue
        Me.GunaLabel24.Location = New System.Drawing.Point(9, 118)
        Me.GunaLabel24.Name = "GunaLabel24"
        Me.GunaLabel24.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.GunaLabel24.Size = New System.Drawing.Size(64, 25)
        Me.GunaLabel24.TabIndex = 1
        Me.GunaLabel24.Text = "Office"
        '
        'GunaLabel23
        '
        Me.GunaLabel23.AutoSize = True
        Me.GunaLabel23.Font = New System.Drawing.Font("Segoe UI", 13.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GunaLabel23.ForeColor = System.Drawing.Color.DodgerBlue
        Me.GunaLabel23.Location = New System.Drawing.Point(9, 86)
        Me.GunaLabel23.Name = "GunaLabel23"
        Me.GunaLabel23.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.GunaLabel23.Size = New System.Drawing.Size(70, 25)
        Me.GunaLabel23.TabIndex = 1
        Me.GunaLabel23.Text = "Parties"
        '
        'GunaLabel22
        '
        Me.GunaLabel22.AutoSize = True
        Me.GunaLabel22.Font = New System.Drawing.Font("Segoe UI", 13.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GunaLabel22.ForeColor = System.Drawing.Color.DodgerBlue
        Me.GunaLabel22.Location = New System.Drawing.Point(8, 54)
        Me.GunaLabel22.Name = "GunaLabel22"
        Me.GunaLabel22.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.GunaLabel22.Size = New System.Drawing.Size(80, 25)
        Me.GunaLabel22.TabIndex = 1
        Me.GunaLabel22.Text = "Hearing"
        '
        'GunaLabel21
        '
        Me.GunaLabel21.AutoSize = True
        Me.GunaLabel21.Font = New System.Drawing.Font("Segoe UI", 13.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GunaLabel21.ForeColor = System.Drawing.Color.DodgerBlue
        Me.GunaLabel21.Location = New System.Drawing.Point(8, 22)
        Me.GunaLabel21.Name = "GunaLabel21"
        Me.GunaLabel21.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.GunaLabel21.Size = New System.Drawing.Size(59, 25)
        Me.GunaLabel21.TabIndex = 1
        Me.GunaLabel21.Text = "Cases"
        '
        'GunaLabel10
        '
        Me.GunaLabel10.AutoSize = True
        Me.GunaLabel10.Enabled = False
        Me.GunaLabel10.Font = New System.Drawing.Font("Segoe UI", 13.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GunaLabel10.ForeColor = System.Drawing.Color.MediumPurple
        Me.GunaLabel10.Location = New System.Drawing.Point(250, 247)
        Me.GunaLabel10.Name = "GunaLabel10"
        Me.GunaLabel10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.GunaLabel10.Size = New System.Drawing.Size(70, 25)
        Me.GunaLabel10.TabIndex = 1
        Me.GunaLabel10.Text = "Collect"
        '
        'GunaLabel9
        '
        Me.GunaLabel9.AutoSize = True
        Me.GunaLabel9.Enabled = False
        Me.GunaLabel9.Font = New System.Drawing.Font("Segoe UI", 13.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GunaLabel9.ForeColor = System.Drawing.Color.MediumPurple
        Me.GunaLabel9.Location = New System.Drawing.Point(250, 215)
        Me.GunaLabel9.Name = "GunaLabel9"
        Me.GunaLabel9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.GunaLabel9.Size = New System.Drawing.Size(71, 25)
        Me.GunaLabel9.TabIndex = 1
        Me.GunaLabel9.Text = "Payroll"
        '
        'GunaLabel8
        '
        Me.GunaLabel8.AutoSize = True
        Me.GunaLabel8.Font = New System.Drawing.Font("Segoe UI", 13.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GunaLabel8.ForeColor = System.Drawing.Color.MediumPurple
        Me.GunaLabel8.Location = New System.Drawing.Point(250, 183)
        Me.GunaLabel8.Name = "GunaLabel8"
        Me.GunaLabel8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.GunaLabel8.Size = New System.Drawing.Size(82, 25)
        Me.GunaLabel8.TabIndex = 1
        Me.GunaLabel8.Text = "Expense"
        '
        'GunaLabel17
        '
        Me.GunaLabel17.AutoSize = True
        Me.GunaLabel17.Font = New System.Drawing.Font("Segoe UI", 13.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GunaLabel17.ForeColor = System.Drawing.Color.MediumPurple
        Me.GunaLabel17.Location = New System.Drawing.Point(250, 119)
        Me.GunaLabel17.Name = "GunaLabel17"
        Me.GunaLabel17.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.GunaLabel17.Size = New System.Drawing.Size(105, 25)
        Me.GunaLabel17.TabIndex = 1
        Me.GunaLabel17.Text = "Companies"
        '
        'GunaLabel6
        '
        Me.GunaLabel6.AutoSize = True
        Me.GunaLabel6.Font = New System.Drawing.Font("Segoe UI", 13.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GunaLabel6.ForeColor = System.Drawing.Color.MediumPurple
        Me.GunaLabel6.Location = New System.Drawing.Point(250, 151)
        Me.GunaLabel6.Name = "GunaLabel6"
        Me.GunaLabel6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.GunaLabel6.Size = New System.Drawing.Size(75, 25)
        Me.GunaLabel6.TabIndex = 1
        Me.GunaLabel6.Text = "Income"
        '
        'GunaLabel5
        '
        Me.GunaLabel5.AutoSize = True
        Me.GunaLabel5.Font = New System.Drawing.Font("Segoe UI", 13.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GunaLabel5.ForeColor = System.Drawing.Color.MediumPurple
        Me.GunaLabel5.Location = New System.Drawing.Point(250, 54)
        Me.GunaLabel5.Name = "GunaLabel5"
        Me.GunaLabel5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.GunaLabel5.Size = New System.Drawing.Size(131, 25)
        Me.GunaLabel5.TabIndex = 1
        Me.GunaLabel5.Text = "Lawyer Works"
        '
        'txtServerSizeLimit
        '
        Me.txtServerSizeLimit.BackColor = System.Drawing.Color.White
        Me.txtServerSizeLimit.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtServerSizeLimit.FocusedLineColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(88, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtServerSizeLimit.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.txtServerSizeLimit.ForeColor = System.Drawing.Color.OrangeRed
        Me.txtServerSizeLimit.LineColor = System.Drawing.Color.Gainsboro
        Me.txtServerSizeLimit.LineSize = 1
        Me.txtServerSizeLimit.Location = New System.Drawing.Point(713, 166)
        Me.txtServerSizeLimit.Name = "txtServerSizeLimit"
        Me.txtServerSizeLimit.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtServerSizeLimit.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtServerSizeLimit.SelectedText = ""
        Me.txtServerSizeLimit.Size = New System.Drawing.Size(62, 29)
        Me.txtServerSizeLimit.TabIndex = 1
        Me.txtServerSizeLimit.Text = "0"
        '
        'GunaLabel31
        '
        Me.GunaLabel31.AutoSize = True
        Me.GunaLabel31.Font = New System.Drawing.Font("Segoe UI", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GunaLabel31.ForeColor = System.Drawing.Color.DarkBlue
        Me.GunaLabel31.Location = New System.Drawing.Point(594, 169)
        Me.GunaLabel31.Name = "GunaLabel31"
        Me.GunaLabel31.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.GunaLabel31.Size = New System.Drawing.Size(118, 20)
        Me.GunaLabel31.TabIndex = 1
        Me.GunaLabel31.Text = "FTP Server Size:"
        '
        'GunaLabel32
        '
        Me.GunaLabel32.AutoSize = True
        Me.GunaLabel32.Font = New System.Drawing.Font("Segoe UI", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GunaLabel32.ForeColor = System.Drawing.Color.OliveDrab
        Me.GunaLabel32.Location = New System.Drawing.Point(779, 169)
        Me.GunaLabel32.Name = "GunaLabel32"
        Me.GunaLabel32.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.GunaLabel32.Size = New System.Drawing.Size(30, 20)
        Me.GunaLabel32.TabIndex = 1
        Me.GunaLabel32.Text = "GB"
        '
        'txtMachineID
        '
        Me.txtMachineID.AcceptsReturn = False
        Me.txtMachineID.AcceptsTab = True
        Me.txtMachineID.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtMachineID.AnimationSpeed = 200
        Me.txtMachineID.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.None
        Me.txtMachineID.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.None
        Me.txtMachineID.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtMachineID.BackgroundImage = CType(resources.GetObject("txtMachineID.BackgroundImage"), System.Drawing.Image)
        Me.txtMachineID.blnApplyLanguageOnFocus = True
        Me.txtMachineID.blnInputParmeter = False
        Me.txtMachineID.blnSkipEnter = False
        Me.txtMachineID.blnUseArabicLanguage = True
        Me.txtMachineID.BorderColorActive = System.Drawing.Color.FromArgb(CType(CType(72, Byte), Integer), CType(CType(116, Byte), Integer), CType(CType(163, Byte), Integer))
        Me.txtMachineID.BorderColorDisabled = System.Drawing.Color.FromArgb(CType(CType(161, Byte), Integer), CType(CType(161, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.txtMachineID.BorderColorHover = System.Drawing.Color.FromArgb(CType(CType(105, Byte), Integer), CType(CType(181, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtMachineID.BorderColorIdle = System.Drawing.Color.Silver
        Me.txtMachineID.BorderRadius = 2
        Me.txtMachineID.BorderThickness = 1
        Me.txtMachineID.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.txtMachineID.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtMachineID.dblRangeEnd = Nothing
        Me.txtMachineID.dblRangeStart = Nothing
        Me.txtMachineID.DefaultFont = New System.Drawing.Font("Segoe UI Semibold", 9.75!)
        Me.txtMachineID.DefaultText = ""
        Me.txtMachineID.enmValidationPattern = NorreNor.ctrTextBox.CustomRegularExpressions.RegExTypesEnm.Text
        Me.txtMachineID.FillColor = System.Drawing.Color.White
        Me.txtMachineID.ForeColor = System.Drawing.Color.Black
        Me.txtMachineID.HideSelection = True
        Me.txtMachineID.IconLeft = Nothing
        Me.txtMachineID.IconLeftCursor = System.Windows.Forms.Cursors.IBeam
        Me.txtMachineID.IconPadding = 10
        Me.txtMachineID.IconRight = Nothing
        Me.txtMachineID.IconRightCursor = System.Windows.Forms.Cursors.IBeam
        Me.txtMachineID.Lines = New String(-1) {}
        Me.txtMachineID.Location = New System.Drawing.Point(475, 2)
        Me.txtMachineID.MaxLength = 32767
        Me.txtMachineID.MinimumSize = New System.Drawing.Size(0, 25)
        Me.txtMachineID.Modified = False
        Me.txtMachineID.Multiline = False
        Me.txtMachineID.Name = "txtMachineID"
        StateProperties31.BorderColor = System.Drawing.Color.FromArgb(CType(CType(72, Byte), Integer), CType(CType(116, Byte), Integer), CType(CType(163, Byte), Integer))
        StateProperties31.FillColor = System.Drawing.Color.Empty
        StateProperties31.ForeColor = System.Drawing.Color.Empty
        StateProperties31.PlaceholderForeColor = System.Drawing.Color.Empty
        Me.txtMachineID.OnActiveState = StateProperties31
        StateProperties32.BorderColor = System.Drawing.Color.Empty
        StateProperties32.FillColor = System.Drawing.Color.White
        StateProperties32.ForeColor = System.Drawing.Color.Empty
        StateProperties32.PlaceholderForeColor = System.Drawing.Color.Silver
        Me.txtMachineID.OnDisabledState = StateProperties32
        StateProperties33.BorderColor = System.Drawing.Color.FromArgb(CType(CType(105, Byte), Integer), CType(CType(181, Byte), Integer), CType(CType(255, Byte), Integer))
        StateProperties33.FillColor = System.Drawing.Color.Empty
        StateProperties33.ForeColor = System.Drawing.Color.Empty
        StateProperties33.PlaceholderForeColor = System.Drawing.Color.Empty
        Me.txtMachineID.OnHoverState = StateProperties33
        StateProperties34.BorderColor = System.Drawing.Color.Silver
        StateProperties34.FillColor = System.Drawing.Color.White
        StateProperties34.ForeColor = System.Drawing.Color.Black
        StateProperties34.PlaceholderForeColor = System.Drawing.Color.Empty
        Me.txtMachineID.OnIdleState = StateProperties34
        Me.txtMachineID.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtMachineID.PlaceholderForeColor = System.Drawing.Color.Silver
        Me.txtMachineID.PlaceholderText = "أدخل معلومة"
        Me.txtMachineID.ReadOnly = False
        Me.txtMachineID.Required = False
        Me.txtMachineID.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtMachineID.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.txtMachineID.SelectedText = ""
        Me.txtMachineID.SelectionLength = 0
        Me.txtMachineID.SelectionStart = 0
        Me.txtMachineID.ShortcutsEnabled = True
        Me.txtMachineID.Size = New System.Drawing.Size(120, 25)
        Me.txtMachineID.Style = Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox._Style.Bunifu
        Me.txtMachineID.TabIndex = 3
        Me.txtMachineID.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.txtMachineID.TextMarginBottom = 0
        Me.txtMachineID.TextMarginLeft = 5
        Me.txtMachineID.TextMarginTop = 0
        Me.txtMachineID.TextPlaceholder = "أدخل معلومة"
        Me.txtMachineID.UseSystemPasswordChar = False
        Me.txtMachineID.WordWrap = True
        '
        'GunaLabel33
        '
        Me.GunaLabel33.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GunaLabel33.AutoSize = True
        Me.GunaLabel33.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GunaLabel33.Location = New System.Drawing.Point(442, 5)
        Me.GunaLabel33.Name = "GunaLabel33"
        Me.GunaLabel33.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.GunaLabel33.Size = New System.Drawing.Size(27, 19)
        Me.GunaLabel33.TabIndex = 1
        Me.GunaLabel33.Text = "ID:"
        '
        'txtSavedMachineID
        '
        Me.txtSavedMachineID.AcceptsReturn = False
        Me.txtSavedMachineID.AcceptsTab = True
        Me.txtSavedMachineID.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtSavedMachineID.AnimationSpeed = 200
        Me.txtSavedMachineID.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.None
        Me.txtSavedMachineID.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.None
        Me.txtSavedMachineID.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtSavedMachineID.BackgroundImage = CType(resources.GetObject("txtSavedMachineID.BackgroundImage"), System.Drawing.Image)
        Me.txtSavedMachineID.blnApplyLanguageOnFocus = True
        Me.txtSavedMachineID.blnInputParmeter = False
        Me.txtSavedMachineID.blnSkipEnter = False
        Me.txtSavedMachineID.blnUseArabicLanguage = True
        Me.txtSavedMachineID.BorderColorActive = System.Drawing.Color.FromArgb(CType(CType(72, Byte), Integer), CType(CType(116, Byte), Integer), CType(CType(163, Byte), Integer))
        Me.txtSavedMachineID.BorderColorDisabled = System.Drawing.Color.FromArgb(CType(CType(161, Byte), Integer), CType(CType(161, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.txtSavedMachineID.BorderColorHover = System.Drawing.Color.FromArgb(CType(CType(105, Byte), Integer), CType(CType(181, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtSavedMachineID.BorderColorIdle = System.Drawing.Color.Silver
        Me.txtSavedMachineID.BorderRadius = 2
        Me.txtSavedMachineID.BorderThickness = 1
        Me.txtSavedMachineID.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.txtSavedMachineID.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtSavedMachineID.dblRangeEnd = Nothing
        Me.txtSavedMachineID.dblRangeStart = Nothing
        Me.txtSavedMachineID.DefaultFont = New System.Drawing.Font("Segoe UI Semibold", 9.75!)
        Me.txtSavedMachineID.DefaultText = ""
        Me.txtSavedMachineID.enmValidationPattern = NorreNor.ctrTextBox.CustomRegularExpressions.RegExTypesEnm.Text
        Me.txtSavedMachineID.FillColor = System.Drawing.Color.White
        Me.txtSavedMachineID.ForeColor = System.Drawing.Color.Black
        Me.txtSavedMachineID.HideSelection = True
        Me.txtSavedMachineID.IconLeft = Nothing
        Me.txtSavedMachineID.IconLeftCursor = System.Windows.Forms.Cursors.IBeam
        Me.txtSavedMachineID.IconPadding = 10
        Me.txtSavedMachineID.IconRight = Nothing
        Me.txtSavedMachineID.IconRightCursor = System.Windows.Forms.Cursors.IBeam
        Me.txtSavedMachineID.Lines = New String(-1) {}
        Me.txtSavedMachineID.Location = New System.Drawing.Point(669, 2)
        Me.txtSavedMachineID.MaxLength = 32767
        Me.txtSavedMachineID.MinimumSize = New System.Drawing.Size(0, 25)
        Me.txtSavedMachineID.Modified = False
        Me.txtSavedMachineID.Multiline = False
        Me.txtSavedMachineID.Name = "txtSavedMachineID"
        StateProperties35.BorderColor = System.Drawing.Color.FromArgb(CType(CType(72, Byte), Integer), CType(CType(116, Byte), Integer), CType(CType(163, Byte), Integer))
        StateProperties35.FillColor = System.Drawing.Color.Empty
        StateProperties35.ForeColor = System.Drawing.Color.Empty
        StateProperties35.PlaceholderForeColor = System.Drawing.Color.Empty
        Me.txtSavedMachineID.OnActiveState = StateProperties35
        StateProperties36.BorderColor = System.Drawing.Color.Empty
        StateProperties36.FillColor = System.Drawing.Color.White
        StateProperties36.ForeColor = System.Drawing.Color.Empty
        StateProperties36.PlaceholderForeColor = System.Drawing.Color.Silver
        Me.txtSavedMachineID.OnDisabledState = StateProperties36
        StateProperties37.BorderColor = System.Drawing.Color.FromArgb(CType(CType(105, Byte), Integer), CType(CType(181, Byte), Integer), CType(CType(255, Byte), Integer))
        StateProperties37.FillColor = System.Drawing.Color.Empty
        StateProperties37.ForeColor = System.Drawing.Color.Empty
        StateProperties37.PlaceholderForeColor = System.Drawing.Color.Empty
        Me.txtSavedMachineID.OnHoverState = StateProperties37
        StateProperties38.BorderColor = System.Drawing.Color.Silver
        StateProperties38.FillColor = System.Drawing.Color.White
        StateProperties38.ForeColor = System.Drawing.Color.Black
        StateProperties38.PlaceholderForeColor = System.Drawing.Color.Empty
        Me.txtSavedMachineID.OnIdleState = StateProperties38
        Me.txtSavedMachineID.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtSavedMachineID.PlaceholderForeColor = System.Drawing.Color.Silver
        Me.txtSavedMachineID.PlaceholderText = "أدخل معلومة"
        Me.txtSavedMachineID.ReadOnly = False
        Me.txtSavedMachineID.Required = False
        Me.txtSavedMachineID.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtSavedMachineID.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.txtSavedMachineID.SelectedText = ""
        Me.txtSavedMachineID.SelectionLength = 0
        Me.txtSavedMachineID.SelectionStart = 0
        Me.txtSavedMachineID.ShortcutsEnabled = True
        Me.txtSavedMachineID.Size = New System.Drawing.Size(120, 25)
        Me.txtSavedMachineID.Style = Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox._Style.Bunifu
        Me.txtSavedMachineID.TabIndex = 3
        Me.txtSavedMachineID.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.txtSavedMachineID.TextMarginBottom = 0
        Me.txtSavedMachineID.TextMarginLeft = 5
        Me.txtSavedMachineID.TextMarginTop = 0
        Me.txtSavedMachineID.TextPlaceholder = "أدخل معلومة"
        Me.txtSavedMachineID.UseSystemPasswordChar = False
        Me.txtSavedMachineID.WordWrap = True
        '
        'GunaLabel34
        '
        Me.GunaLabel34.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GunaLabel34.AutoSize = True
        Me.GunaLabel34.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GunaLabel34.Location = New System.Drawing.Point(595, 5)
        Me.GunaLabel34.Name = "GunaLabel34"
        Me.GunaLabel34.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.GunaLabel34.Size = New System.Drawing.Size(68, 19)
        Me.GunaLabel34.TabIndex = 1
        Me.GunaLabel34.Text = "Saved ID"
        '
        'GunaLabel35
        '
        Me.GunaLabel35.AutoSize = True
        Me.GunaLabel35.Font = New System.Drawing.Font("Segoe UI", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GunaLabel35.ForeColor = System.Drawing.Color.RoyalBlue
        Me.GunaLabel35.Location = New System.Drawing.Point(12, 6)
        Me.GunaLabel35.Name = "GunaLabel35"
        Me.GunaLabel35.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.GunaLabel35.Size = New System.Drawing.Size(66, 20)
        Me.GunaLabel35.TabIndex = 1
        Me.GunaLabel35.Text = "Version:"
        '
        'txtVersion
        '
        Me.txtVersion.AcceptsReturn = False
        Me.txtVersion.AcceptsTab = True
        Me.txtVersion.AnimationSpeed = 200
        Me.txtVersion.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.None
        Me.txtVersion.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.None
        Me.txtVersion.BackColor = System.Drawing.Color.White
        Me.txtVersion.BackgroundImage = CType(resources.GetObject("txtVersion.BackgroundImage"), System.Drawing.Image)
        Me.txtVersion.blnApplyLanguageOnFocus = True
        Me.txtVersion.blnInputParmeter = False
        Me.txtVersion.blnSkipEnter = False
        Me.txtVersion.blnUseArabicLanguage = True
        Me.txtVersion.BorderColorActive = System.Drawing.Color.FromArgb(CType(CType(72, Byte), Integer), CType(CType(116, Byte), Integer), CType(CType(163, Byte), Integer))
        Me.txtVersion.BorderColorDisabled = System.Drawing.Color.FromArgb(CType(CType(161, Byte), Integer), CType(CType(161, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.txtVersion.BorderColorHover = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtVersion.BorderColorIdle = System.Drawing.Color.Silver
        Me.txtVersion.BorderRadius = 2
        Me.txtVersion.BorderThickness = 0
        Me.txtVersion.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.txtVersion.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtVersion.dblRangeEnd = Nothing
        Me.txtVersion.dblRangeStart = Nothing
        Me.txtVersion.DefaultFont = New System.Drawing.Font("Segoe UI Semibold", 11.0!, System.Drawing.FontStyle.Bold)
        Me.txtVersion.DefaultText = "1.6.0.0"
        Me.txtVersion.enmValidationPattern = NorreNor.ctrTextBox.CustomRegularExpressions.RegExTypesEnm.Text
        Me.txtVersion.FillColor = System.Drawing.Color.White
        Me.txtVersion.ForeColor = System.Drawing.Color.DodgerBlue
        Me.txtVersion.HideSelection = True
        Me.txtVersion.IconLeft = Nothing
        Me.txtVersion.IconLeftCursor = System.Windows.Forms.Cursors.Hand
        Me.txtVersion.IconPadding = 10
        Me.txtVersion.IconRight = Nothing
        Me.txtVersion.IconRightCursor = System.Windows.Forms.Cursors.Hand
        Me.txtVersion.Lines = New String() {"1.6.0.0"}
        Me.txtVersion.Location = New System.Drawing.Point(125, 2)
        Me.txtVersion.MaxLength = 32767
        Me.txtVersion.MinimumSize = New System.Drawing.Size(0, 25)
        Me.txtVersion.Modified = False
        Me.txtVersion.Multiline = False
        Me.txtVersion.Name = "txtVersion"
        StateProperties39.BorderColor = System.Drawing.Color.FromArgb(CType(CType(72, Byte), Integer), CType(CType(116, Byte), Integer), CType(CType(163, Byte), Integer))
        StateProperties39.FillColor = System.Drawing.Color.Empty
        StateProperties39.ForeColor = System.Drawing.Color.Empty
        StateProperties39.PlaceholderForeColor = System.Drawing.Color.Empty
        Me.txtVersion.OnActiveState = StateProperties39
        StateProperties40.BorderColor = System.Drawing.Color.Empty
        StateProperties40.FillColor = System.Drawing.Color.White
        StateProperties40.ForeColor = System.Drawing.Color.Empty
        StateProperties40.PlaceholderForeColor = System.Drawing.Color.Silver
        Me.txtVersion.OnDisabledState = StateProperties40
        StateProperties41.BorderColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        StateProperties41.FillColor = System.Drawing.Color.Empty
        StateProperties41.ForeColor = System.Drawing.Color.Empty
        StateProperties41.PlaceholderForeColor = System.Drawing.Color.Empty
        Me.txtVersion.OnHoverState = StateProperties41
        StateProperties42.BorderColor = System.Drawing.Color.Silver
        StateProperties42.FillColor = System.Drawing.Color.White
        StateProperties42.ForeColor = System.Drawing.Color.DodgerBlue
        StateProperties42.PlaceholderForeColor = System.Drawing.Color.Empty
        Me.txtVersion.OnIdleState = StateProperties42
        Me.txtVersion.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtVersion.PlaceholderForeColor = System.Drawing.Color.Silver
        Me.txtVersion.PlaceholderText = ""
        Me.txtVersion.ReadOnly = False
        Me.txtVersion.Required = False
        Me.txtVersion.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtVersion.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.txtVersion.SelectedText = ""
        Me.txtVersion.SelectionLength = 0
        Me.txtVersion.SelectionStart = 0
        Me.txtVersion.ShortcutsEnabled = True
        Me.txtVersion.Size = New System.Drawing.Size(78, 25)
        Me.txtVersion.Style = Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox._Style.Bunifu
        Me.txtVersion.TabIndex = 3
        Me.txtVersion.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.txtVersion.TextMarginBottom = 0
        Me.txtVersion.TextMarginLeft = 5
        Me.txtVersion.TextMarginTop = 0
        Me.txtVersion.TextPlaceholder = ""
        Me.txtVersion.UseSystemPasswordChar = False
        Me.txtVersion.WordWrap = True
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(205, 2)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 4
        Me.PictureBox1.TabStop = False
        '
        'FrmLicense
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(828, 564)
        Me.Name = "FrmLicense"
        Me.Controls.SetChildIndex(Me.Guna2Panel1, 0)
        Me.Guna2Panel1.ResumeLayout(False)
        Me.Guna2Panel1.PerformLayout()
        Me.BunifuCards1.ResumeLayout(False)
        Me.BunifuCards1.PerformLayout()
        Me.Guna2Panel2.ResumeLayout(False)
        Me.Guna2Panel2.PerformLayout()
        Me.pnlFeaturs.ResumeLayout(False)
        Me.pnlFeaturs.PerformLayout()
        CType(Me.PB_IsRegister, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tog_Collect, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ToggleButton21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tog_Income, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ToggleButton20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tog_FileSystem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tog_Payroll, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ToggleButton19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tog_Company, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ToggleButton18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tog_Work, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ToggleButton22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ToggleButton23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ToggleButton17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tog_Outcome, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ToggleButton16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tog_Dashboard, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tog_Accounting, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tog_DocSearch, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tog_OnlineFTP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tog_OnlineDB, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tog_AutoBackup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ToggleButton15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tog_CaseCustom, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
