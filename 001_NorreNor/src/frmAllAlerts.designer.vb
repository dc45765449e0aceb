Imports Common
Partial Class frmAllAlerts
    Inherits BaseForm

    Friend WithEvents CtrSaveCancle1 As ctrSaveCancle
    Friend WithEvents txtAlertNote As NorreNor.ctrTextBox
    Friend WithEvents txtAlertReason As NorreNor.ctrTextBox
    Friend WithEvents cboTEMCategory As NorreNor.ctrComboBox
    Friend WithEvents TableLayoutPanel1 As TableLayoutPanel
    Friend WithEvents CtrComboBox1 As ctrComboBox
    Friend WithEvents Label3 As Label
    Friend WithEvents CtrAlertParties1 As ctrAlertParties
    Friend WithEvents Panel2 As Guna.UI2.WinForms.Guna2Panel
    Friend WithEvents CtrMyLabel1 As NorreNor.ctrMyLabel
    Friend WithEvents CtrMyLabel3 As NorreNor.ctrMyLabel
    Friend WithEvents dtpDueDate As Guna.UI.WinForms.GunaDateTimePicker
    Friend WithEvents CtrMyLabel4 As NorreNor.ctrMyLabel
    Friend WithEvents CtrMyLabel6 As NorreNor.ctrMyLabel
    Friend WithEvents CtrMyLabel5 As NorreNor.ctrMyLabel
    Friend WithEvents CtrMyLabel8 As NorreNor.ctrMyLabel
    Friend WithEvents btnEvent As Guna.UI.WinForms.GunaAdvenceButton
    Friend WithEvents pnlCompleted As System.Windows.Forms.Panel
    Friend WithEvents btnCompleted As Guna.UI.WinForms.GunaAdvenceButton
    Friend WithEvents tblEventHours As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents CtrMyLabel11 As NorreNor.ctrMyLabel
    Friend WithEvents cboUserID As NorreNor.ctrComboBox
    Friend WithEvents swAllDay As Guna.UI2.WinForms.Guna2ToggleSwitch
    Friend WithEvents CtrMyLabel9 As NorreNor.ctrMyLabel
    Friend WithEvents CtrMyLabel12 As NorreNor.ctrMyLabel
    Friend WithEvents cboLabelColored As Guna.UI2.WinForms.Guna2ComboBox
    Friend WithEvents cboReminderDuration As NorreNor.ctrComboBox
    Friend WithEvents BunifuPages1 As Bunifu.UI.WinForms.BunifuPages
    Friend WithEvents TP_Main As TabPage
    Friend WithEvents pnlInProgress As System.Windows.Forms.Panel
    Friend WithEvents btnInProgress As Guna.UI.WinForms.GunaAdvenceButton
    Friend WithEvents pnlNew As System.Windows.Forms.Panel
    Friend WithEvents btnNew As Guna.UI.WinForms.GunaAdvenceButton
    Friend WithEvents TP_SendTo_Custom As System.Windows.Forms.TabPage
    Friend WithEvents TP_Files As TabPage
    Friend WithEvents pnlRightMenue As Guna.UI2.WinForms.Guna2Panel
    Friend WithEvents btnSendTo_Custom As Guna.UI2.WinForms.Guna2CircleButton
    Friend WithEvents dtpTimeTo As DateTimePicker
    Friend WithEvents dtpTimeFrom As DateTimePicker
    Friend WithEvents btnOpen As Guna.UI.WinForms.GunaTileButton
    Friend WithEvents TEMSelectedFormDesc As NorreNor.ctrTextBox
    Friend WithEvents cboRelatedCategory As NorreNor.ctrComboBox
    Friend WithEvents CtrMyLabel2 As NorreNor.ctrMyLabel
    Friend WithEvents pnlRelatedCode As System.Windows.Forms.Panel
    Friend WithEvents btnUP_Folder As Bunifu.Framework.UI.BunifuImageButton
    Friend WithEvents btn_C_File As Guna.UI2.WinForms.Guna2CircleButton
    Friend WithEvents btn_A_SendEMail As Guna.UI2.WinForms.Guna2CircleButton
    Friend WithEvents btnSendToGoogle As Guna.UI2.WinForms.Guna2CircleButton
    Friend WithEvents txtSubCategory As ctrTextBox
    Friend WithEvents MultiSelectionComboBox1 As Syncfusion.Windows.Forms.Tools.MultiSelectionComboBox
    Friend WithEvents Panel1 As Panel
    Friend WithEvents CtrScreenOpener2 As NorreNor.ctrScreenOpener
    Friend WithEvents GradientLabel3 As Syncfusion.Windows.Forms.Tools.GradientLabel
    Friend WithEvents CtrScreenOpener1 As ctrScreenOpener

    'NOTE: The following procedure is required by the Windows Form Designer
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.CtrSaveCancle1 = New ctrSaveCancle()
        Me.txtAlertNote = New NorreNor.ctrTextBox()
        Me.txtAlertReason = New NorreNor.ctrTextBox()
        Me.cboTEMCategory = New NorreNor.ctrComboBox()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.CtrComboBox1 = New ctrComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.CtrAlertParties1 = New ctrAlertParties()
        Me.Panel2 = New Guna.UI2.WinForms.Guna2Panel()
        Me.CtrMyLabel1 = New NorreNor.ctrMyLabel()
        Me.CtrMyLabel3 = New NorreNor.ctrMyLabel()
        Me.dtpDueDate = New Guna.UI.WinForms.GunaDateTimePicker()
        Me.CtrMyLabel4 = New NorreNor.ctrMyLabel()
        Me.CtrMyLabel6 = New NorreNor.ctrMyLabel()
        Me.CtrMyLabel5 = New NorreNor.ctrMyLabel()
        Me.CtrMyLabel8 = New NorreNor.ctrMyLabel()
        Me.btnEvent = New Guna.UI.WinForms.GunaAdvenceButton()
        Me.pnlCompleted = New System.Windows.Forms.Panel()
        Me.btnCompleted = New Guna.UI.WinForms.GunaAdvenceButton()
        Me.tblEventHours = New System.Windows.Forms.TableLayoutPanel()
        Me.CtrMyLabel11 = New NorreNor.ctrMyLabel()
        Me.cboUserID = New NorreNor.ctrComboBox()
        Me.swAllDay = New Guna.UI2.WinForms.Guna2ToggleSwitch()
        Me.CtrMyLabel9 = New NorreNor.ctrMyLabel()
        Me.CtrMyLabel12 = New NorreNor.ctrMyLabel()
        Me.cboLabelColored = New Guna.UI2.WinForms.Guna2ComboBox()
        Me.cboReminderDuration = New NorreNor.ctrComboBox()
        Me.BunifuPages1 = New Bunifu.UI.WinForms.BunifuPages()
        Me.TP_Main = New System.Windows.Forms.TabPage()
        Me.pnlInProgress = New System.Windows.Forms.Panel()
        Me.btnInProgress = New Guna.UI.WinForms.GunaAdvenceButton()
        Me.pnlNew = New System.Windows.Forms.Panel()
        Me.btnNew = New Guna.UI.WinForms.GunaAdvenceButton()
        Me.TP_SendTo_Custom = New System.Windows.Forms.TabPage()
        Me.TP_Files = New System.Windows.Forms.TabPage()
        Me.pnlRightMenue = New Guna.UI2.WinForms.Guna2Panel()
        Me.btnSendTo_Custom = New Guna.UI2.WinForms.Guna2CircleButton()
        Me.dtpTimeTo = New System.Windows.Forms.DateTimePicker()
        Me.dtpTimeFrom = New System.Windows.Forms.DateTimePicker()
        Me.btnOpen = New Guna.UI.WinForms.GunaTileButton()
        Me.TEMSelectedFormDesc = New NorreNor.ctrTextBox()
        Me.cboRelatedCategory = New NorreNor.ctrComboBox()
        Me.CtrMyLabel2 = New NorreNor.ctrMyLabel()
        Me.pnlRelatedCode = New System.Windows.Forms.Panel()
        Me.btnUP_Folder = New Bunifu.Framework.UI.BunifuImageButton()
        Me.btn_C_File = New Guna.UI2.WinForms.Guna2CircleButton()
        Me.btn_A_SendEMail = New Guna.UI2.WinForms.Guna2CircleButton()
        Me.btnSendToGoogle = New Guna.UI2.WinForms.Guna2CircleButton()
        Me.txtSubCategory = New ctrTextBox()
        Me.MultiSelectionComboBox1 = New Syncfusion.Windows.Forms.Tools.MultiSelectionComboBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.CtrScreenOpener2 = New NorreNor.ctrScreenOpener()
        Me.GradientLabel3 = New Syncfusion.Windows.Forms.Tools.GradientLabel()
        Me.CtrScreenOpener1 = New ctrScreenOpener()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.pnlCompleted.SuspendLayout()
        Me.tblEventHours.SuspendLayout()
        Me.BunifuPages1.SuspendLayout()
        Me.TP_Main.SuspendLayout()
        Me.pnlInProgress.SuspendLayout()
        Me.pnlNew.SuspendLayout()
        Me.TP_SendTo_Custom.SuspendLayout()
        Me.TP_Files.SuspendLayout()
        Me.pnlRightMenue.SuspendLayout()
        Me.pnlRelatedCode.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlRightMenue
        '
        Me.pnlRightMenue.Controls.Add(Me.btnSendTo_Custom)
        Me.pnlRightMenue.Controls.Add(Me.btn_C_File)
        Me.pnlRightMenue.Controls.Add(Me.btn_A_SendEMail)
        Me.pnlRightMenue.Controls.Add(Me.btnSendToGoogle)
        Me.pnlRightMenue.Controls.Add(Me.btnUP_Folder)
        Me.pnlRightMenue.Dock = System.Windows.Forms.DockStyle.Right
        Me.pnlRightMenue.Name = "pnlRightMenue"
        Me.pnlRightMenue.Size = New System.Drawing.Size(120, 583)
        Me.pnlRightMenue.TabIndex = 1
        '
        'btnSendTo_Custom
        '
        Me.btnSendTo_Custom.Location = New System.Drawing.Point(26, 10)
        Me.btnSendTo_Custom.Name = "btnSendTo_Custom"
        Me.btnSendTo_Custom.Size = New System.Drawing.Size(90, 30)
        Me.btnSendTo_Custom.TabIndex = 0
        Me.btnSendTo_Custom.Text = "إرسال إلى..."
        Me.btnSendTo_Custom.ButtonMode = Guna.UI2.WinForms.Enums.ButtonMode.ToggleButton
        '
        'btn_C_File
        '
        Me.btn_C_File.Location = New System.Drawing.Point(26, 46)
        Me.btn_C_File.Name = "btn_C_File"
        Me.btn_C_File.Size = New System.Drawing.Size(90, 30)
        Me.btn_C_File.TabIndex = 1
        Me.btn_C_File.Text = "الملفات"
        Me.btn_C_File.ButtonMode = Guna.UI2.WinForms.Enums.ButtonMode.ToggleButton
        '
        'btn_A_SendEMail
        '
        Me.btn_A_SendEMail.Location = New System.Drawing.Point(26, 82)
        Me.btn_A_SendEMail.Name = "btn_A_SendEMail"
        Me.btn_A_SendEMail.Size = New System.Drawing.Size(90, 30)
        Me.btn_A_SendEMail.TabIndex = 2
        Me.btn_A_SendEMail.Text = "إرسال بريد"
        '
        'btnSendToGoogle
        '
        Me.btnSendToGoogle.Location = New System.Drawing.Point(26, 118)
        Me.btnSendToGoogle.Name = "btnSendToGoogle"
        Me.btnSendToGoogle.Size = New System.Drawing.Size(90, 30)
        Me.btnSendToGoogle.TabIndex = 3
        Me.btnSendToGoogle.Text = "Google"
        '
        'btnUP_Folder
        '
        Me.btnUP_Folder.Location = New System.Drawing.Point(2, 50)
        Me.btnUP_Folder.Name = "btnUP_Folder"
        Me.btnUP_Folder.Size = New System.Drawing.Size(22, 22)
        Me.btnUP_Folder.TabIndex = 9
        Me.btnUP_Folder.Visible = False
        '
        'BunifuPages1
        '
        Me.BunifuPages1.Controls.Add(Me.TP_Main)
        Me.BunifuPages1.Controls.Add(Me.TP_SendTo_Custom)
        Me.BunifuPages1.Controls.Add(Me.TP_Files)
        Me.BunifuPages1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BunifuPages1.Name = "BunifuPages1"
        Me.BunifuPages1.TabIndex = 0
        '
        'TP_Main
        '
        Me.TP_Main.Controls.Add(Me.Panel2)
        Me.TP_Main.Name = "TP_Main"
        Me.TP_Main.TabIndex = 0
        Me.TP_Main.Text = "التنبيه"
        Me.TP_Main.Padding = New System.Windows.Forms.Padding(3)
        Me.TP_Main.UseVisualStyleBackColor = True
        '
        'TP_SendTo_Custom
        '
        Me.TP_SendTo_Custom.Controls.Add(Me.CtrAlertParties1)
        Me.TP_SendTo_Custom.Name = "TP_SendTo_Custom"
        Me.TP_SendTo_Custom.TabIndex = 1
        Me.TP_SendTo_Custom.Text = "إرسال إلى"
        Me.TP_SendTo_Custom.Padding = New System.Windows.Forms.Padding(3)
        Me.TP_SendTo_Custom.UseVisualStyleBackColor = True
        '
        'TP_Files
        '
        Me.TP_Files.Name = "TP_Files"
        Me.TP_Files.TabIndex = 2
        Me.TP_Files.Text = "الملفات"
        Me.TP_Files.Padding = New System.Windows.Forms.Padding(3)
        Me.TP_Files.UseVisualStyleBackColor = True
        '
        'CtrAlertParties1
        '
        Me.CtrAlertParties1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtrAlertParties1.Name = "CtrAlertParties1"
        Me.CtrAlertParties1.TabIndex = 0
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.GradientLabel3)
        Me.Panel2.Controls.Add(Me.CtrMyLabel1)
        Me.Panel2.Controls.Add(Me.txtAlertReason)
        Me.Panel2.Controls.Add(Me.CtrMyLabel3)
        Me.Panel2.Controls.Add(Me.dtpDueDate)
        Me.Panel2.Controls.Add(Me.CtrMyLabel9)
        Me.Panel2.Controls.Add(Me.swAllDay)
        Me.Panel2.Controls.Add(Me.tblEventHours)
        Me.Panel2.Controls.Add(Me.CtrMyLabel8)
        Me.Panel2.Controls.Add(Me.cboTEMCategory)
        Me.Panel2.Controls.Add(Me.cboLabelColored)
        Me.Panel2.Controls.Add(Me.txtSubCategory)
        Me.Panel2.Controls.Add(Me.CtrComboBox1)
        Me.Panel2.Controls.Add(Me.CtrMyLabel2)
        Me.Panel2.Controls.Add(Me.cboRelatedCategory)
        Me.Panel2.Controls.Add(Me.pnlRelatedCode)
        Me.Panel2.Controls.Add(Me.CtrMyLabel11)
        Me.Panel2.Controls.Add(Me.cboUserID)
        Me.Panel2.Controls.Add(Me.CtrMyLabel12)
        Me.Panel2.Controls.Add(Me.cboReminderDuration)
        Me.Panel2.Controls.Add(Me.TableLayoutPanel1)
        Me.Panel2.Controls.Add(Me.Panel1)
        Me.Panel2.Controls.Add(Me.pnlNew)
        Me.Panel2.Controls.Add(Me.pnlInProgress)
        Me.Panel2.Controls.Add(Me.pnlCompleted)
        Me.Panel2.Controls.Add(Me.btnEvent)
        Me.Panel2.Controls.Add(Me.CtrMyLabel5)
        Me.Panel2.Controls.Add(Me.txtAlertNote)
        Me.Panel2.Controls.Add(Me.CtrSaveCancle1)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Name = "Panel2"
        Me.Panel2.TabIndex = 0
        '
        'GradientLabel3
        '
        Me.GradientLabel3.Dock = System.Windows.Forms.DockStyle.Top
        Me.GradientLabel3.Name = "GradientLabel3"
        Me.GradientLabel3.Size = New System.Drawing.Size(1000, 28)
        Me.GradientLabel3.TabIndex = 0
        Me.GradientLabel3.Text = "التنبيهات والمهام"
        Me.GradientLabel3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CtrMyLabel1
        '
        Me.CtrMyLabel1.Location = New System.Drawing.Point(880, 40)
        Me.CtrMyLabel1.Name = "CtrMyLabel1"
        Me.CtrMyLabel1.Size = New System.Drawing.Size(110, 22)
        Me.CtrMyLabel1.TabIndex = 2
        Me.CtrMyLabel1.strSetLabelText = "العنوان:"
        '
        'txtAlertReason
        '
        Me.txtAlertReason.Location = New System.Drawing.Point(274, 36)
        Me.txtAlertReason.Name = "txtAlertReason"
        Me.txtAlertReason.Size = New System.Drawing.Size(600, 30)
        Me.txtAlertReason.TabIndex = 1
        '
        'CtrMyLabel3
        '
        Me.CtrMyLabel3.Location = New System.Drawing.Point(880, 78)
        Me.CtrMyLabel3.Name = "CtrMyLabel3"
        Me.CtrMyLabel3.Size = New System.Drawing.Size(110, 22)
        Me.CtrMyLabel3.TabIndex = 4
        Me.CtrMyLabel3.strSetLabelText = "التاريخ:"
        '
        'dtpDueDate
        '
        Me.dtpDueDate.Location = New System.Drawing.Point(654, 74)
        Me.dtpDueDate.Name = "dtpDueDate"
        Me.dtpDueDate.Size = New System.Drawing.Size(220, 30)
        Me.dtpDueDate.TabIndex = 3
        '
        'CtrMyLabel9
        '
        Me.CtrMyLabel9.Location = New System.Drawing.Point(555, 78)
        Me.CtrMyLabel9.Name = "CtrMyLabel9"
        Me.CtrMyLabel9.Size = New System.Drawing.Size(90, 22)
        Me.CtrMyLabel9.TabIndex = 6
        Me.CtrMyLabel9.strSetLabelText = "طوال اليوم:"
        '
        'swAllDay
        '
        Me.swAllDay.Location = New System.Drawing.Point(520, 80)
        Me.swAllDay.Name = "swAllDay"
        Me.swAllDay.Size = New System.Drawing.Size(30, 20)
        Me.swAllDay.TabIndex = 5
        '
        'tblEventHours
        '
        Me.tblEventHours.ColumnCount = 4
        Me.tblEventHours.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 35.0!))
        Me.tblEventHours.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 15.0!))
        Me.tblEventHours.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 35.0!))
        Me.tblEventHours.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 15.0!))
        Me.tblEventHours.RowCount = 1
        Me.tblEventHours.Controls.Add(Me.dtpTimeTo, 0, 0)
        Me.tblEventHours.Controls.Add(Me.CtrMyLabel6, 1, 0)
        Me.tblEventHours.Controls.Add(Me.dtpTimeFrom, 2, 0)
        Me.tblEventHours.Controls.Add(Me.CtrMyLabel4, 3, 0)
        Me.tblEventHours.Location = New System.Drawing.Point(130, 72)
        Me.tblEventHours.Name = "tblEventHours"
        Me.tblEventHours.Size = New System.Drawing.Size(380, 34)
        Me.tblEventHours.TabIndex = 7
        '
        'CtrMyLabel4
        '
        Me.CtrMyLabel4.Name = "CtrMyLabel4"
        Me.CtrMyLabel4.Size = New System.Drawing.Size(50, 22)
        Me.CtrMyLabel4.TabIndex = 3
        Me.CtrMyLabel4.strSetLabelText = "من:"
        Me.CtrMyLabel4.Anchor = System.Windows.Forms.AnchorStyles.Right
        '
        'dtpTimeFrom
        '
        Me.dtpTimeFrom.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dtpTimeFrom.Name = "dtpTimeFrom"
        Me.dtpTimeFrom.TabIndex = 2
        Me.dtpTimeFrom.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dtpTimeFrom.ShowUpDown = True
        '
        'CtrMyLabel6
        '
        Me.CtrMyLabel6.Name = "CtrMyLabel6"
        Me.CtrMyLabel6.Size = New System.Drawing.Size(50, 22)
        Me.CtrMyLabel6.TabIndex = 1
        Me.CtrMyLabel6.strSetLabelText = "إلى:"
        Me.CtrMyLabel6.Anchor = System.Windows.Forms.AnchorStyles.Right
        '
        'dtpTimeTo
        '
        Me.dtpTimeTo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dtpTimeTo.Name = "dtpTimeTo"
        Me.dtpTimeTo.TabIndex = 0
        Me.dtpTimeTo.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dtpTimeTo.ShowUpDown = True
        '
        'CtrMyLabel8
        '
        Me.CtrMyLabel8.Location = New System.Drawing.Point(880, 116)
        Me.CtrMyLabel8.Name = "CtrMyLabel8"
        Me.CtrMyLabel8.Size = New System.Drawing.Size(110, 22)
        Me.CtrMyLabel8.TabIndex = 9
        Me.CtrMyLabel8.strSetLabelText = "التصنيف:"
        '
        'cboTEMCategory
        '
        Me.cboTEMCategory.Location = New System.Drawing.Point(574, 112)
        Me.cboTEMCategory.Name = "cboTEMCategory"
        Me.cboTEMCategory.Size = New System.Drawing.Size(300, 30)
        Me.cboTEMCategory.TabIndex = 8
        '
        'cboLabelColored
        '
        Me.cboLabelColored.Items.AddRange(New Object() {"أخرى", "قضايا", "جلسات", "أعمال محاماة", "مشاركين", "شركات", "مكتب", "فواتير", "مصاريف", "رواتب", "تحصيلات", "محاسبة", "أصول"})
        Me.cboLabelColored.Location = New System.Drawing.Point(444, 114)
        Me.cboLabelColored.Name = "cboLabelColored"
        Me.cboLabelColored.Size = New System.Drawing.Size(120, 26)
        Me.cboLabelColored.TabIndex = 10
        '
        'txtSubCategory
        '
        Me.txtSubCategory.Location = New System.Drawing.Point(130, 112)
        Me.txtSubCategory.Name = "txtSubCategory"
        Me.txtSubCategory.Size = New System.Drawing.Size(200, 30)
        Me.txtSubCategory.TabIndex = 11
        '
        'CtrComboBox1
        '
        Me.CtrComboBox1.Location = New System.Drawing.Point(130, 146)
        Me.CtrComboBox1.Name = "CtrComboBox1"
        Me.CtrComboBox1.Size = New System.Drawing.Size(200, 30)
        Me.CtrComboBox1.TabIndex = 12
        Me.CtrComboBox1.Visible = False
        '
        'CtrMyLabel2
        '
        Me.CtrMyLabel2.Location = New System.Drawing.Point(880, 154)
        Me.CtrMyLabel2.Name = "CtrMyLabel2"
        Me.CtrMyLabel2.Size = New System.Drawing.Size(110, 22)
        Me.CtrMyLabel2.TabIndex = 14
        Me.CtrMyLabel2.strSetLabelText = "مرتبط بـ:"
        '
        'cboRelatedCategory
        '
        Me.cboRelatedCategory.Location = New System.Drawing.Point(574, 150)
        Me.cboRelatedCategory.Name = "cboRelatedCategory"
        Me.cboRelatedCategory.Size = New System.Drawing.Size(300, 30)
        Me.cboRelatedCategory.TabIndex = 13
        '
        'pnlRelatedCode
        '
        Me.pnlRelatedCode.Controls.Add(Me.TEMSelectedFormDesc)
        Me.pnlRelatedCode.Controls.Add(Me.CtrScreenOpener1)
        Me.pnlRelatedCode.Controls.Add(Me.btnOpen)
        Me.pnlRelatedCode.Location = New System.Drawing.Point(130, 150)
        Me.pnlRelatedCode.Name = "pnlRelatedCode"
        Me.pnlRelatedCode.Size = New System.Drawing.Size(434, 32)
        Me.pnlRelatedCode.TabIndex = 15
        Me.pnlRelatedCode.Visible = False
        '
        'btnOpen
        '
        Me.btnOpen.Location = New System.Drawing.Point(396, 2)
        Me.btnOpen.Name = "btnOpen"
        Me.btnOpen.Size = New System.Drawing.Size(34, 28)
        Me.btnOpen.TabIndex = 0
        Me.btnOpen.Text = ". . ."
        '
        'CtrScreenOpener1
        '
        Me.CtrScreenOpener1.Location = New System.Drawing.Point(364, 4)
        Me.CtrScreenOpener1.Name = "CtrScreenOpener1"
        Me.CtrScreenOpener1.Size = New System.Drawing.Size(28, 22)
        Me.CtrScreenOpener1.TabIndex = 1
        '
        'TEMSelectedFormDesc
        '
        Me.TEMSelectedFormDesc.Location = New System.Drawing.Point(2, 1)
        Me.TEMSelectedFormDesc.Name = "TEMSelectedFormDesc"
        Me.TEMSelectedFormDesc.Size = New System.Drawing.Size(358, 30)
        Me.TEMSelectedFormDesc.TabIndex = 2
        '
        'CtrMyLabel11
        '
        Me.CtrMyLabel11.Location = New System.Drawing.Point(880, 192)
        Me.CtrMyLabel11.Name = "CtrMyLabel11"
        Me.CtrMyLabel11.Size = New System.Drawing.Size(110, 22)
        Me.CtrMyLabel11.TabIndex = 17
        Me.CtrMyLabel11.strSetLabelText = "إلى:"
        '
        'cboUserID
        '
        Me.cboUserID.Location = New System.Drawing.Point(574, 188)
        Me.cboUserID.Name = "cboUserID"
        Me.cboUserID.Size = New System.Drawing.Size(300, 30)
        Me.cboUserID.TabIndex = 16
        '
        'CtrMyLabel12
        '
        Me.CtrMyLabel12.Location = New System.Drawing.Point(880, 230)
        Me.CtrMyLabel12.Name = "CtrMyLabel12"
        Me.CtrMyLabel12.Size = New System.Drawing.Size(110, 22)
        Me.CtrMyLabel12.TabIndex = 19
        Me.CtrMyLabel12.strSetLabelText = "التذكير:"
        '
        'cboReminderDuration
        '
        Me.cboReminderDuration.Location = New System.Drawing.Point(574, 226)
        Me.cboReminderDuration.Name = "cboReminderDuration"
        Me.cboReminderDuration.Size = New System.Drawing.Size(300, 30)
        Me.cboReminderDuration.TabIndex = 18
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 85.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 15.0!))
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.Controls.Add(Me.MultiSelectionComboBox1, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Label3, 1, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(260, 264)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(730, 32)
        Me.TableLayoutPanel1.TabIndex = 20
        '
        'Label3
        '
        Me.Label3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label3.Name = "Label3"
        Me.Label3.TabIndex = 1
        Me.Label3.Text = "الحضور:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'MultiSelectionComboBox1
        '
        Me.MultiSelectionComboBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MultiSelectionComboBox1.Name = "MultiSelectionComboBox1"
        Me.MultiSelectionComboBox1.TabIndex = 0
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.CtrScreenOpener2)
        Me.Panel1.Location = New System.Drawing.Point(220, 266)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(34, 28)
        Me.Panel1.TabIndex = 21
        '
        'CtrScreenOpener2
        '
        Me.CtrScreenOpener2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtrScreenOpener2.Name = "CtrScreenOpener2"
        Me.CtrScreenOpener2.TabIndex = 0
        '
        'pnlNew
        '
        Me.pnlNew.Controls.Add(Me.btnNew)
        Me.pnlNew.Location = New System.Drawing.Point(774, 304)
        Me.pnlNew.Name = "pnlNew"
        Me.pnlNew.Size = New System.Drawing.Size(100, 30)
        Me.pnlNew.TabIndex = 22
        '
        'btnNew
        '
        Me.btnNew.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnNew.Name = "btnNew"
        Me.btnNew.TabIndex = 0
        Me.btnNew.Text = "جديد"
        '
        'pnlInProgress
        '
        Me.pnlInProgress.Controls.Add(Me.btnInProgress)
        Me.pnlInProgress.Location = New System.Drawing.Point(664, 304)
        Me.pnlInProgress.Name = "pnlInProgress"
        Me.pnlInProgress.Size = New System.Drawing.Size(100, 30)
        Me.pnlInProgress.TabIndex = 23
        '
        'btnInProgress
        '
        Me.btnInProgress.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnInProgress.Name = "btnInProgress"
        Me.btnInProgress.TabIndex = 0
        Me.btnInProgress.Text = "قيد التنفيذ"
        '
        'pnlCompleted
        '
        Me.pnlCompleted.Controls.Add(Me.btnCompleted)
        Me.pnlCompleted.Location = New System.Drawing.Point(554, 304)
        Me.pnlCompleted.Name = "pnlCompleted"
        Me.pnlCompleted.Size = New System.Drawing.Size(100, 30)
        Me.pnlCompleted.TabIndex = 24
        '
        'btnCompleted
        '
        Me.btnCompleted.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnCompleted.Name = "btnCompleted"
        Me.btnCompleted.TabIndex = 0
        Me.btnCompleted.Text = "منجز"
        '
        'btnEvent
        '
        Me.btnEvent.Location = New System.Drawing.Point(444, 304)
        Me.btnEvent.Name = "btnEvent"
        Me.btnEvent.Size = New System.Drawing.Size(100, 30)
        Me.btnEvent.TabIndex = 25
        Me.btnEvent.Text = "حدث"
        '
        'CtrMyLabel5
        '
        Me.CtrMyLabel5.Location = New System.Drawing.Point(880, 346)
        Me.CtrMyLabel5.Name = "CtrMyLabel5"
        Me.CtrMyLabel5.Size = New System.Drawing.Size(110, 22)
        Me.CtrMyLabel5.TabIndex = 27
        Me.CtrMyLabel5.strSetLabelText = "ملاحظات:"
        '
        'txtAlertNote
        '
        Me.txtAlertNote.Location = New System.Drawing.Point(124, 342)
        Me.txtAlertNote.Name = "txtAlertNote"
        Me.txtAlertNote.Size = New System.Drawing.Size(750, 90)
        Me.txtAlertNote.TabIndex = 26
        Me.txtAlertNote.Multiline = True
        '
        'CtrSaveCancle1
        '
        Me.CtrSaveCancle1.Location = New System.Drawing.Point(420, 440)
        Me.CtrSaveCancle1.Name = "CtrSaveCancle1"
        Me.CtrSaveCancle1.Size = New System.Drawing.Size(146, 30)
        Me.CtrSaveCancle1.TabIndex = 28
        '
        'frmAllAlerts
        '
        Me.ClientSize = New System.Drawing.Size(1150, 625)
        Me.Guna2Panel1.Controls.Add(Me.BunifuPages1)
        Me.Guna2Panel1.Controls.Add(Me.pnlRightMenue)
        Me.Name = "frmAllAlerts"
        Me.strSetScreenName = "التنبيهات"
        Me.Text = "التنبيهات"
        Me.Panel1.ResumeLayout(False)
        Me.pnlRelatedCode.ResumeLayout(False)
        Me.pnlRightMenue.ResumeLayout(False)
        Me.TP_Files.ResumeLayout(False)
        Me.TP_SendTo_Custom.ResumeLayout(False)
        Me.pnlNew.ResumeLayout(False)
        Me.pnlInProgress.ResumeLayout(False)
        Me.TP_Main.ResumeLayout(False)
        Me.BunifuPages1.ResumeLayout(False)
        Me.tblEventHours.ResumeLayout(False)
        Me.pnlCompleted.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
