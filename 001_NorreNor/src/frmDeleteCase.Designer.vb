Imports System.Windows.Forms

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDeleteCase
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmDeleteCase))
        Me.Panel2 = New Guna.UI2.WinForms.Guna2Panel()
        Me.pnlCase = New System.Windows.Forms.Panel()
        Me.pnlAll = New System.Windows.Forms.Panel()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.btnGetCase = New Guna.UI.WinForms.GunaButton()
        Me.CtrSaveCancle1 = New NorreNor.ctrSaveCancle()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.CtrLabel9 = New NorreNor.ctrLabel()
        Me.CtrLabel8 = New NorreNor.ctrLabel()
        Me.CtrLabel7 = New NorreNor.ctrLabel()
        Me.CtrLabel6 = New NorreNor.ctrLabel()
        Me.ctrCaseNoCreate = New NorreNor.CaseSRH()
        Me.ClcCreateCase = New NorreNor.CollapseContainer()
        Me.grpLocationInfo = New System.Windows.Forms.GroupBox()
        Me.TableLayoutPanel4 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.CtrTextBox1 = New NorreNor.ctrTextBox()
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtClocation = New NorreNor.ctrTextBox()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.CtrDateTime2 = New NorreNor.ctrDateTime()
        Me.Panel2.SuspendLayout()
        Me.pnlCase.SuspendLayout()
        Me.pnlAll.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.ClcCreateCase.SuspendLayout()
        Me.grpLocationInfo.SuspendLayout()
        Me.TableLayoutPanel4.SuspendLayout()
        Me.TableLayoutPanel3.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Guna2Panel1
        '
        Me.Guna2Panel1.ShadowDecoration.Parent = Me.Guna2Panel1
        Me.Guna2Panel1.Size = New System.Drawing.Size(625, 130)
        '
        'Panel2
        '
        Me.Panel2.BorderColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(46, Byte), Integer))
        Me.Panel2.BorderRadius = 4
        Me.Panel2.BorderThickness = 1
        Me.Panel2.Controls.Add(Me.pnlCase)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(0, 64)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Padding = New System.Windows.Forms.Padding(3)
        Me.Panel2.ShadowDecoration.Parent = Me.Panel2
        Me.Panel2.Size = New System.Drawing.Size(625, 130)
        Me.Panel2.TabIndex = 2
        '
        'pnlCase
        '
        Me.pnlCase.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlCase.Controls.Add(Me.pnlAll)
        Me.pnlCase.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlCase.Location = New System.Drawing.Point(3, 3)
        Me.pnlCase.Margin = New System.Windows.Forms.Padding(5)
        Me.pnlCase.Name = "pnlCase"
        Me.pnlCase.Size = New System.Drawing.Size(619, 124)
        Me.pnlCase.TabIndex = 0
        '
        'pnlAll
        '
        Me.pnlAll.Controls.Add(Me.Panel4)
        Me.pnlAll.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlAll.Location = New System.Drawing.Point(0, 0)
        Me.pnlAll.Name = "pnlAll"
        Me.pnlAll.Size = New System.Drawing.Size(617, 122)
        Me.pnlAll.TabIndex = 0
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.Panel1)
        Me.Panel4.Controls.Add(Me.CtrSaveCancle1)
        Me.Panel4.Controls.Add(Me.TableLayoutPanel1)
        Me.Panel4.Controls.Add(Me.ctrCaseNoCreate)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel4.Location = New System.Drawing.Point(0, 0)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(617, 122)
        Me.Panel4.TabIndex = 5
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.Controls.Add(Me.btnGetCase)
        Me.Panel1.Location = New System.Drawing.Point(16, 44)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(82, 23)
        Me.Panel1.TabIndex = 67
        '
        'btnGetCase
        '
        Me.btnGetCase.AnimationHoverSpeed = 0.07!
        Me.btnGetCase.AnimationSpeed = 0.03!
        Me.btnGetCase.BackColor = System.Drawing.Color.Transparent
        Me.btnGetCase.BaseColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(88, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnGetCase.BorderColor = System.Drawing.Color.Black
        Me.btnGetCase.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnGetCase.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnGetCase.FocusedColor = System.Drawing.Color.Empty
        Me.btnGetCase.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnGetCase.ForeColor = System.Drawing.Color.White
        Me.btnGetCase.Image = CType(resources.GetObject("btnGetCase.Image"), System.Drawing.Image)
        Me.btnGetCase.ImageSize = New System.Drawing.Size(20, 20)
        Me.btnGetCase.Location = New System.Drawing.Point(0, 0)
        Me.btnGetCase.Name = "btnGetCase"
        Me.btnGetCase.OnHoverBaseColor = System.Drawing.Color.Navy
        Me.btnGetCase.OnHoverBorderColor = System.Drawing.Color.Black
        Me.btnGetCase.OnHoverForeColor = System.Drawing.Color.White
        Me.btnGetCase.OnHoverImage = Nothing
        Me.btnGetCase.OnPressedColor = System.Drawing.Color.Black
        Me.btnGetCase.Radius = 2
        Me.btnGetCase.Size = New System.Drawing.Size(82, 23)
        Me.btnGetCase.TabIndex = 72
        Me.btnGetCase.Text = "إحضار"
        Me.btnGetCase.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'CtrSaveCancle1
        '
        Me.CtrSaveCancle1.btnSaveEnable = True
        Me.CtrSaveCancle1.btnSaveVisible = True
        Me.CtrSaveCancle1.Location = New System.Drawing.Point(211, 87)
        Me.CtrSaveCancle1.Name = "CtrSaveCancle1"
        Me.CtrSaveCancle1.Size = New System.Drawing.Size(146, 30)
        Me.CtrSaveCancle1.TabIndex = 7
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 4
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 52.21519!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 47.78481!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 73.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 49.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.CtrLabel9, 3, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.CtrLabel8, 2, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.CtrLabel7, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.CtrLabel6, 0, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(108, 18)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(438, 18)
        Me.TableLayoutPanel1.TabIndex = 6
        '
        'CtrLabel9
        '
        Me.CtrLabel9.AutoSize = True
        Me.CtrLabel9.Location = New System.Drawing.Point(12, 0)
        Me.CtrLabel9.Name = "CtrLabel9"
        Me.CtrLabel9.Required = False
        Me.CtrLabel9.Size = New System.Drawing.Size(35, 13)
        Me.CtrLabel9.TabIndex = 3
        Me.CtrLabel9.Text = "السنة"
        '
        'CtrLabel8
        '
        Me.CtrLabel8.AutoSize = True
        Me.CtrLabel8.Location = New System.Drawing.Point(89, 0)
        Me.CtrLabel8.Name = "CtrLabel8"
        Me.CtrLabel8.Required = False
        Me.CtrLabel8.Size = New System.Drawing.Size(31, 13)
        Me.CtrLabel8.TabIndex = 2
        Me.CtrLabel8.Text = "الرقم"
        '
        'CtrLabel7
        '
        Me.CtrLabel7.AutoSize = True
        Me.CtrLabel7.Location = New System.Drawing.Point(234, 0)
        Me.CtrLabel7.Name = "CtrLabel7"
        Me.CtrLabel7.Required = False
        Me.CtrLabel7.Size = New System.Drawing.Size(36, 13)
        Me.CtrLabel7.TabIndex = 1
        Me.CtrLabel7.Text = "الموقع"
        '
        'CtrLabel6
        '
        Me.CtrLabel6.AutoSize = True
        Me.CtrLabel6.Location = New System.Drawing.Point(371, 0)
        Me.CtrLabel6.Name = "CtrLabel6"
        Me.CtrLabel6.Required = False
        Me.CtrLabel6.Size = New System.Drawing.Size(64, 13)
        Me.CtrLabel6.TabIndex = 0
        Me.CtrLabel6.Text = "نوع المحكمة"
        '
        'ctrCaseNoCreate
        '
        Me.ctrCaseNoCreate.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(223, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.ctrCaseNoCreate.blnCityEnabled = True
        Me.ctrCaseNoCreate.blnCityVisible = True
        Me.ctrCaseNoCreate.blnCourtLocationReadOnly = True
        Me.ctrCaseNoCreate.blnCourtLocationVisible = True
        Me.ctrCaseNoCreate.blnCourtTypeReadOnly = True
        Me.ctrCaseNoCreate.blnCourtTypeVisible = True
        Me.ctrCaseNoCreate.blnHandelTxtYearAsRequired = False
        Me.ctrCaseNoCreate.blnKeepYellow = True
        Me.ctrCaseNoCreate.blnlblCaseNoIsVisible = True
        Me.ctrCaseNoCreate.blnSerialReadOnly = False
        Me.ctrCaseNoCreate.blnYearReadOnly = False
        Me.ctrCaseNoCreate.Font = New System.Drawing.Font("Tahoma", 7.0!)
        Me.ctrCaseNoCreate.intCityCode = 0
        Me.ctrCaseNoCreate.intRegBookCourtCode = Nothing
        Me.ctrCaseNoCreate.lblCaseNo_Name = "القضية:"
        Me.ctrCaseNoCreate.Location = New System.Drawing.Point(99, 34)
        Me.ctrCaseNoCreate.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.ctrCaseNoCreate.Name = "ctrCaseNoCreate"
        Me.ctrCaseNoCreate.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.ctrCaseNoCreate.Size = New System.Drawing.Size(514, 37)
        Me.ctrCaseNoCreate.strCaseSerial = ""
        Me.ctrCaseNoCreate.strCaseYear = ""
        Me.ctrCaseNoCreate.strCourtLocation = ""
        Me.ctrCaseNoCreate.strCourtType = ""
        Me.ctrCaseNoCreate.TabIndex = 0
        '
        'ClcCreateCase
        '
        Me.ClcCreateCase.BackColor = System.Drawing.SystemColors.Control
        Me.ClcCreateCase.blnShowButton = True
        Me.ClcCreateCase.ColBorderColor = System.Drawing.Color.FromArgb(CType(CType(101, Byte), Integer), CType(CType(147, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.ClcCreateCase.ColColorDark = System.Drawing.Color.FromArgb(CType(CType(214, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ClcCreateCase.ColColorLight = System.Drawing.Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ClcCreateCase.ColFontColor = System.Drawing.Color.Black
        Me.ClcCreateCase.Collapsable = True
        Me.ClcCreateCase.ColSepColor = System.Drawing.Color.FromArgb(CType(CType(173, Byte), Integer), CType(CType(209, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ClcCreateCase.Controls.Add(Me.grpLocationInfo)
        Me.ClcCreateCase.HeaderText = ""
        Me.ClcCreateCase.Location = New System.Drawing.Point(0, 0)
        Me.ClcCreateCase.Name = "ClcCreateCase"
        Me.ClcCreateCase.OpenHeight = 0
        Me.ClcCreateCase.PanelOpen = True
        Me.ClcCreateCase.Size = New System.Drawing.Size(179, 189)
        Me.ClcCreateCase.TabIndex = 0
        '
        'grpLocationInfo
        '
        Me.grpLocationInfo.Controls.Add(Me.TableLayoutPanel4)
        Me.grpLocationInfo.Controls.Add(Me.TableLayoutPanel3)
        Me.grpLocationInfo.Location = New System.Drawing.Point(0, 0)
        Me.grpLocationInfo.Name = "grpLocationInfo"
        Me.grpLocationInfo.Size = New System.Drawing.Size(200, 100)
        Me.grpLocationInfo.TabIndex = 0
        Me.grpLocationInfo.TabStop = False
        '
        'TableLayoutPanel4
        '
        Me.TableLayoutPanel4.ColumnCount = 2
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 572.0!))
        Me.TableLayoutPanel4.Controls.Add(Me.Label5, 0, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.CtrTextBox1, 1, 0)
        Me.TableLayoutPanel4.Location = New System.Drawing.Point(41, 82)
        Me.TableLayoutPanel4.Name = "TableLayoutPanel4"
        Me.TableLayoutPanel4.RowCount = 1
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel4.Size = New System.Drawing.Size(652, 69)
        Me.TableLayoutPanel4.TabIndex = 6
        '
        'Label5
        '
        Me.Label5.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.Label5.Location = New System.Drawing.Point(3, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(74, 69)
        Me.Label5.TabIndex = 5
        Me.Label5.Text = "ÓÈÈ ÇáÌáÓÉ:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'CtrTextBox1
        '
        Me.CtrTextBox1.BackColor = System.Drawing.SystemColors.Control
        Me.CtrTextBox1.blnApplyLanguageOnFocus = True
        Me.CtrTextBox1.blnInputParmeter = False
        Me.CtrTextBox1.blnSkipEnter = False
        Me.CtrTextBox1.blnUseArabicLanguage = True
        Me.CtrTextBox1.dblRangeEnd = Nothing
        Me.CtrTextBox1.dblRangeStart = Nothing
        Me.CtrTextBox1.enmValidationPattern = NorreNor.ctrTextBox.CustomRegularExpressions.RegExTypesEnm.Text
        Me.CtrTextBox1.Location = New System.Drawing.Point(83, 3)
        Me.CtrTextBox1.Multiline = True
        Me.CtrTextBox1.Name = "CtrTextBox1"
        Me.CtrTextBox1.Required = True
        Me.CtrTextBox1.Size = New System.Drawing.Size(474, 63)
        Me.CtrTextBox1.TabIndex = 4
        '
        'TableLayoutPanel3
        '
        Me.TableLayoutPanel3.ColumnCount = 2
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 405.0!))
        Me.TableLayoutPanel3.Controls.Add(Me.Label3, 0, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.txtClocation, 1, 0)
        Me.TableLayoutPanel3.Location = New System.Drawing.Point(208, 56)
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        Me.TableLayoutPanel3.RowCount = 1
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel3.Size = New System.Drawing.Size(485, 27)
        Me.TableLayoutPanel3.TabIndex = 5
        '
        'Label3
        '
        Me.Label3.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.Label3.Location = New System.Drawing.Point(3, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(74, 27)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "ÓÈÈ ÇáÌáÓÉ:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtClocation
        '
        Me.txtClocation.BackColor = System.Drawing.SystemColors.Control
        Me.txtClocation.blnApplyLanguageOnFocus = True
        Me.txtClocation.blnInputParmeter = False
        Me.txtClocation.blnSkipEnter = False
        Me.txtClocation.blnUseArabicLanguage = True
        Me.txtClocation.dblRangeEnd = Nothing
        Me.txtClocation.dblRangeStart = Nothing
        Me.txtClocation.enmValidationPattern = NorreNor.ctrTextBox.CustomRegularExpressions.RegExTypesEnm.Text
        Me.txtClocation.Location = New System.Drawing.Point(83, 3)
        Me.txtClocation.Name = "txtClocation"
        Me.txtClocation.Required = True
        Me.txtClocation.Size = New System.Drawing.Size(386, 20)
        Me.txtClocation.TabIndex = 4
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.ColumnCount = 6
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 34.11765!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 65.88235!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 50.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 134.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 48.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 227.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.Label2, 4, 0)
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 1
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(200, 100)
        Me.TableLayoutPanel2.TabIndex = 0
        '
        'Label2
        '
        Me.Label2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.Label2.Location = New System.Drawing.Point(-71, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(42, 100)
        Me.Label2.TabIndex = 10
        Me.Label2.Text = "ÇáÍÖæÑ:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'CtrDateTime2
        '
        Me.CtrDateTime2.CustomFormat = "yyyy/MM/dd"
        Me.CtrDateTime2.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.CtrDateTime2.KeepYellowIfReadOnly = False
        Me.CtrDateTime2.Location = New System.Drawing.Point(303, 8)
        Me.CtrDateTime2.Margin = New System.Windows.Forms.Padding(3, 8, 3, 3)
        Me.CtrDateTime2.Name = "CtrDateTime2"
        Me.CtrDateTime2.RelatedToScreenOperation = True
        Me.CtrDateTime2.Required = True
        Me.CtrDateTime2.Size = New System.Drawing.Size(104, 20)
        Me.CtrDateTime2.TabIndex = 9
        Me.CtrDateTime2.value = New Date(2011, 10, 17, 19, 5, 17, 703)
        Me.CtrDateTime2.value = New Date(2011, 10, 17, 19, 5, 17, 703)
        '
        'frmUnlinkCase
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(625, 194)
        Me.Controls.Add(Me.Panel2)
        Me.intDEFPageSize = 3
        Me.Name = "frmUnlinkCase"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.WindowsDefaultLocation
        Me.strSetScreenName = "إلغاء قضية"
        Me.Text = "إلغاء قضية"
        Me.Controls.SetChildIndex(Me.Guna2Panel1, 0)
        Me.Controls.SetChildIndex(Me.Panel2, 0)
        Me.Panel2.ResumeLayout(False)
        Me.pnlCase.ResumeLayout(False)
        Me.pnlAll.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.ClcCreateCase.ResumeLayout(False)
        Me.grpLocationInfo.ResumeLayout(False)
        Me.TableLayoutPanel4.ResumeLayout(False)
        Me.TableLayoutPanel4.PerformLayout()
        Me.TableLayoutPanel3.ResumeLayout(False)
        Me.TableLayoutPanel3.PerformLayout()
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pnlCase As Panel
    Friend WithEvents pnlAll As Panel
    Friend WithEvents ctrCaseNoCreate As CaseSRH
    Friend WithEvents ClcCreateCase As CollapseContainer
    Friend WithEvents grpLocationInfo As GroupBox
    Friend WithEvents TableLayoutPanel4 As TableLayoutPanel
    Friend WithEvents Label5 As Label
    Friend WithEvents CtrTextBox1 As ctrTextBox
    Friend WithEvents TableLayoutPanel3 As TableLayoutPanel
    Friend WithEvents Label3 As Label
    Friend WithEvents txtClocation As ctrTextBox
    Friend WithEvents TableLayoutPanel2 As TableLayoutPanel
    Friend WithEvents Label2 As Label
    Friend WithEvents CtrDateTime2 As ctrDateTime
    Friend WithEvents Panel4 As Panel
    Friend WithEvents CtrSaveCancle1 As ctrSaveCancle
    Friend WithEvents TableLayoutPanel1 As TableLayoutPanel
    Friend WithEvents CtrLabel9 As ctrLabel
    Friend WithEvents CtrLabel8 As ctrLabel
    Friend WithEvents CtrLabel7 As ctrLabel
    Friend WithEvents CtrLabel6 As ctrLabel
    Friend WithEvents Panel1 As Panel
    Friend WithEvents btnGetCase As Guna.UI.WinForms.GunaButton
    Friend WithEvents Panel2 As Guna.UI2.WinForms.Guna2Panel
End Class
