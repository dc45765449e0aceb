<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MySchdule
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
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
        Me.Guna2Panel1 = New Guna.UI2.WinForms.Guna2Panel()
        Me.txtstatuscolor = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.TextBoxExt1 = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.switchOnlyMyMsgs = New Guna.UI.WinForms.GunaGoogleSwitch()
        Me.btnFilter = New Guna.UI2.WinForms.Guna2Button()
        Me.cboStatus = New Guna.UI2.WinForms.Guna2ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.lblSendTo = New System.Windows.Forms.Label()
        Me.cboTEMCategory = New ctrComboBox()
        Me.cboUserID = New ctrComboBox()
        Me.btnShowAllDayEvents = New Guna.UI2.WinForms.Guna2Button()
        Me.Guna2Button3 = New Guna.UI2.WinForms.Guna2Button()
        Me.btnShowDay = New Guna.UI2.WinForms.Guna2Button()
        Me.Guna2Button1 = New Guna.UI2.WinForms.Guna2Button()
        Me.scheduleControl1 = New Syncfusion.Windows.Forms.Schedule.ScheduleControl()
        Me.Guna2Panel1.SuspendLayout()
        CType(Me.txtstatuscolor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxExt1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Guna2Panel1
        '
        Me.Guna2Panel1.BackColor = System.Drawing.Color.White
        Me.Guna2Panel1.BorderColor = System.Drawing.Color.White
        Me.Guna2Panel1.BorderRadius = 1
        Me.Guna2Panel1.Controls.Add(Me.txtstatuscolor)
        Me.Guna2Panel1.Controls.Add(Me.TextBoxExt1)
        Me.Guna2Panel1.Controls.Add(Me.switchOnlyMyMsgs)
        Me.Guna2Panel1.Controls.Add(Me.btnFilter)
        Me.Guna2Panel1.Controls.Add(Me.cboStatus)
        Me.Guna2Panel1.Controls.Add(Me.Label1)
        Me.Guna2Panel1.Controls.Add(Me.Label3)
        Me.Guna2Panel1.Controls.Add(Me.Label4)
        Me.Guna2Panel1.Controls.Add(Me.lblSendTo)
        Me.Guna2Panel1.Controls.Add(Me.cboTEMCategory)
        Me.Guna2Panel1.Controls.Add(Me.cboUserID)
        Me.Guna2Panel1.Controls.Add(Me.btnShowAllDayEvents)
        Me.Guna2Panel1.Controls.Add(Me.Guna2Button3)
        Me.Guna2Panel1.Controls.Add(Me.btnShowDay)
        Me.Guna2Panel1.Controls.Add(Me.Guna2Button1)
        Me.Guna2Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Guna2Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Guna2Panel1.Name = "Guna2Panel1"
        Me.Guna2Panel1.ShadowDecoration.Parent = Me.Guna2Panel1
        Me.Guna2Panel1.Size = New System.Drawing.Size(1300, 67)
        Me.Guna2Panel1.TabIndex = 0
        '
        'txtstatuscolor
        '
        Me.txtstatuscolor.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtstatuscolor.BeforeTouchSize = New System.Drawing.Size(136, 13)
        Me.txtstatuscolor.BorderColor = System.Drawing.Color.White
        Me.txtstatuscolor.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtstatuscolor.Location = New System.Drawing.Point(358, 9)
        Me.txtstatuscolor.Name = "txtstatuscolor"
        Me.txtstatuscolor.ReadOnly = True
        Me.txtstatuscolor.Size = New System.Drawing.Size(116, 13)
        Me.txtstatuscolor.TabIndex = 92
        '
        'TextBoxExt1
        '
        Me.TextBoxExt1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxExt1.BeforeTouchSize = New System.Drawing.Size(136, 13)
        Me.TextBoxExt1.BorderColor = System.Drawing.Color.White
        Me.TextBoxExt1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxExt1.Location = New System.Drawing.Point(535, 9)
        Me.TextBoxExt1.Name = "TextBoxExt1"
        Me.TextBoxExt1.ReadOnly = True
        Me.TextBoxExt1.Size = New System.Drawing.Size(136, 13)
        Me.TextBoxExt1.TabIndex = 92
        '
        'switchOnlyMyMsgs
        '
        Me.switchOnlyMyMsgs.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.switchOnlyMyMsgs.BaseColor = System.Drawing.Color.White
        Me.switchOnlyMyMsgs.Checked = True
        Me.switchOnlyMyMsgs.CheckedOffColor = System.Drawing.Color.DarkGray
        Me.switchOnlyMyMsgs.CheckedOnColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(88, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.switchOnlyMyMsgs.FillColor = System.Drawing.Color.White
        Me.switchOnlyMyMsgs.Location = New System.Drawing.Point(866, 6)
        Me.switchOnlyMyMsgs.Name = "switchOnlyMyMsgs"
        Me.switchOnlyMyMsgs.Size = New System.Drawing.Size(38, 20)
        Me.switchOnlyMyMsgs.TabIndex = 89
        '
        'btnFilter
        '
        Me.btnFilter.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnFilter.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnFilter.BorderThickness = 1
        Me.btnFilter.CheckedState.Parent = Me.btnFilter
        Me.btnFilter.CustomImages.Parent = Me.btnFilter
        Me.btnFilter.FillColor = System.Drawing.Color.White
        Me.btnFilter.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnFilter.ForeColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnFilter.HoverState.Parent = Me.btnFilter
        Me.btnFilter.Location = New System.Drawing.Point(281, 26)
        Me.btnFilter.Name = "btnFilter"
        Me.btnFilter.ShadowDecoration.Parent = Me.btnFilter
        Me.btnFilter.Size = New System.Drawing.Size(53, 26)
        Me.btnFilter.TabIndex = 88
        Me.btnFilter.Text = "بحث"
        '
        'cboStatus
        '
        Me.cboStatus.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboStatus.BackColor = System.Drawing.Color.Azure
        Me.cboStatus.BorderColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(46, Byte), Integer))
        Me.cboStatus.BorderRadius = 1
        Me.cboStatus.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cboStatus.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboStatus.FocusedColor = System.Drawing.Color.Empty
        Me.cboStatus.FocusedState.Parent = Me.cboStatus
        Me.cboStatus.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.cboStatus.ForeColor = System.Drawing.Color.FromArgb(CType(CType(68, Byte), Integer), CType(CType(88, Byte), Integer), CType(CType(112, Byte), Integer))
        Me.cboStatus.FormattingEnabled = True
        Me.cboStatus.HoverState.FillColor = System.Drawing.Color.PaleGreen
        Me.cboStatus.HoverState.Parent = Me.cboStatus
        Me.cboStatus.IntegralHeight = False
        Me.cboStatus.ItemHeight = 20
        Me.cboStatus.ItemsAppearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cboStatus.ItemsAppearance.Parent = Me.cboStatus
        Me.cboStatus.ItemsAppearance.SelectedBackColor = System.Drawing.Color.PaleGreen
        Me.cboStatus.Location = New System.Drawing.Point(358, 26)
        Me.cboStatus.MaxDropDownItems = 12
        Me.cboStatus.Name = "cboStatus"
        Me.cboStatus.ShadowDecoration.Parent = Me.cboStatus
        Me.cboStatus.Size = New System.Drawing.Size(116, 26)
        Me.cboStatus.TabIndex = 87
        Me.cboStatus.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(480, 34)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(38, 13)
        Me.Label1.TabIndex = 86
        Me.Label1.Text = "الحاله"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label3
        '
        Me.Label3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(679, 34)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(25, 13)
        Me.Label3.TabIndex = 86
        Me.Label3.Text = "نوع"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label4
        '
        Me.Label4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Fuchsia
        Me.Label4.Location = New System.Drawing.Point(915, 8)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(89, 13)
        Me.Label4.TabIndex = 86
        Me.Label4.Text = "مرسل إلي فقط"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblSendTo
        '
        Me.lblSendTo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblSendTo.AutoSize = True
        Me.lblSendTo.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSendTo.Location = New System.Drawing.Point(912, 34)
        Me.lblSendTo.Name = "lblSendTo"
        Me.lblSendTo.Size = New System.Drawing.Size(71, 13)
        Me.lblSendTo.TabIndex = 86
        Me.lblSendTo.Text = "المرسل إليه"
        Me.lblSendTo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cboTEMCategory
        '
        Me.cboTEMCategory.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboTEMCategory.DataSource = Nothing
        Me.cboTEMCategory.DisplayMember = Nothing
        Me.cboTEMCategory.dtmNewspaperReportDateFrom = Nothing
        Me.cboTEMCategory.dtmNewsPaperReportDateTo = Nothing
        Me.cboTEMCategory.EnableSearch = False
        Me.cboTEMCategory.Font = New System.Drawing.Font("Tahoma", 7.0!)
        Me.cboTEMCategory.intAccountType = Nothing
        Me.cboTEMCategory.intAssessmentCategoryId = Nothing
        Me.cboTEMCategory.intCaseID = Nothing
        Me.cboTEMCategory.intCourtId = Nothing
        Me.cboTEMCategory.intCourtJudgmentType = Nothing
        Me.cboTEMCategory.intCourtLocation = CType(-1, Long)
        Me.cboTEMCategory.intCourtType = Nothing
        Me.cboTEMCategory.intCourtTypeCode = Nothing
        Me.cboTEMCategory.intDepartmentCode = Nothing
        Me.cboTEMCategory.intDocumentTypeCode = Nothing
        Me.cboTEMCategory.intEventStatusCode = CType(0, Long)
        Me.cboTEMCategory.IntExcePartyTypCode = CType(-1, Long)
        Me.cboTEMCategory.intIsWork = Nothing
        Me.cboTEMCategory.intNewsPaperReportClosed = Nothing
        Me.cboTEMCategory.intNpDocumentCategoryCode = Nothing
        Me.cboTEMCategory.intParaFirst = Nothing
        Me.cboTEMCategory.IntPartyCode = CType(-1, Long)
        Me.cboTEMCategory.IntPartyTypCode = CType(-1, Long)
        Me.cboTEMCategory.intPetitionTemplete = Nothing
        Me.cboTEMCategory.intPropertyTypeCode = Nothing
        Me.cboTEMCategory.intRegBook = CType(0, Long)
        Me.cboTEMCategory.KeepYellowIfReadOnly = False
        Me.cboTEMCategory.Location = New System.Drawing.Point(530, 24)
        Me.cboTEMCategory.LookupType = ctrComboBox.LookupEnum.AlertContactCategory
        Me.cboTEMCategory.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.cboTEMCategory.Name = "cboTEMCategory"
        Me.cboTEMCategory.Required = False
        Me.cboTEMCategory.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.cboTEMCategory.SelectedText = ""
        Me.cboTEMCategory.SelectedValue = Nothing
        Me.cboTEMCategory.Size = New System.Drawing.Size(148, 30)
        Me.cboTEMCategory.TabIndex = 85
        Me.cboTEMCategory.ValueMember = Nothing
        '
        'cboUserID
        '
        Me.cboUserID.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboUserID.DataSource = Nothing
        Me.cboUserID.DisplayMember = Nothing
        Me.cboUserID.dtmNewspaperReportDateFrom = Nothing
        Me.cboUserID.dtmNewsPaperReportDateTo = Nothing
        Me.cboUserID.EnableSearch = False
        Me.cboUserID.Font = New System.Drawing.Font("Tahoma", 7.0!)
        Me.cboUserID.intAccountType = Nothing
        Me.cboUserID.intAssessmentCategoryId = Nothing
        Me.cboUserID.intCaseID = Nothing
        Me.cboUserID.intCourtId = Nothing
        Me.cboUserID.intCourtJudgmentType = Nothing
        Me.cboUserID.intCourtLocation = CType(-1, Long)
        Me.cboUserID.intCourtType = Nothing
        Me.cboUserID.intCourtTypeCode = Nothing
        Me.cboUserID.intDepartmentCode = Nothing
        Me.cboUserID.intDocumentTypeCode = Nothing
        Me.cboUserID.intEventStatusCode = CType(0, Long)
        Me.cboUserID.IntExcePartyTypCode = CType(-1, Long)
        Me.cboUserID.intIsWork = Nothing
        Me.cboUserID.intNewsPaperReportClosed = Nothing
        Me.cboUserID.intNpDocumentCategoryCode = Nothing
        Me.cboUserID.intParaFirst = Nothing
        Me.cboUserID.IntPartyCode = CType(-1, Long)
        Me.cboUserID.IntPartyTypCode = CType(-1, Long)
        Me.cboUserID.intPetitionTemplete = Nothing
        Me.cboUserID.intPropertyTypeCode = Nothing
        Me.cboUserID.intRegBook = CType(0, Long)
        Me.cboUserID.KeepYellowIfReadOnly = False
        Me.cboUserID.Location = New System.Drawing.Point(713, 24)
        Me.cboUserID.LookupType = ctrComboBox.LookupEnum.TaskUsers
        Me.cboUserID.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.cboUserID.Name = "cboUserID"
        Me.cboUserID.Required = True
        Me.cboUserID.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.cboUserID.SelectedText = ""
        Me.cboUserID.SelectedValue = Nothing
        Me.cboUserID.Size = New System.Drawing.Size(197, 30)
        Me.cboUserID.TabIndex = 84
        Me.cboUserID.ValueMember = Nothing
        '
        'btnShowAllDayEvents
        '
        Me.btnShowAllDayEvents.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnShowAllDayEvents.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnShowAllDayEvents.BorderThickness = 1
        Me.btnShowAllDayEvents.CheckedState.Parent = Me.btnShowAllDayEvents
        Me.btnShowAllDayEvents.CustomImages.Parent = Me.btnShowAllDayEvents
        Me.btnShowAllDayEvents.FillColor = System.Drawing.Color.White
        Me.btnShowAllDayEvents.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnShowAllDayEvents.ForeColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnShowAllDayEvents.HoverState.Parent = Me.btnShowAllDayEvents
        Me.btnShowAllDayEvents.Location = New System.Drawing.Point(1018, 18)
        Me.btnShowAllDayEvents.Name = "btnShowAllDayEvents"
        Me.btnShowAllDayEvents.ShadowDecoration.Parent = Me.btnShowAllDayEvents
        Me.btnShowAllDayEvents.Size = New System.Drawing.Size(88, 38)
        Me.btnShowAllDayEvents.TabIndex = 0
        Me.btnShowAllDayEvents.Text = "مهمات كل اليوم"
        '
        'Guna2Button3
        '
        Me.Guna2Button3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Guna2Button3.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Guna2Button3.BorderThickness = 1
        Me.Guna2Button3.CheckedState.Parent = Me.Guna2Button3
        Me.Guna2Button3.CustomImages.Parent = Me.Guna2Button3
        Me.Guna2Button3.FillColor = System.Drawing.Color.White
        Me.Guna2Button3.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Guna2Button3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Guna2Button3.HoverState.Parent = Me.Guna2Button3
        Me.Guna2Button3.Location = New System.Drawing.Point(1171, 18)
        Me.Guna2Button3.Name = "Guna2Button3"
        Me.Guna2Button3.ShadowDecoration.Parent = Me.Guna2Button3
        Me.Guna2Button3.Size = New System.Drawing.Size(53, 38)
        Me.Guna2Button3.TabIndex = 0
        Me.Guna2Button3.Text = "الاسبوع"
        '
        'btnShowDay
        '
        Me.btnShowDay.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnShowDay.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnShowDay.BorderThickness = 1
        Me.btnShowDay.CheckedState.Parent = Me.btnShowDay
        Me.btnShowDay.CustomImages.Parent = Me.btnShowDay
        Me.btnShowDay.FillColor = System.Drawing.Color.White
        Me.btnShowDay.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnShowDay.ForeColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnShowDay.HoverState.Parent = Me.btnShowDay
        Me.btnShowDay.Location = New System.Drawing.Point(1112, 18)
        Me.btnShowDay.Name = "btnShowDay"
        Me.btnShowDay.ShadowDecoration.Parent = Me.btnShowDay
        Me.btnShowDay.Size = New System.Drawing.Size(53, 38)
        Me.btnShowDay.TabIndex = 0
        Me.btnShowDay.Text = "اليوم"
        '
        'Guna2Button1
        '
        Me.Guna2Button1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Guna2Button1.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Guna2Button1.BorderThickness = 1
        Me.Guna2Button1.CheckedState.Parent = Me.Guna2Button1
        Me.Guna2Button1.CustomImages.Parent = Me.Guna2Button1
        Me.Guna2Button1.FillColor = System.Drawing.Color.White
        Me.Guna2Button1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Guna2Button1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Guna2Button1.HoverState.Parent = Me.Guna2Button1
        Me.Guna2Button1.Location = New System.Drawing.Point(1230, 18)
        Me.Guna2Button1.Name = "Guna2Button1"
        Me.Guna2Button1.ShadowDecoration.Parent = Me.Guna2Button1
        Me.Guna2Button1.Size = New System.Drawing.Size(59, 38)
        Me.Guna2Button1.TabIndex = 0
        Me.Guna2Button1.Text = "الشهر"
        '
        'scheduleControl1
        '
        Me.scheduleControl1.AllowAdjustAppointmentsWithMouse = False
        Me.scheduleControl1.Appearance.AllDayBackColor = System.Drawing.Color.LightPink
        Me.scheduleControl1.Appearance.AllDayItemFormat = "[subject]"
        Me.scheduleControl1.Appearance.Hours24 = True
        Me.scheduleControl1.Appearance.MonthCalendarStartDayOfWeek = System.DayOfWeek.Sunday
        Me.scheduleControl1.Appearance.MonthShowFullWeek = True
        Me.scheduleControl1.Appearance.VisualStyle = Syncfusion.Windows.Forms.GridVisualStyles.Metro
        Me.scheduleControl1.Appearance.WeekCalendarStartDayOfWeek = System.DayOfWeek.Sunday
        Me.scheduleControl1.Appearance.WeekHeaderFormat = "MMMM dd"
        Me.scheduleControl1.Appearance.WeekMonthFullFormat = "dddd, dd MMMM yyyy"
        Me.scheduleControl1.BackColor = System.Drawing.Color.Gray
        Me.scheduleControl1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.scheduleControl1.Culture = New System.Globalization.CultureInfo("")
        Me.scheduleControl1.DataSource = Nothing
        Me.scheduleControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.scheduleControl1.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.scheduleControl1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.scheduleControl1.ISO8601CalenderFormat = False
        Me.scheduleControl1.Location = New System.Drawing.Point(0, 67)
        Me.scheduleControl1.Name = "scheduleControl1"
        Me.scheduleControl1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.scheduleControl1.ShowAllSpansInAllDayPanel = True
        Me.scheduleControl1.ShowRoundedCorners = True
        Me.scheduleControl1.Size = New System.Drawing.Size(1300, 584)
        Me.scheduleControl1.TabIndex = 2
        '
        'MySchdule
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.scheduleControl1)
        Me.Controls.Add(Me.Guna2Panel1)
        Me.Name = "MySchdule"
        Me.Size = New System.Drawing.Size(1300, 651)
        Me.Guna2Panel1.ResumeLayout(False)
        Me.Guna2Panel1.PerformLayout()
        CType(Me.txtstatuscolor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxExt1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Guna2Panel1 As Guna.UI2.WinForms.Guna2Panel
    Friend WithEvents Guna2Button1 As Guna.UI2.WinForms.Guna2Button
    Friend WithEvents btnShowAllDayEvents As Guna.UI2.WinForms.Guna2Button
    Friend WithEvents cboUserID As ctrComboBox
    Friend WithEvents cboTEMCategory As ctrComboBox
    Friend WithEvents cboStatus As Guna.UI2.WinForms.Guna2ComboBox
    Friend WithEvents Label1 As Windows.Forms.Label
    Friend WithEvents Label3 As Windows.Forms.Label
    Friend WithEvents lblSendTo As Windows.Forms.Label
    Friend WithEvents btnFilter As Guna.UI2.WinForms.Guna2Button
    Private WithEvents scheduleControl1 As Syncfusion.Windows.Forms.Schedule.ScheduleControl
    Friend WithEvents Guna2Button3 As Guna.UI2.WinForms.Guna2Button
    Friend WithEvents btnShowDay As Guna.UI2.WinForms.Guna2Button
    Friend WithEvents switchOnlyMyMsgs As Guna.UI.WinForms.GunaGoogleSwitch
    Friend WithEvents Label4 As Windows.Forms.Label
    Friend WithEvents TextBoxExt1 As Syncfusion.Windows.Forms.Tools.TextBoxExt
    Friend WithEvents txtstatuscolor As Syncfusion.Windows.Forms.Tools.TextBoxExt
End Class
