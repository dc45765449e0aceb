<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UC_LiveChart_V1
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(UC_LiveChart_V1))
        Me.BunifuCards_Color = New Bunifu.Framework.UI.BunifuCards()
        Me.PieChart1 = New LiveCharts.WinForms.PieChart()
        Me.btnNext = New Guna.UI2.WinForms.Guna2PictureBox()
        Me.Reset_CC_Cases_Summary = New Guna.UI2.WinForms.Guna2PictureBox()
        Me.CC_Summary = New LiveCharts.WinForms.CartesianChart()
        Me.TableLayoutPanel4 = New System.Windows.Forms.TableLayoutPanel()
        Me.lblTitle = New Guna.UI.WinForms.GunaLabel()
        Me.imgCum = New Guna.UI2.WinForms.Guna2PictureBox()
        Me.Home_switch_Actual_Planned = New Guna.UI2.WinForms.Guna2ToggleSwitch()
        Me.BunifuCards_Color.SuspendLayout()
        CType(Me.btnNext, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Reset_CC_Cases_Summary, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel4.SuspendLayout()
        CType(Me.imgCum, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BunifuCards_Color
        '
        Me.BunifuCards_Color.BackColor = System.Drawing.Color.White
        Me.BunifuCards_Color.BorderRadius = 5
        Me.BunifuCards_Color.BottomSahddow = False
        Me.BunifuCards_Color.color = System.Drawing.Color.LightSkyBlue
        Me.BunifuCards_Color.Controls.Add(Me.PieChart1)
        Me.BunifuCards_Color.Controls.Add(Me.btnNext)
        Me.BunifuCards_Color.Controls.Add(Me.Reset_CC_Cases_Summary)
        Me.BunifuCards_Color.Controls.Add(Me.CC_Summary)
        Me.BunifuCards_Color.Controls.Add(Me.TableLayoutPanel4)
        Me.BunifuCards_Color.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BunifuCards_Color.LeftSahddow = False
        Me.BunifuCards_Color.Location = New System.Drawing.Point(0, 0)
        Me.BunifuCards_Color.Name = "BunifuCards_Color"
        Me.BunifuCards_Color.RightSahddow = False
        Me.BunifuCards_Color.ShadowDepth = 20
        Me.BunifuCards_Color.Size = New System.Drawing.Size(654, 317)
        Me.BunifuCards_Color.TabIndex = 37
        '
        'PieChart1
        '
        Me.PieChart1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PieChart1.Location = New System.Drawing.Point(0, 34)
        Me.PieChart1.Name = "PieChart1"
        Me.PieChart1.Size = New System.Drawing.Size(654, 283)
        Me.PieChart1.TabIndex = 43
        Me.PieChart1.Text = "PieChart1"
        '
        'btnNext
        '
        Me.btnNext.Image = CType(resources.GetObject("btnNext.Image"), System.Drawing.Image)
        Me.btnNext.Location = New System.Drawing.Point(39, 7)
        Me.btnNext.Name = "btnNext"
        Me.btnNext.ShadowDecoration.Parent = Me.btnNext
        Me.btnNext.Size = New System.Drawing.Size(20, 20)
        Me.btnNext.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.btnNext.TabIndex = 39
        Me.btnNext.TabStop = False
        '
        'Reset_CC_Cases_Summary
        '
        Me.Reset_CC_Cases_Summary.Image = CType(resources.GetObject("Reset_CC_Cases_Summary.Image"), System.Drawing.Image)
        Me.Reset_CC_Cases_Summary.Location = New System.Drawing.Point(5, 6)
        Me.Reset_CC_Cases_Summary.Name = "Reset_CC_Cases_Summary"
        Me.Reset_CC_Cases_Summary.ShadowDecoration.Parent = Me.Reset_CC_Cases_Summary
        Me.Reset_CC_Cases_Summary.Size = New System.Drawing.Size(28, 22)
        Me.Reset_CC_Cases_Summary.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Reset_CC_Cases_Summary.TabIndex = 39
        Me.Reset_CC_Cases_Summary.TabStop = False
        '
        'CC_Summary
        '
        Me.CC_Summary.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CC_Summary.Location = New System.Drawing.Point(5, 38)
        Me.CC_Summary.Name = "CC_Summary"
        Me.CC_Summary.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CC_Summary.Size = New System.Drawing.Size(642, 279)
        Me.CC_Summary.TabIndex = 30
        Me.CC_Summary.Text = "CartesianChart2"
        '
        'TableLayoutPanel4
        '
        Me.TableLayoutPanel4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel4.ColumnCount = 3
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 42.0!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 311.0!))
        Me.TableLayoutPanel4.Controls.Add(Me.lblTitle, 2, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.imgCum, 0, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.Home_switch_Actual_Planned, 1, 0)
        Me.TableLayoutPanel4.Location = New System.Drawing.Point(268, 5)
        Me.TableLayoutPanel4.Name = "TableLayoutPanel4"
        Me.TableLayoutPanel4.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.TableLayoutPanel4.RowCount = 1
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel4.Size = New System.Drawing.Size(383, 28)
        Me.TableLayoutPanel4.TabIndex = 42
        '
        'lblTitle
        '
        Me.lblTitle.AutoSize = True
        Me.lblTitle.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblTitle.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTitle.ForeColor = System.Drawing.Color.Teal
        Me.lblTitle.Location = New System.Drawing.Point(3, 0)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(305, 28)
        Me.lblTitle.TabIndex = 27
        Me.lblTitle.Text = "----"
        Me.lblTitle.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'imgCum
        '
        Me.imgCum.Dock = System.Windows.Forms.DockStyle.Fill
        Me.imgCum.Image = CType(resources.GetObject("imgCum.Image"), System.Drawing.Image)
        Me.imgCum.Location = New System.Drawing.Point(356, 3)
        Me.imgCum.Name = "imgCum"
        Me.imgCum.ShadowDecoration.Parent = Me.imgCum
        Me.imgCum.Size = New System.Drawing.Size(24, 22)
        Me.imgCum.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgCum.TabIndex = 39
        Me.imgCum.TabStop = False
        Me.imgCum.Visible = False
        '
        'Home_switch_Actual_Planned
        '
        Me.Home_switch_Actual_Planned.CheckedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Home_switch_Actual_Planned.CheckedState.FillColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Home_switch_Actual_Planned.CheckedState.InnerBorderColor = System.Drawing.Color.White
        Me.Home_switch_Actual_Planned.CheckedState.InnerColor = System.Drawing.Color.White
        Me.Home_switch_Actual_Planned.CheckedState.Parent = Me.Home_switch_Actual_Planned
        Me.Home_switch_Actual_Planned.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Home_switch_Actual_Planned.Location = New System.Drawing.Point(314, 3)
        Me.Home_switch_Actual_Planned.Name = "Home_switch_Actual_Planned"
        Me.Home_switch_Actual_Planned.ShadowDecoration.Parent = Me.Home_switch_Actual_Planned
        Me.Home_switch_Actual_Planned.Size = New System.Drawing.Size(36, 22)
        Me.Home_switch_Actual_Planned.TabIndex = 41
        Me.Home_switch_Actual_Planned.UncheckedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(137, Byte), Integer), CType(CType(149, Byte), Integer))
        Me.Home_switch_Actual_Planned.UncheckedState.FillColor = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(137, Byte), Integer), CType(CType(149, Byte), Integer))
        Me.Home_switch_Actual_Planned.UncheckedState.InnerBorderColor = System.Drawing.Color.White
        Me.Home_switch_Actual_Planned.UncheckedState.InnerColor = System.Drawing.Color.White
        Me.Home_switch_Actual_Planned.UncheckedState.Parent = Me.Home_switch_Actual_Planned
        '
        'UC_LiveChart_V1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.BunifuCards_Color)
        Me.Name = "UC_LiveChart_V1"
        Me.Size = New System.Drawing.Size(654, 317)
        Me.BunifuCards_Color.ResumeLayout(False)
        CType(Me.btnNext, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Reset_CC_Cases_Summary, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel4.ResumeLayout(False)
        Me.TableLayoutPanel4.PerformLayout()
        CType(Me.imgCum, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BunifuCards_Color As Bunifu.Framework.UI.BunifuCards
    Friend WithEvents Reset_CC_Cases_Summary As Guna.UI2.WinForms.Guna2PictureBox
    Friend WithEvents CC_Summary As LiveCharts.WinForms.CartesianChart
    Friend WithEvents lblTitle As Guna.UI.WinForms.GunaLabel
    Friend WithEvents Home_switch_Actual_Planned As Guna.UI2.WinForms.Guna2ToggleSwitch
    Friend WithEvents TableLayoutPanel4 As TableLayoutPanel
    Friend WithEvents PieChart1 As LiveCharts.WinForms.PieChart
    Friend WithEvents imgCum As Guna.UI2.WinForms.Guna2PictureBox
    Friend WithEvents btnNext As Guna.UI2.WinForms.Guna2PictureBox
End Class
