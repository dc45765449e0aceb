<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class UC_AccountModule
    Inherits System.Windows.Forms.UserControl

    'UserControl esta reemplazando a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim btnSearch_Trans As Guna.UI2.WinForms.Guna2Button
        Dim btnAdd_Invoice As Guna.UI2.WinForms.Guna2Button
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(UC_AccountModule))
        Dim bts As Bunifu.ToggleSwitch.ToggleState = New Bunifu.ToggleSwitch.ToggleState()
        Dim bts1 As Bunifu.ToggleSwitch.ToggleState = New Bunifu.ToggleSwitch.ToggleState()
        Dim bts2 As Bunifu.ToggleSwitch.ToggleState = New Bunifu.ToggleSwitch.ToggleState()
        Me.GunaLabel36 = New Guna.UI.WinForms.GunaLabel()
        Me.GIB_Money_SettingMoney = New Guna.UI.WinForms.GunaImageButton()
        Me.GunaCM_Account_Setting = New Guna.UI.WinForms.GunaContextMenuStrip()
        Me.tsmServices = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmTax = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmCOA = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmFinYear = New System.Windows.Forms.ToolStripMenuItem()
        Me.BunifuToggleSwitch1 = New Bunifu.ToggleSwitch.BunifuToggleSwitch()
        Me.GunaLabel1 = New Guna.UI.WinForms.GunaLabel()
        btnSearch_Trans = New Guna.UI2.WinForms.Guna2Button()
        btnAdd_Invoice = New Guna.UI2.WinForms.Guna2Button()
        Me.GunaCM_Account_Setting.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnSearch_Trans
        '
        btnSearch_Trans.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        btnSearch_Trans.CheckedState.Parent = btnSearch_Trans
        btnSearch_Trans.CustomImages.Parent = btnSearch_Trans
        btnSearch_Trans.FillColor = System.Drawing.Color.Empty
        btnSearch_Trans.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
        btnSearch_Trans.ForeColor = System.Drawing.Color.DarkSlateGray
        btnSearch_Trans.HoverState.CustomBorderColor = System.Drawing.Color.FromArgb(CType(CType(212, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(41, Byte), Integer))
        btnSearch_Trans.HoverState.FillColor = System.Drawing.Color.White
        btnSearch_Trans.HoverState.Image = CType(resources.GetObject("btnSearch_Trans.HoverState.Image"), System.Drawing.Image)
        btnSearch_Trans.HoverState.Parent = btnSearch_Trans
        btnSearch_Trans.Image = CType(resources.GetObject("btnSearch_Trans.Image"), System.Drawing.Image)
        btnSearch_Trans.ImageSize = New System.Drawing.Size(26, 26)
        btnSearch_Trans.Location = New System.Drawing.Point(742, 9)
        btnSearch_Trans.Name = "btnSearch_Trans"
        btnSearch_Trans.PressedDepth = 10
        btnSearch_Trans.ShadowDecoration.Parent = btnSearch_Trans
        btnSearch_Trans.Size = New System.Drawing.Size(25, 25)
        btnSearch_Trans.TabIndex = 30
        btnSearch_Trans.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        AddHandler btnSearch_Trans.Click, AddressOf Me.btnSearch_Trans_Click
        AddHandler btnAdd_Invoice.Click, AddressOf Me.btnAdd_Invoice_Click
        '
        'btnAdd_Invoice
        '
        btnAdd_Invoice.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        btnAdd_Invoice.CheckedState.Parent = btnAdd_Invoice
        btnAdd_Invoice.CustomImages.Parent = btnAdd_Invoice
        btnAdd_Invoice.FillColor = System.Drawing.Color.Empty
        btnAdd_Invoice.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        btnAdd_Invoice.ForeColor = System.Drawing.Color.DarkSlateGray
        btnAdd_Invoice.HoverState.CustomBorderColor = System.Drawing.Color.FromArgb(CType(CType(72, Byte), Integer), CType(CType(116, Byte), Integer), CType(CType(163, Byte), Integer))
        btnAdd_Invoice.HoverState.FillColor = System.Drawing.Color.White
        btnAdd_Invoice.HoverState.Image = CType(resources.GetObject("btnAdd_Invoice.HoverState.Image"), System.Drawing.Image)
        btnAdd_Invoice.HoverState.Parent = btnAdd_Invoice
        btnAdd_Invoice.Image = CType(resources.GetObject("btnAdd_Invoice.Image"), System.Drawing.Image)
        btnAdd_Invoice.ImageSize = New System.Drawing.Size(25, 25)
        btnAdd_Invoice.Location = New System.Drawing.Point(796, 9)
        btnAdd_Invoice.Name = "btnAdd_Invoice"
        btnAdd_Invoice.PressedDepth = 10
        btnAdd_Invoice.ShadowDecoration.Parent = btnAdd_Invoice
        btnAdd_Invoice.Size = New System.Drawing.Size(25, 25)
        btnAdd_Invoice.TabIndex = 31
        btnAdd_Invoice.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        '
        'GunaLabel36
        '
        Me.GunaLabel36.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GunaLabel36.AutoSize = True
        Me.GunaLabel36.Font = New System.Drawing.Font("Verdana", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GunaLabel36.ForeColor = System.Drawing.Color.Teal
        Me.GunaLabel36.Location = New System.Drawing.Point(830, 9)
        Me.GunaLabel36.Name = "GunaLabel36"
        Me.GunaLabel36.Size = New System.Drawing.Size(138, 25)
        Me.GunaLabel36.TabIndex = 29
        Me.GunaLabel36.Text = "ملخص المحاسبة"
        '
        'GIB_Money_SettingMoney
        '
        Me.GIB_Money_SettingMoney.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GIB_Money_SettingMoney.ContextMenuStrip = Me.GunaCM_Account_Setting
        Me.GIB_Money_SettingMoney.DialogResult = System.Windows.Forms.DialogResult.None
        Me.GIB_Money_SettingMoney.Image = CType(resources.GetObject("GIB_Money_SettingMoney.Image"), System.Drawing.Image)
        Me.GIB_Money_SettingMoney.ImageSize = New System.Drawing.Size(25, 25)
        Me.GIB_Money_SettingMoney.Location = New System.Drawing.Point(769, 9)
        Me.GIB_Money_SettingMoney.Name = "GIB_Money_SettingMoney"
        Me.GIB_Money_SettingMoney.OnHoverImage = CType(resources.GetObject("GIB_Money_SettingMoney.OnHoverImage"), System.Drawing.Image)
        Me.GIB_Money_SettingMoney.OnHoverImageOffset = New System.Drawing.Point(0, 0)
        Me.GIB_Money_SettingMoney.Size = New System.Drawing.Size(25, 25)
        Me.GIB_Money_SettingMoney.TabIndex = 32
        '
        'GunaCM_Account_Setting
        '
        Me.GunaCM_Account_Setting.BackColor = System.Drawing.Color.White
        Me.GunaCM_Account_Setting.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GunaCM_Account_Setting.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.GunaCM_Account_Setting.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmServices, Me.tsmTax, Me.tsmCOA, Me.tsmFinYear})
        Me.GunaCM_Account_Setting.Name = "GunaCM_Users"
        Me.GunaCM_Account_Setting.RenderStyle.ArrowColor = System.Drawing.Color.Maroon
        Me.GunaCM_Account_Setting.RenderStyle.BorderColor = System.Drawing.Color.Gainsboro
        Me.GunaCM_Account_Setting.RenderStyle.ColorTable = Nothing
        Me.GunaCM_Account_Setting.RenderStyle.RoundedEdges = True
        Me.GunaCM_Account_Setting.RenderStyle.SelectionArrowColor = System.Drawing.Color.White
        Me.GunaCM_Account_Setting.RenderStyle.SelectionBackColor = System.Drawing.Color.Thistle
        Me.GunaCM_Account_Setting.RenderStyle.SelectionForeColor = System.Drawing.Color.DarkSlateGray
        Me.GunaCM_Account_Setting.RenderStyle.SeparatorColor = System.Drawing.Color.Gainsboro
        Me.GunaCM_Account_Setting.RenderStyle.TextRenderingHint = Guna.UI.WinForms.DrawingTextRenderingHint.SystemDefault
        Me.GunaCM_Account_Setting.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.GunaCM_Account_Setting.Size = New System.Drawing.Size(173, 92)
        '
        'tsmServices
        '
        Me.tsmServices.Name = "tsmServices"
        Me.tsmServices.Size = New System.Drawing.Size(172, 22)
        Me.tsmServices.Text = "الخدمات"
        '
        'tsmTax
        '
        Me.tsmTax.Name = "tsmTax"
        Me.tsmTax.Size = New System.Drawing.Size(172, 22)
        Me.tsmTax.Text = "ضريبة"
        '
        'tsmCOA
        '
        Me.tsmCOA.Name = "tsmCOA"
        Me.tsmCOA.Size = New System.Drawing.Size(172, 22)
        Me.tsmCOA.Text = "الشجرة المحاسبية"
        '
        'tsmFinYear
        '
        Me.tsmFinYear.Name = "tsmFinYear"
        Me.tsmFinYear.Size = New System.Drawing.Size(172, 22)
        Me.tsmFinYear.Text = "السنة المالية"
        '
        'BunifuToggleSwitch1
        '
        Me.BunifuToggleSwitch1.Animation = 5
        Me.BunifuToggleSwitch1.BackColor = System.Drawing.Color.Transparent
        Me.BunifuToggleSwitch1.BackgroundImage = CType(resources.GetObject("BunifuToggleSwitch1.BackgroundImage"), System.Drawing.Image)
        Me.BunifuToggleSwitch1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BunifuToggleSwitch1.Location = New System.Drawing.Point(16, 13)
        Me.BunifuToggleSwitch1.Name = "BunifuToggleSwitch1"
        Me.BunifuToggleSwitch1.Size = New System.Drawing.Size(40, 19)
        Me.BunifuToggleSwitch1.TabIndex = 33
        bts.BackColor = System.Drawing.Color.Empty
        bts.BackColorInner = System.Drawing.Color.Empty
        bts.BorderColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(140, Byte), Integer))
        bts.BorderColorInner = System.Drawing.Color.Empty
        bts.BorderRadius = 1
        bts.BorderRadiusInner = 1
        bts.BorderThickness = 1
        bts.BorderThicknessInner = 1
        Me.BunifuToggleSwitch1.ToggleStateDisabled = bts
        bts1.BackColor = System.Drawing.Color.Empty
        bts1.BackColorInner = System.Drawing.Color.Empty
        bts1.BorderColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(140, Byte), Integer))
        bts1.BorderColorInner = System.Drawing.Color.Empty
        bts1.BorderRadius = 1
        bts1.BorderRadiusInner = 1
        bts1.BorderThickness = 1
        bts1.BorderThicknessInner = 1
        Me.BunifuToggleSwitch1.ToggleStateOff = bts1
        bts2.BackColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(45, Byte), Integer), CType(CType(145, Byte), Integer))
        bts2.BackColorInner = System.Drawing.Color.White
        bts2.BorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(45, Byte), Integer), CType(CType(145, Byte), Integer))
        bts2.BorderColorInner = System.Drawing.Color.White
        bts2.BorderRadius = 17
        bts2.BorderRadiusInner = 15
        bts2.BorderThickness = 1
        bts2.BorderThicknessInner = 1
        Me.BunifuToggleSwitch1.ToggleStateOn = bts2
        Me.BunifuToggleSwitch1.Value = True
        '
        'GunaLabel1
        '
        Me.GunaLabel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GunaLabel1.AutoSize = True
        Me.GunaLabel1.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GunaLabel1.ForeColor = System.Drawing.Color.Crimson
        Me.GunaLabel1.Location = New System.Drawing.Point(64, 11)
        Me.GunaLabel1.Name = "GunaLabel1"
        Me.GunaLabel1.Size = New System.Drawing.Size(90, 23)
        Me.GunaLabel1.TabIndex = 29
        Me.GunaLabel1.Text = "اغلاق الشهر"
        '
        'UC_AccountModule
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me.BunifuToggleSwitch1)
        Me.Controls.Add(Me.GunaLabel1)
        Me.Controls.Add(Me.GunaLabel36)
        Me.Controls.Add(Me.GIB_Money_SettingMoney)
        Me.Controls.Add(btnSearch_Trans)
        Me.Controls.Add(btnAdd_Invoice)
        Me.Name = "UC_AccountModule"
        Me.Size = New System.Drawing.Size(963, 489)
        Me.GunaCM_Account_Setting.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents GunaLabel36 As Guna.UI.WinForms.GunaLabel
    Friend WithEvents GIB_Money_SettingMoney As Guna.UI.WinForms.GunaImageButton
    Friend WithEvents GunaCM_Account_Setting As Guna.UI.WinForms.GunaContextMenuStrip
    Friend WithEvents tsmServices As ToolStripMenuItem
    Friend WithEvents tsmTax As ToolStripMenuItem
    Friend WithEvents tsmCOA As ToolStripMenuItem
    Friend WithEvents tsmFinYear As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BunifuToggleSwitch1 As Bunifu.ToggleSwitch.BunifuToggleSwitch
    Friend WithEvents GunaLabel1 As Guna.UI.WinForms.GunaLabel
End Class
