<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UC_LiveChart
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(UC_LiveChart))
        Me.BC_Home_In_vs_out = New Bunifu.Framework.UI.BunifuCards()
        Me.Home_switch_Actual_Planned = New Guna.UI2.WinForms.Guna2ToggleSwitch()
        Me.Reset_Home_Summary = New Guna.UI2.WinForms.Guna2PictureBox()
        Me.CC_Home_Summary = New LiveCharts.WinForms.CartesianChart()
        Me.lbl_Home_CUM_IN_OUT = New Guna.UI.WinForms.GunaLabel()
        Me.BC_Home_In_vs_out.SuspendLayout()
        CType(Me.Reset_Home_Summary, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BC_Home_In_vs_out
        '
        Me.BC_Home_In_vs_out.BackColor = System.Drawing.Color.White
        Me.BC_Home_In_vs_out.BorderRadius = 5
        Me.BC_Home_In_vs_out.BottomSahddow = False
        Me.BC_Home_In_vs_out.color = System.Drawing.Color.OrangeRed
        Me.BC_Home_In_vs_out.Controls.Add(Me.Home_switch_Actual_Planned)
        Me.BC_Home_In_vs_out.Controls.Add(Me.Reset_Home_Summary)
        Me.BC_Home_In_vs_out.Controls.Add(Me.CC_Home_Summary)
        Me.BC_Home_In_vs_out.Controls.Add(Me.lbl_Home_CUM_IN_OUT)
        Me.BC_Home_In_vs_out.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BC_Home_In_vs_out.LeftSahddow = False
        Me.BC_Home_In_vs_out.Location = New System.Drawing.Point(0, 0)
        Me.BC_Home_In_vs_out.Name = "BC_Home_In_vs_out"
        Me.BC_Home_In_vs_out.RightSahddow = False
        Me.BC_Home_In_vs_out.ShadowDepth = 20
        Me.BC_Home_In_vs_out.Size = New System.Drawing.Size(879, 490)
        Me.BC_Home_In_vs_out.TabIndex = 34
        '
        'Home_switch_Actual_Planned
        '
        Me.Home_switch_Actual_Planned.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Home_switch_Actual_Planned.CheckedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Home_switch_Actual_Planned.CheckedState.FillColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Home_switch_Actual_Planned.CheckedState.InnerBorderColor = System.Drawing.Color.White
        Me.Home_switch_Actual_Planned.CheckedState.InnerColor = System.Drawing.Color.White
        Me.Home_switch_Actual_Planned.CheckedState.Parent = Me.Home_switch_Actual_Planned
        Me.Home_switch_Actual_Planned.Location = New System.Drawing.Point(833, 8)
        Me.Home_switch_Actual_Planned.Name = "Home_switch_Actual_Planned"
        Me.Home_switch_Actual_Planned.ShadowDecoration.Parent = Me.Home_switch_Actual_Planned
        Me.Home_switch_Actual_Planned.Size = New System.Drawing.Size(35, 20)
        Me.Home_switch_Actual_Planned.TabIndex = 36
        Me.Home_switch_Actual_Planned.UncheckedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(137, Byte), Integer), CType(CType(149, Byte), Integer))
        Me.Home_switch_Actual_Planned.UncheckedState.FillColor = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(137, Byte), Integer), CType(CType(149, Byte), Integer))
        Me.Home_switch_Actual_Planned.UncheckedState.InnerBorderColor = System.Drawing.Color.White
        Me.Home_switch_Actual_Planned.UncheckedState.InnerColor = System.Drawing.Color.White
        Me.Home_switch_Actual_Planned.UncheckedState.Parent = Me.Home_switch_Actual_Planned
        '
        'Reset_Home_Summary
        '
        Me.Reset_Home_Summary.Image = CType(resources.GetObject("Reset_Home_Summary.Image"), System.Drawing.Image)
        Me.Reset_Home_Summary.Location = New System.Drawing.Point(5, 5)
        Me.Reset_Home_Summary.Name = "Reset_Home_Summary"
        Me.Reset_Home_Summary.ShadowDecoration.Parent = Me.Reset_Home_Summary
        Me.Reset_Home_Summary.Size = New System.Drawing.Size(28, 22)
        Me.Reset_Home_Summary.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Reset_Home_Summary.TabIndex = 38
        Me.Reset_Home_Summary.TabStop = False
        '
        'CC_Home_Summary
        '
        Me.CC_Home_Summary.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CC_Home_Summary.Location = New System.Drawing.Point(5, 30)
        Me.CC_Home_Summary.Name = "CC_Home_Summary"
        Me.CC_Home_Summary.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CC_Home_Summary.Size = New System.Drawing.Size(866, 452)
        Me.CC_Home_Summary.TabIndex = 28
        Me.CC_Home_Summary.Text = "CartesianChart1"
        '
        'lbl_Home_CUM_IN_OUT
        '
        Me.lbl_Home_CUM_IN_OUT.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_Home_CUM_IN_OUT.AutoSize = True
        Me.lbl_Home_CUM_IN_OUT.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Home_CUM_IN_OUT.ForeColor = System.Drawing.Color.Teal
        Me.lbl_Home_CUM_IN_OUT.Location = New System.Drawing.Point(523, 11)
        Me.lbl_Home_CUM_IN_OUT.Name = "lbl_Home_CUM_IN_OUT"
        Me.lbl_Home_CUM_IN_OUT.Size = New System.Drawing.Size(306, 16)
        Me.lbl_Home_CUM_IN_OUT.TabIndex = 27
        Me.lbl_Home_CUM_IN_OUT.Text = "الإيردات ضد المصاريف المسجله التجميعي (المخطط له)"
        '
        'UC_LiveChart
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.BC_Home_In_vs_out)
        Me.Name = "UC_LiveChart"
        Me.Size = New System.Drawing.Size(879, 490)
        Me.BC_Home_In_vs_out.ResumeLayout(False)
        Me.BC_Home_In_vs_out.PerformLayout()
        CType(Me.Reset_Home_Summary, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BC_Home_In_vs_out As Bunifu.Framework.UI.BunifuCards
    Friend WithEvents Home_switch_Actual_Planned As Guna.UI2.WinForms.Guna2ToggleSwitch
    Friend WithEvents Reset_Home_Summary As Guna.UI2.WinForms.Guna2PictureBox
    Friend WithEvents CC_Home_Summary As LiveCharts.WinForms.CartesianChart
    Friend WithEvents lbl_Home_CUM_IN_OUT As Guna.UI.WinForms.GunaLabel
End Class
