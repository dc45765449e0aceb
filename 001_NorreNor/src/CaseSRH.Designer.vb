<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CaseSRH
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(CaseSRH))
        Dim StateProperties1 As Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties = New Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties()
        Dim StateProperties2 As Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties = New Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties()
        Dim StateProperties3 As Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties = New Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties()
        Dim StateProperties4 As Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties = New Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties()
        Dim StateProperties5 As Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties = New Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties()
        Dim StateProperties6 As Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties = New Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties()
        Dim StateProperties7 As Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties = New Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties()
        Dim StateProperties8 As Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties = New Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties()
        Me.lblCaseNo = New NorreNor.ctrLabel()
        Me.cboCourtType = New NorreNor.ctrComboBox()
        Me.cboCity = New NorreNor.ctrComboBox()
        Me.txtSerial = New NorreNor.ctrTextBox()
        Me.txtYear = New NorreNor.ctrTextBox()
        Me.tblCaseNo = New Guna.UI.WinForms.GunaElipsePanel()
        Me.tblCaseNo.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblCaseNo
        '
        Me.lblCaseNo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblCaseNo.AutoSize = True
        Me.lblCaseNo.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.lblCaseNo.Location = New System.Drawing.Point(470, 13)
        Me.lblCaseNo.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblCaseNo.Name = "lblCaseNo"
        Me.lblCaseNo.Required = False
        Me.lblCaseNo.Size = New System.Drawing.Size(46, 13)
        Me.lblCaseNo.TabIndex = 0
        Me.lblCaseNo.Text = "القضية:"
        Me.lblCaseNo.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cboCourtType
        '
        Me.cboCourtType.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboCourtType.DataSource = Nothing
        Me.cboCourtType.DisplayMember = Nothing
        Me.cboCourtType.dtmNewspaperReportDateFrom = Nothing
        Me.cboCourtType.dtmNewsPaperReportDateTo = Nothing
        Me.cboCourtType.EnableSearch = False
        Me.cboCourtType.Font = New System.Drawing.Font("Tahoma", 7.0!)
        Me.cboCourtType.intAccountType = Nothing
        Me.cboCourtType.intAssessmentCategoryId = Nothing
        Me.cboCourtType.intCaseID = Nothing
        Me.cboCourtType.intCourtId = Nothing
        Me.cboCourtType.intCourtJudgmentType = Nothing
        Me.cboCourtType.intCourtLocation = CType(-1, Long)
        Me.cboCourtType.intCourtType = Nothing
        Me.cboCourtType.intCourtTypeCode = Nothing
        Me.cboCourtType.intDepartmentCode = Nothing
        Me.cboCourtType.intDocumentTypeCode = Nothing
        Me.cboCourtType.intEventStatusCode = CType(0, Long)
        Me.cboCourtType.IntExcePartyTypCode = CType(-1, Long)
        Me.cboCourtType.intIsWork = Nothing
        Me.cboCourtType.intNewsPaperReportClosed = Nothing
        Me.cboCourtType.intNpDocumentCategoryCode = Nothing
        Me.cboCourtType.IntPartyCode = CType(-1, Long)
        Me.cboCourtType.IntPartyTypCode = CType(-1, Long)
        Me.cboCourtType.intPetitionTemplete = Nothing
        Me.cboCourtType.intPropertyTypeCode = Nothing
        Me.cboCourtType.intRegBook = CType(0, Long)
        Me.cboCourtType.KeepYellowIfReadOnly = False
        Me.cboCourtType.Location = New System.Drawing.Point(308, 4)
        Me.cboCourtType.LookupType = NorreNor.ctrComboBox.LookupEnum.CourtsType
        Me.cboCourtType.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.cboCourtType.Name = "cboCourtType"
        Me.cboCourtType.Required = False
        Me.cboCourtType.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.cboCourtType.SelectedText = ""
        Me.cboCourtType.SelectedValue = Nothing
        Me.cboCourtType.Size = New System.Drawing.Size(160, 29)
        Me.cboCourtType.TabIndex = 2
        Me.cboCourtType.ValueMember = Nothing
        '
        'cboCity
        '
        Me.cboCity.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboCity.DataSource = Nothing
        Me.cboCity.DisplayMember = Nothing
        Me.cboCity.dtmNewspaperReportDateFrom = Nothing
        Me.cboCity.dtmNewsPaperReportDateTo = Nothing
        Me.cboCity.EnableSearch = False
        Me.cboCity.Font = New System.Drawing.Font("Tahoma", 7.0!)
        Me.cboCity.intAccountType = Nothing
        Me.cboCity.intAssessmentCategoryId = Nothing
        Me.cboCity.intCaseID = Nothing
        Me.cboCity.intCourtId = Nothing
        Me.cboCity.intCourtJudgmentType = Nothing
        Me.cboCity.intCourtLocation = CType(-1, Long)
        Me.cboCity.intCourtType = Nothing
        Me.cboCity.intCourtTypeCode = Nothing
        Me.cboCity.intDepartmentCode = Nothing
        Me.cboCity.intDocumentTypeCode = Nothing
        Me.cboCity.intEventStatusCode = CType(0, Long)
        Me.cboCity.IntExcePartyTypCode = CType(-1, Long)
        Me.cboCity.intIsWork = Nothing
        Me.cboCity.intNewsPaperReportClosed = Nothing
        Me.cboCity.intNpDocumentCategoryCode = Nothing
        Me.cboCity.IntPartyCode = CType(-1, Long)
        Me.cboCity.IntPartyTypCode = CType(-1, Long)
        Me.cboCity.intPetitionTemplete = Nothing
        Me.cboCity.intPropertyTypeCode = Nothing
        Me.cboCity.intRegBook = CType(0, Long)
        Me.cboCity.KeepYellowIfReadOnly = False
        Me.cboCity.Location = New System.Drawing.Point(144, 4)
        Me.cboCity.LookupType = NorreNor.ctrComboBox.LookupEnum.FTLocations
        Me.cboCity.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.cboCity.Name = "cboCity"
        Me.cboCity.Required = False
        Me.cboCity.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.cboCity.SelectedText = ""
        Me.cboCity.SelectedValue = Nothing
        Me.cboCity.Size = New System.Drawing.Size(160, 29)
        Me.cboCity.TabIndex = 3
        Me.cboCity.ValueMember = Nothing
        '
        'txtSerial
        '
        Me.txtSerial.AcceptsReturn = False
        Me.txtSerial.AcceptsTab = True
        Me.txtSerial.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtSerial.AnimationSpeed = 200
        Me.txtSerial.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.None
        Me.txtSerial.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.None
        Me.txtSerial.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtSerial.BackgroundImage = CType(resources.GetObject("txtSerial.BackgroundImage"), System.Drawing.Image)
        Me.txtSerial.blnApplyLanguageOnFocus = True
        Me.txtSerial.blnInputParmeter = False
        Me.txtSerial.blnSkipEnter = False
        Me.txtSerial.blnUseArabicLanguage = True
        Me.txtSerial.BorderColorActive = System.Drawing.Color.FromArgb(CType(CType(72, Byte), Integer), CType(CType(116, Byte), Integer), CType(CType(163, Byte), Integer))
        Me.txtSerial.BorderColorDisabled = System.Drawing.Color.FromArgb(CType(CType(161, Byte), Integer), CType(CType(161, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.txtSerial.BorderColorHover = System.Drawing.Color.FromArgb(CType(CType(105, Byte), Integer), CType(CType(181, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtSerial.BorderColorIdle = System.Drawing.Color.Silver
        Me.txtSerial.BorderRadius = 2
        Me.txtSerial.BorderThickness = 1
        Me.txtSerial.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.txtSerial.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtSerial.dblRangeEnd = Nothing
        Me.txtSerial.dblRangeStart = Nothing
        Me.txtSerial.DefaultFont = New System.Drawing.Font("Tahoma", 9.0!)
        Me.txtSerial.DefaultText = ""
        Me.txtSerial.enmValidationPattern = NorreNor.ctrTextBox.CustomRegularExpressions.RegExTypesEnm.Numeric
        Me.txtSerial.FillColor = System.Drawing.Color.White
        Me.txtSerial.ForeColor = System.Drawing.Color.Black
        Me.txtSerial.HideSelection = True
        Me.txtSerial.IconLeft = Nothing
        Me.txtSerial.IconLeftCursor = System.Windows.Forms.Cursors.IBeam
        Me.txtSerial.IconPadding = 10
        Me.txtSerial.IconRight = Nothing
        Me.txtSerial.IconRightCursor = System.Windows.Forms.Cursors.IBeam
        Me.txtSerial.Lines = New String(-1) {}
        Me.txtSerial.Location = New System.Drawing.Point(70, 7)
        Me.txtSerial.MaxLength = 32767
        Me.txtSerial.MinimumSize = New System.Drawing.Size(2, 25)
        Me.txtSerial.Modified = False
        Me.txtSerial.Multiline = False
        Me.txtSerial.Name = "txtSerial"
        StateProperties1.BorderColor = System.Drawing.Color.FromArgb(CType(CType(72, Byte), Integer), CType(CType(116, Byte), Integer), CType(CType(163, Byte), Integer))
        StateProperties1.FillColor = System.Drawing.Color.Empty
        StateProperties1.ForeColor = System.Drawing.Color.Empty
        StateProperties1.PlaceholderForeColor = System.Drawing.Color.Empty
        Me.txtSerial.OnActiveState = StateProperties1
        StateProperties2.BorderColor = System.Drawing.Color.Empty
        StateProperties2.FillColor = System.Drawing.Color.White
        StateProperties2.ForeColor = System.Drawing.Color.Empty
        StateProperties2.PlaceholderForeColor = System.Drawing.Color.Silver
        Me.txtSerial.OnDisabledState = StateProperties2
        StateProperties3.BorderColor = System.Drawing.Color.FromArgb(CType(CType(105, Byte), Integer), CType(CType(181, Byte), Integer), CType(CType(255, Byte), Integer))
        StateProperties3.FillColor = System.Drawing.Color.Empty
        StateProperties3.ForeColor = System.Drawing.Color.Empty
        StateProperties3.PlaceholderForeColor = System.Drawing.Color.Empty
        Me.txtSerial.OnHoverState = StateProperties3
        StateProperties4.BorderColor = System.Drawing.Color.Silver
        StateProperties4.FillColor = System.Drawing.Color.White
        StateProperties4.ForeColor = System.Drawing.Color.Black
        StateProperties4.PlaceholderForeColor = System.Drawing.Color.Empty
        Me.txtSerial.OnIdleState = StateProperties4
        Me.txtSerial.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtSerial.PlaceholderForeColor = System.Drawing.Color.Silver
        Me.txtSerial.PlaceholderText = "الرقم"
        Me.txtSerial.ReadOnly = False
        Me.txtSerial.Required = False
        Me.txtSerial.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtSerial.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.txtSerial.SelectedText = ""
        Me.txtSerial.SelectionLength = 0
        Me.txtSerial.SelectionStart = 0
        Me.txtSerial.ShortcutsEnabled = True
        Me.txtSerial.Size = New System.Drawing.Size(69, 26)
        Me.txtSerial.Style = Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox._Style.Bunifu
        Me.txtSerial.TabIndex = 4
        Me.txtSerial.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtSerial.TextMarginBottom = 0
        Me.txtSerial.TextMarginLeft = 5
        Me.txtSerial.TextMarginTop = 0
        Me.txtSerial.TextPlaceholder = "الرقم"
        Me.txtSerial.UseSystemPasswordChar = False
        Me.txtSerial.WordWrap = True
        '
        'txtYear
        '
        Me.txtYear.AcceptsReturn = False
        Me.txtYear.AcceptsTab = True
        Me.txtYear.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtYear.AnimationSpeed = 200
        Me.txtYear.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.None
        Me.txtYear.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.None
        Me.txtYear.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtYear.BackgroundImage = CType(resources.GetObject("txtYear.BackgroundImage"), System.Drawing.Image)
        Me.txtYear.blnApplyLanguageOnFocus = True
        Me.txtYear.blnInputParmeter = False
        Me.txtYear.blnSkipEnter = False
        Me.txtYear.blnUseArabicLanguage = True
        Me.txtYear.BorderColorActive = System.Drawing.Color.FromArgb(CType(CType(72, Byte), Integer), CType(CType(116, Byte), Integer), CType(CType(163, Byte), Integer))
        Me.txtYear.BorderColorDisabled = System.Drawing.Color.FromArgb(CType(CType(161, Byte), Integer), CType(CType(161, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.txtYear.BorderColorHover = System.Drawing.Color.FromArgb(CType(CType(105, Byte), Integer), CType(CType(181, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtYear.BorderColorIdle = System.Drawing.Color.Silver
        Me.txtYear.BorderRadius = 2
        Me.txtYear.BorderThickness = 1
        Me.txtYear.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.txtYear.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtYear.dblRangeEnd = Nothing
        Me.txtYear.dblRangeStart = Nothing
        Me.txtYear.DefaultFont = New System.Drawing.Font("Tahoma", 9.0!)
        Me.txtYear.DefaultText = ""
        Me.txtYear.enmValidationPattern = NorreNor.ctrTextBox.CustomRegularExpressions.RegExTypesEnm.Numeric
        Me.txtYear.FillColor = System.Drawing.Color.White
        Me.txtYear.ForeColor = System.Drawing.Color.Black
        Me.txtYear.HideSelection = True
        Me.txtYear.IconLeft = Nothing
        Me.txtYear.IconLeftCursor = System.Windows.Forms.Cursors.IBeam
        Me.txtYear.IconPadding = 10
        Me.txtYear.IconRight = Nothing
        Me.txtYear.IconRightCursor = System.Windows.Forms.Cursors.IBeam
        Me.txtYear.Lines = New String(-1) {}
        Me.txtYear.Location = New System.Drawing.Point(1, 7)
        Me.txtYear.Margin = New System.Windows.Forms.Padding(1, 4, 1, 1)
        Me.txtYear.MaxLength = 32767
        Me.txtYear.MinimumSize = New System.Drawing.Size(2, 25)
        Me.txtYear.Modified = False
        Me.txtYear.Multiline = False
        Me.txtYear.Name = "txtYear"
        StateProperties5.BorderColor = System.Drawing.Color.FromArgb(CType(CType(72, Byte), Integer), CType(CType(116, Byte), Integer), CType(CType(163, Byte), Integer))
        StateProperties5.FillColor = System.Drawing.Color.Empty
        StateProperties5.ForeColor = System.Drawing.Color.Empty
        StateProperties5.PlaceholderForeColor = System.Drawing.Color.Empty
        Me.txtYear.OnActiveState = StateProperties5
        StateProperties6.BorderColor = System.Drawing.Color.Empty
        StateProperties6.FillColor = System.Drawing.Color.White
        StateProperties6.ForeColor = System.Drawing.Color.Empty
        StateProperties6.PlaceholderForeColor = System.Drawing.Color.Silver
        Me.txtYear.OnDisabledState = StateProperties6
        StateProperties7.BorderColor = System.Drawing.Color.FromArgb(CType(CType(105, Byte), Integer), CType(CType(181, Byte), Integer), CType(CType(255, Byte), Integer))
        StateProperties7.FillColor = System.Drawing.Color.Empty
        StateProperties7.ForeColor = System.Drawing.Color.Empty
        StateProperties7.PlaceholderForeColor = System.Drawing.Color.Empty
        Me.txtYear.OnHoverState = StateProperties7
        StateProperties8.BorderColor = System.Drawing.Color.Silver
        StateProperties8.FillColor = System.Drawing.Color.White
        StateProperties8.ForeColor = System.Drawing.Color.Black
        StateProperties8.PlaceholderForeColor = System.Drawing.Color.Empty
        Me.txtYear.OnIdleState = StateProperties8
        Me.txtYear.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtYear.PlaceholderForeColor = System.Drawing.Color.Silver
        Me.txtYear.PlaceholderText = "السنة"
        Me.txtYear.ReadOnly = False
        Me.txtYear.Required = False
        Me.txtYear.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtYear.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.txtYear.SelectedText = ""
        Me.txtYear.SelectionLength = 0
        Me.txtYear.SelectionStart = 0
        Me.txtYear.ShortcutsEnabled = True
        Me.txtYear.Size = New System.Drawing.Size(65, 26)
        Me.txtYear.Style = Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox._Style.Bunifu
        Me.txtYear.TabIndex = 5
        Me.txtYear.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtYear.TextMarginBottom = 0
        Me.txtYear.TextMarginLeft = 5
        Me.txtYear.TextMarginTop = 0
        Me.txtYear.TextPlaceholder = "السنة"
        Me.txtYear.UseSystemPasswordChar = False
        Me.txtYear.WordWrap = True
        '
        'tblCaseNo
        '
        Me.tblCaseNo.BackColor = System.Drawing.Color.White
        Me.tblCaseNo.BaseColor = System.Drawing.Color.White
        Me.tblCaseNo.Controls.Add(Me.cboCourtType)
        Me.tblCaseNo.Controls.Add(Me.cboCity)
        Me.tblCaseNo.Controls.Add(Me.lblCaseNo)
        Me.tblCaseNo.Controls.Add(Me.txtSerial)
        Me.tblCaseNo.Controls.Add(Me.txtYear)
        Me.tblCaseNo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tblCaseNo.Location = New System.Drawing.Point(0, 0)
        Me.tblCaseNo.Name = "tblCaseNo"
        Me.tblCaseNo.Size = New System.Drawing.Size(520, 40)
        Me.tblCaseNo.TabIndex = 1
        '
        'CaseSRH
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(5.0!, 11.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me.tblCaseNo)
        Me.Font = New System.Drawing.Font("Tahoma", 7.0!)
        Me.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.Name = "CaseSRH"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Size = New System.Drawing.Size(520, 40)
        Me.tblCaseNo.ResumeLayout(False)
        Me.tblCaseNo.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents lblCaseNo As ctrLabel
    Friend WithEvents cboCity As ctrComboBox
    Friend WithEvents cboCourtType As ctrComboBox
    Friend WithEvents txtSerial As ctrTextBox
    Friend WithEvents txtYear As ctrTextBox
    Friend WithEvents tblCaseNo As Guna.UI.WinForms.GunaElipsePanel
End Class
