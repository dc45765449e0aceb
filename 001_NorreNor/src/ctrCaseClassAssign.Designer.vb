<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ctrCaseClassAssign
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
        Me.grbAssignJudges = New System.Windows.Forms.GroupBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.tblPager = New System.Windows.Forms.TableLayoutPanel()
        Me.btnFirst = New Guna.UI2.WinForms.Guna2Button()
        Me.btnPre = New Guna.UI2.WinForms.Guna2Button()
        Me.lblPageNo = New System.Windows.Forms.Label()
        Me.btnNext = New Guna.UI2.WinForms.Guna2Button()
        Me.btnLast = New Guna.UI2.WinForms.Guna2Button()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.btnAssignJudge = New Guna.UI.WinForms.GunaButton()
        Me.pnlGetNew = New System.Windows.Forms.Panel()
        Me.btnRemoveAssignedJudge = New Guna.UI.WinForms.GunaButton()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.tblAssignedJudges = New System.Windows.Forms.TableLayoutPanel()
        Me.CtrScreenOpener1 = New NorreNor.ctrScreenOpener()
        Me.CtrChkBox1 = New NorreNor.ctrChkBox()
        Me.CtrRowCounter1 = New NorreNor.ctrRowCounter()
        Me.lblAllJudges = New NorreNor.ctrLabel()
        Me.lsbAllClasses = New NorreNor.ctrListBox()
        Me.lsbAssignedClasses = New NorreNor.ctrListBox()
        Me.lblAssignedJudges = New NorreNor.ctrLabel()
        Me.grbAssignJudges.SuspendLayout()
        Me.tblPager.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.pnlGetNew.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.tblAssignedJudges.SuspendLayout()
        Me.SuspendLayout()
        '
        'grbAssignJudges
        '
        Me.grbAssignJudges.BackColor = System.Drawing.Color.White
        Me.grbAssignJudges.Controls.Add(Me.CtrScreenOpener1)
        Me.grbAssignJudges.Controls.Add(Me.Label2)
        Me.grbAssignJudges.Controls.Add(Me.CtrChkBox1)
        Me.grbAssignJudges.Controls.Add(Me.CtrRowCounter1)
        Me.grbAssignJudges.Controls.Add(Me.tblPager)
        Me.grbAssignJudges.Controls.Add(Me.Panel1)
        Me.grbAssignJudges.Controls.Add(Me.pnlGetNew)
        Me.grbAssignJudges.Controls.Add(Me.Label1)
        Me.grbAssignJudges.Controls.Add(Me.TableLayoutPanel1)
        Me.grbAssignJudges.Controls.Add(Me.tblAssignedJudges)
        Me.grbAssignJudges.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grbAssignJudges.Location = New System.Drawing.Point(0, 0)
        Me.grbAssignJudges.Name = "grbAssignJudges"
        Me.grbAssignJudges.Size = New System.Drawing.Size(833, 628)
        Me.grbAssignJudges.TabIndex = 0
        Me.grbAssignJudges.TabStop = False
        '
        'Label2
        '
        Me.Label2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.DimGray
        Me.Label2.Location = New System.Drawing.Point(219, 574)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(108, 13)
        Me.Label2.TabIndex = 71
        Me.Label2.Text = "الموضوع الأساسي"
        '
        'tblPager
        '
        Me.tblPager.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tblPager.ColumnCount = 9
        Me.tblPager.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tblPager.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tblPager.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tblPager.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tblPager.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 5.0!))
        Me.tblPager.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 75.0!))
        Me.tblPager.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 5.0!))
        Me.tblPager.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tblPager.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tblPager.Controls.Add(Me.btnFirst, 8, 0)
        Me.tblPager.Controls.Add(Me.btnPre, 7, 0)
        Me.tblPager.Controls.Add(Me.lblPageNo, 5, 0)
        Me.tblPager.Controls.Add(Me.btnNext, 3, 0)
        Me.tblPager.Controls.Add(Me.btnLast, 2, 0)
        Me.tblPager.Location = New System.Drawing.Point(451, 570)
        Me.tblPager.Name = "tblPager"
        Me.tblPager.RowCount = 1
        Me.tblPager.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tblPager.Size = New System.Drawing.Size(257, 24)
        Me.tblPager.TabIndex = 69
        '
        'btnFirst
        '
        Me.btnFirst.BorderRadius = 5
        Me.btnFirst.CheckedState.Parent = Me.btnFirst
        Me.btnFirst.CustomImages.Parent = Me.btnFirst
        Me.btnFirst.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnFirst.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnFirst.ForeColor = System.Drawing.Color.White
        Me.btnFirst.HoverState.FillColor = System.Drawing.Color.Khaki
        Me.btnFirst.HoverState.ForeColor = System.Drawing.Color.Black
        Me.btnFirst.HoverState.Parent = Me.btnFirst
        Me.btnFirst.Location = New System.Drawing.Point(3, 3)
        Me.btnFirst.Name = "btnFirst"
        Me.btnFirst.ShadowDecoration.Parent = Me.btnFirst
        Me.btnFirst.Size = New System.Drawing.Size(37, 18)
        Me.btnFirst.TabIndex = 19
        Me.btnFirst.Text = "<<"
        '
        'btnPre
        '
        Me.btnPre.BorderRadius = 5
        Me.btnPre.CheckedState.Parent = Me.btnPre
        Me.btnPre.CustomImages.Parent = Me.btnPre
        Me.btnPre.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnPre.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPre.ForeColor = System.Drawing.Color.White
        Me.btnPre.HoverState.FillColor = System.Drawing.Color.Khaki
        Me.btnPre.HoverState.ForeColor = System.Drawing.Color.Black
        Me.btnPre.HoverState.Parent = Me.btnPre
        Me.btnPre.Location = New System.Drawing.Point(46, 3)
        Me.btnPre.Name = "btnPre"
        Me.btnPre.ShadowDecoration.Parent = Me.btnPre
        Me.btnPre.Size = New System.Drawing.Size(31, 18)
        Me.btnPre.TabIndex = 18
        Me.btnPre.Text = "<"
        '
        'lblPageNo
        '
        Me.lblPageNo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom), System.Windows.Forms.AnchorStyles)
        Me.lblPageNo.AutoSize = True
        Me.lblPageNo.Location = New System.Drawing.Point(116, 0)
        Me.lblPageNo.Name = "lblPageNo"
        Me.lblPageNo.Size = New System.Drawing.Size(13, 24)
        Me.lblPageNo.TabIndex = 13
        Me.lblPageNo.Text = "1"
        Me.lblPageNo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnNext
        '
        Me.btnNext.BorderRadius = 5
        Me.btnNext.CheckedState.Parent = Me.btnNext
        Me.btnNext.CustomImages.Parent = Me.btnNext
        Me.btnNext.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnNext.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNext.ForeColor = System.Drawing.Color.White
        Me.btnNext.HoverState.FillColor = System.Drawing.Color.Khaki
        Me.btnNext.HoverState.ForeColor = System.Drawing.Color.Black
        Me.btnNext.HoverState.Parent = Me.btnNext
        Me.btnNext.Location = New System.Drawing.Point(168, 3)
        Me.btnNext.Name = "btnNext"
        Me.btnNext.ShadowDecoration.Parent = Me.btnNext
        Me.btnNext.Size = New System.Drawing.Size(40, 18)
        Me.btnNext.TabIndex = 17
        Me.btnNext.Text = ">"
        '
        'btnLast
        '
        Me.btnLast.BorderRadius = 5
        Me.btnLast.CheckedState.Parent = Me.btnLast
        Me.btnLast.CustomImages.Parent = Me.btnLast
        Me.btnLast.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnLast.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnLast.ForeColor = System.Drawing.Color.White
        Me.btnLast.HoverState.FillColor = System.Drawing.Color.Khaki
        Me.btnLast.HoverState.ForeColor = System.Drawing.Color.Black
        Me.btnLast.HoverState.Parent = Me.btnLast
        Me.btnLast.Location = New System.Drawing.Point(214, 3)
        Me.btnLast.Name = "btnLast"
        Me.btnLast.ShadowDecoration.Parent = Me.btnLast
        Me.btnLast.Size = New System.Drawing.Size(40, 18)
        Me.btnLast.TabIndex = 18
        Me.btnLast.Text = ">>"
        '
        'Panel1
        '
        Me.Panel1.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.Controls.Add(Me.btnAssignJudge)
        Me.Panel1.Location = New System.Drawing.Point(384, 65)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(59, 26)
        Me.Panel1.TabIndex = 68
        '
        'btnAssignJudge
        '
        Me.btnAssignJudge.AnimationHoverSpeed = 0.07!
        Me.btnAssignJudge.AnimationSpeed = 0.03!
        Me.btnAssignJudge.BackColor = System.Drawing.Color.Transparent
        Me.btnAssignJudge.BaseColor = System.Drawing.Color.White
        Me.btnAssignJudge.BorderColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(88, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnAssignJudge.BorderSize = 1
        Me.btnAssignJudge.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnAssignJudge.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnAssignJudge.FocusedColor = System.Drawing.Color.Empty
        Me.btnAssignJudge.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAssignJudge.ForeColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(88, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnAssignJudge.Image = Nothing
        Me.btnAssignJudge.ImageAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.btnAssignJudge.ImageSize = New System.Drawing.Size(20, 20)
        Me.btnAssignJudge.Location = New System.Drawing.Point(0, 0)
        Me.btnAssignJudge.Name = "btnAssignJudge"
        Me.btnAssignJudge.OnHoverBaseColor = System.Drawing.Color.DarkGoldenrod
        Me.btnAssignJudge.OnHoverBorderColor = System.Drawing.Color.Black
        Me.btnAssignJudge.OnHoverForeColor = System.Drawing.Color.White
        Me.btnAssignJudge.OnHoverImage = Nothing
        Me.btnAssignJudge.OnPressedColor = System.Drawing.Color.Black
        Me.btnAssignJudge.Radius = 2
        Me.btnAssignJudge.Size = New System.Drawing.Size(59, 26)
        Me.btnAssignJudge.TabIndex = 72
        Me.btnAssignJudge.Text = "<<"
        Me.btnAssignJudge.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'pnlGetNew
        '
        Me.pnlGetNew.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.pnlGetNew.BackColor = System.Drawing.Color.White
        Me.pnlGetNew.Controls.Add(Me.btnRemoveAssignedJudge)
        Me.pnlGetNew.Location = New System.Drawing.Point(384, 33)
        Me.pnlGetNew.Name = "pnlGetNew"
        Me.pnlGetNew.Size = New System.Drawing.Size(59, 26)
        Me.pnlGetNew.TabIndex = 67
        '
        'btnRemoveAssignedJudge
        '
        Me.btnRemoveAssignedJudge.AnimationHoverSpeed = 0.07!
        Me.btnRemoveAssignedJudge.AnimationSpeed = 0.03!
        Me.btnRemoveAssignedJudge.BackColor = System.Drawing.Color.Transparent
        Me.btnRemoveAssignedJudge.BaseColor = System.Drawing.Color.White
        Me.btnRemoveAssignedJudge.BorderColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(88, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnRemoveAssignedJudge.BorderSize = 1
        Me.btnRemoveAssignedJudge.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnRemoveAssignedJudge.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnRemoveAssignedJudge.FocusedColor = System.Drawing.Color.Empty
        Me.btnRemoveAssignedJudge.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRemoveAssignedJudge.ForeColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(88, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnRemoveAssignedJudge.Image = Nothing
        Me.btnRemoveAssignedJudge.ImageAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.btnRemoveAssignedJudge.ImageSize = New System.Drawing.Size(25, 25)
        Me.btnRemoveAssignedJudge.Location = New System.Drawing.Point(0, 0)
        Me.btnRemoveAssignedJudge.Name = "btnRemoveAssignedJudge"
        Me.btnRemoveAssignedJudge.OnHoverBaseColor = System.Drawing.Color.DarkGoldenrod
        Me.btnRemoveAssignedJudge.OnHoverBorderColor = System.Drawing.Color.Black
        Me.btnRemoveAssignedJudge.OnHoverForeColor = System.Drawing.Color.White
        Me.btnRemoveAssignedJudge.OnHoverImage = Nothing
        Me.btnRemoveAssignedJudge.OnPressedColor = System.Drawing.Color.Black
        Me.btnRemoveAssignedJudge.Radius = 2
        Me.btnRemoveAssignedJudge.Size = New System.Drawing.Size(59, 26)
        Me.btnRemoveAssignedJudge.TabIndex = 72
        Me.btnRemoveAssignedJudge.Text = ">>"
        Me.btnRemoveAssignedJudge.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Bold)
        Me.Label1.ForeColor = System.Drawing.Color.DimGray
        Me.Label1.Location = New System.Drawing.Point(757, 605)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(28, 12)
        Me.Label1.TabIndex = 12
        Me.Label1.Text = "جديد"
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.ColumnCount = 1
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.lblAllJudges, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.lsbAllClasses, 0, 1)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(449, 6)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 2
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 4.659498!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 95.3405!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(375, 558)
        Me.TableLayoutPanel1.TabIndex = 8
        '
        'tblAssignedJudges
        '
        Me.tblAssignedJudges.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.tblAssignedJudges.ColumnCount = 1
        Me.tblAssignedJudges.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tblAssignedJudges.Controls.Add(Me.lsbAssignedClasses, 0, 1)
        Me.tblAssignedJudges.Controls.Add(Me.lblAssignedJudges, 0, 0)
        Me.tblAssignedJudges.Location = New System.Drawing.Point(4, 4)
        Me.tblAssignedJudges.Name = "tblAssignedJudges"
        Me.tblAssignedJudges.RowCount = 2
        Me.tblAssignedJudges.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 3.928571!))
        Me.tblAssignedJudges.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 96.07143!))
        Me.tblAssignedJudges.Size = New System.Drawing.Size(374, 560)
        Me.tblAssignedJudges.TabIndex = 7
        '
        'CtrScreenOpener1
        '
        Me.CtrScreenOpener1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CtrScreenOpener1.BackColor = System.Drawing.Color.Black
        Me.CtrScreenOpener1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.CtrScreenOpener1.intCourtType = Nothing
        Me.CtrScreenOpener1.intLocation = Nothing
        Me.CtrScreenOpener1.intPartyCode = Nothing
        Me.CtrScreenOpener1.intRegBook = Nothing
        Me.CtrScreenOpener1.Location = New System.Drawing.Point(790, 598)
        Me.CtrScreenOpener1.lstBaseData = Nothing
        Me.CtrScreenOpener1.lstBaseDataThree = Nothing
        Me.CtrScreenOpener1.lstBaseDataTwo = Nothing
        Me.CtrScreenOpener1.Margin = New System.Windows.Forms.Padding(0)
        Me.CtrScreenOpener1.MyObjData = Nothing
        Me.CtrScreenOpener1.Name = "CtrScreenOpener1"
        Me.CtrScreenOpener1.ScreenLookupType = NorreNor.ctrScreenOpener.LookupEnum.NONE
        Me.CtrScreenOpener1.ScreenParticipantType = Common.Globals.ParticipantType.CaseClass
        Me.CtrScreenOpener1.Size = New System.Drawing.Size(30, 26)
        Me.CtrScreenOpener1.strButtonText = Nothing
        Me.CtrScreenOpener1.TabIndex = 72
        '
        'CtrChkBox1
        '
        Me.CtrChkBox1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.CtrChkBox1.BackColor = System.Drawing.Color.White
        Me.CtrChkBox1.Location = New System.Drawing.Point(333, 570)
        Me.CtrChkBox1.Name = "CtrChkBox1"
        Me.CtrChkBox1.Size = New System.Drawing.Size(20, 20)
        Me.CtrChkBox1.TabIndex = 70
        '
        'CtrRowCounter1
        '
        Me.CtrRowCounter1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CtrRowCounter1.BackColor = System.Drawing.Color.White
        Me.CtrRowCounter1.CountableGrid = Nothing
        Me.CtrRowCounter1.ForeColor = System.Drawing.Color.DimGray
        Me.CtrRowCounter1.Location = New System.Drawing.Point(723, 574)
        Me.CtrRowCounter1.Margin = New System.Windows.Forms.Padding(4)
        Me.CtrRowCounter1.Name = "CtrRowCounter1"
        Me.CtrRowCounter1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.CtrRowCounter1.Size = New System.Drawing.Size(102, 16)
        Me.CtrRowCounter1.strRowNumber = 0
        Me.CtrRowCounter1.strTotalRowNumber = "0"
        Me.CtrRowCounter1.TabIndex = 4
        '
        'lblAllJudges
        '
        Me.lblAllJudges.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.lblAllJudges.AutoSize = True
        Me.lblAllJudges.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAllJudges.ForeColor = System.Drawing.Color.DimGray
        Me.lblAllJudges.Location = New System.Drawing.Point(150, 0)
        Me.lblAllJudges.Name = "lblAllJudges"
        Me.lblAllJudges.Required = False
        Me.lblAllJudges.Size = New System.Drawing.Size(76, 16)
        Me.lblAllJudges.TabIndex = 5
        Me.lblAllJudges.Text = "الموضوعات"
        '
        'lsbAllClasses
        '
        Me.lsbAllClasses.blnAllowSearch = True
        Me.lsbAllClasses.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lsbAllClasses.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lsbAllClasses.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lsbAllClasses.ForeColor = System.Drawing.Color.Black
        Me.lsbAllClasses.FormattingEnabled = True
        Me.lsbAllClasses.HorizontalScrollbar = True
        Me.lsbAllClasses.ItemHeight = 19
        Me.lsbAllClasses.KeepYellowIfReadOnly = False
        Me.lsbAllClasses.Location = New System.Drawing.Point(3, 29)
        Me.lsbAllClasses.Name = "lsbAllClasses"
        Me.lsbAllClasses.RelatedToScreenOperation = True
        Me.lsbAllClasses.Required = False
        Me.lsbAllClasses.ScrollAlwaysVisible = True
        Me.lsbAllClasses.Size = New System.Drawing.Size(369, 526)
        Me.lsbAllClasses.TabIndex = 1
        '
        'lsbAssignedClasses
        '
        Me.lsbAssignedClasses.blnAllowSearch = True
        Me.lsbAssignedClasses.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lsbAssignedClasses.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lsbAssignedClasses.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lsbAssignedClasses.FormattingEnabled = True
        Me.lsbAssignedClasses.HorizontalScrollbar = True
        Me.lsbAssignedClasses.ItemHeight = 19
        Me.lsbAssignedClasses.KeepYellowIfReadOnly = False
        Me.lsbAssignedClasses.Location = New System.Drawing.Point(3, 25)
        Me.lsbAssignedClasses.Name = "lsbAssignedClasses"
        Me.lsbAssignedClasses.RelatedToScreenOperation = True
        Me.lsbAssignedClasses.Required = True
        Me.lsbAssignedClasses.ScrollAlwaysVisible = True
        Me.lsbAssignedClasses.Size = New System.Drawing.Size(368, 532)
        Me.lsbAssignedClasses.TabIndex = 0
        '
        'lblAssignedJudges
        '
        Me.lblAssignedJudges.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.lblAssignedJudges.AutoSize = True
        Me.lblAssignedJudges.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAssignedJudges.ForeColor = System.Drawing.Color.DimGray
        Me.lblAssignedJudges.Location = New System.Drawing.Point(125, 0)
        Me.lblAssignedJudges.Name = "lblAssignedJudges"
        Me.lblAssignedJudges.Required = False
        Me.lblAssignedJudges.Size = New System.Drawing.Size(124, 16)
        Me.lblAssignedJudges.TabIndex = 4
        Me.lblAssignedJudges.Text = "الموضوعات المعينة"
        '
        'ctrCaseClassAssign
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(223, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.Controls.Add(Me.grbAssignJudges)
        Me.Name = "ctrCaseClassAssign"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Size = New System.Drawing.Size(833, 628)
        Me.grbAssignJudges.ResumeLayout(False)
        Me.grbAssignJudges.PerformLayout()
        Me.tblPager.ResumeLayout(False)
        Me.tblPager.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.pnlGetNew.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.tblAssignedJudges.ResumeLayout(False)
        Me.tblAssignedJudges.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Public WithEvents lblAllJudges As ctrLabel
    Public WithEvents lblAssignedJudges As ctrLabel
    Public WithEvents lsbAllClasses As ctrListBox
    Public WithEvents lsbAssignedClasses As ctrListBox
    Public WithEvents grbAssignJudges As System.Windows.Forms.GroupBox
    Friend WithEvents tblAssignedJudges As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents btnAssignJudge As Guna.UI.WinForms.GunaButton
    Friend WithEvents pnlGetNew As System.Windows.Forms.Panel
    Friend WithEvents btnRemoveAssignedJudge As Guna.UI.WinForms.GunaButton
    Friend WithEvents CtrRowCounter1 As ctrRowCounter
    Friend WithEvents tblPager As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents btnFirst As Guna.UI2.WinForms.Guna2Button
    Friend WithEvents btnPre As Guna.UI2.WinForms.Guna2Button
    Friend WithEvents lblPageNo As Label
    Friend WithEvents btnNext As Guna.UI2.WinForms.Guna2Button
    Friend WithEvents btnLast As Guna.UI2.WinForms.Guna2Button
    Friend WithEvents CtrChkBox1 As ctrChkBox
    Friend WithEvents Label2 As Label
    Friend WithEvents CtrScreenOpener1 As ctrScreenOpener
End Class
