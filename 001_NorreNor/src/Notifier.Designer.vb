<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Notifier
    Inherits BaseForm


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
        Me.components = New System.ComponentModel.Container()
        Me.pnlInfo = New System.Windows.Forms.Panel()
        Me.VPanel1 = New VIBlend.WinForms.Controls.vPanel()
        Me.VCircularProgressBar1 = New VIBlend.WinForms.Controls.vCircularProgressBar()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.lblMsg = New NorreNor.ctrLabel()
        Me.CtrScreenOpener1 = New NorreNor.ctrScreenOpener()
        Me.Timershow = New System.Windows.Forms.Timer(Me.components)
        Me.TimerHide = New System.Windows.Forms.Timer(Me.components)
        Me.pnlInfo.SuspendLayout()
        CType(Me.VPanel1.Content, System.Windows.Forms.Control).SuspendLayout()
        Me.VPanel1.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlInfo
        '
        Me.pnlInfo.BackColor = System.Drawing.Color.Transparent
        Me.pnlInfo.Controls.Add(Me.VPanel1)
        Me.pnlInfo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlInfo.Location = New System.Drawing.Point(0, 32)
        Me.pnlInfo.Name = "pnlInfo"
        Me.pnlInfo.Size = New System.Drawing.Size(200, 94)
        Me.pnlInfo.TabIndex = 1
        '
        'VPanel1
        '
        Me.VPanel1.AllowAnimations = true
        Me.VPanel1.BorderRadius = 0
        '
        'VPanel1.Content
        '
        Me.VPanel1.Content.AutoScroll = true
        Me.VPanel1.Content.BackColor = System.Drawing.Color.Transparent
        Me.VPanel1.Content.Controls.Add(Me.VCircularProgressBar1)
        Me.VPanel1.Content.Controls.Add(Me.TableLayoutPanel2)
        Me.VPanel1.Content.Location = New System.Drawing.Point(1, 1)
        Me.VPanel1.Content.Name = "Content"
        Me.VPanel1.Content.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.VPanel1.Content.Size = New System.Drawing.Size(198, 92)
        Me.VPanel1.Content.TabIndex = 3
        Me.VPanel1.CustomScrollersIntersectionColor = System.Drawing.Color.Empty
        Me.VPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.VPanel1.Location = New System.Drawing.Point(0, 0)
        Me.VPanel1.Name = "VPanel1"
        Me.VPanel1.Opacity = 1!
        Me.VPanel1.PanelBorderColor = System.Drawing.Color.Transparent
        Me.VPanel1.Size = New System.Drawing.Size(200, 94)
        Me.VPanel1.TabIndex = 5
        Me.VPanel1.Text = "VPanel1"
        Me.VPanel1.VIBlendTheme = CType(2, VIBlend.Utilities.VIBLEND_THEME)
        '
        'VCircularProgressBar1
        '
        Me.VCircularProgressBar1.AllowAnimations = true
        Me.VCircularProgressBar1.BackColor = System.Drawing.Color.Transparent
        Me.VCircularProgressBar1.IndicationSpeed = 50
        Me.VCircularProgressBar1.IndicatorsCount = 7
        Me.VCircularProgressBar1.Location = New System.Drawing.Point(5, 5)
        Me.VCircularProgressBar1.Maximum = 350
        Me.VCircularProgressBar1.Minimum = 0
        Me.VCircularProgressBar1.Name = "VCircularProgressBar1"
        Me.VCircularProgressBar1.Size = New System.Drawing.Size(32, 30)
        Me.VCircularProgressBar1.TabIndex = 1
        Me.VCircularProgressBar1.Text = "VCircularProgressBar1"
        Me.VCircularProgressBar1.UseThemeBackground = false
        Me.VCircularProgressBar1.Value = 0
        Me.VCircularProgressBar1.VIBlendTheme = CType(18, VIBlend.Utilities.VIBLEND_THEME)
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.ColumnCount = 1
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 82.32323!))
        Me.TableLayoutPanel2.Controls.Add(Me.lblMsg, 0, 0)
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(40, 5)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 1
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(155, 28)
        Me.TableLayoutPanel2.TabIndex = 0
        '
        'lblMsg
        '
        Me.lblMsg.AutoSize = true
        Me.lblMsg.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblMsg.Font = New System.Drawing.Font("Tahoma", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.lblMsg.Location = New System.Drawing.Point(1, 1)
        Me.lblMsg.Margin = New System.Windows.Forms.Padding(1)
        Me.lblMsg.Name = "lblMsg"
        Me.lblMsg.Required = false
        Me.lblMsg.Size = New System.Drawing.Size(153, 14)
        Me.lblMsg.TabIndex = 1
        Me.lblMsg.Text = "CtrLabel1"
        '
        'CtrScreenOpener1
        '
        Me.CtrScreenOpener1.intCourtType = CType(Nothing,System.Nullable(Of Long))
        Me.CtrScreenOpener1.intLocation = CType(Nothing,System.Nullable(Of Long))
        Me.CtrScreenOpener1.intRegBook = CType(Nothing,System.Nullable(Of Long))
        Me.CtrScreenOpener1.Location = New System.Drawing.Point(1, 0)
        Me.CtrScreenOpener1.lstBaseData = Nothing
        Me.CtrScreenOpener1.lstBaseDataTwo = Nothing
        Me.CtrScreenOpener1.Margin = New System.Windows.Forms.Padding(0)
        Me.CtrScreenOpener1.MyObjData = Nothing
        Me.CtrScreenOpener1.Name = "CtrScreenOpener1"
        Me.CtrScreenOpener1.ScreenLookupType = NorreNor.ctrScreenOpener.LookupEnum.NONE
        Me.CtrScreenOpener1.Size = New System.Drawing.Size(28, 21)
        Me.CtrScreenOpener1.strButtonText = "X"
        Me.CtrScreenOpener1.TabIndex = 0
        '
        'Timershow
        '
        Me.Timershow.Enabled = true
        Me.Timershow.Interval = 50
        '
        'TimerHide
        '
        Me.TimerHide.Interval = 150
        '
        'Notifier
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96!, 96!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.SystemColors.AppWorkspace
        Me.ClientSize = New System.Drawing.Size(200, 126)
        Me.Controls.Add(Me.pnlInfo)
        Me.DoubleBuffered = true
        Me.Name = "Notifier"
        Me.Opacity = 0R
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = ""
        Me.Controls.SetChildIndex(Me.pnlInfo, 0)
        Me.pnlInfo.ResumeLayout(false)
        CType(Me.VPanel1.Content, System.Windows.Forms.Control).ResumeLayout(false)
        Me.VPanel1.ResumeLayout(false)
        Me.TableLayoutPanel2.ResumeLayout(false)
        Me.TableLayoutPanel2.PerformLayout
        Me.ResumeLayout(false)

End Sub
    Friend WithEvents pnlInfo As System.Windows.Forms.Panel
    Friend WithEvents Timershow As System.Windows.Forms.Timer
    Friend WithEvents TimerHide As System.Windows.Forms.Timer
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents CtrScreenOpener1 As NorreNor.ctrScreenOpener
    Friend WithEvents lblMsg As ctrLabel
    Friend WithEvents VPanel1 As VIBlend.WinForms.Controls.vPanel
    Friend WithEvents VCircularProgressBar1 As VIBlend.WinForms.Controls.vCircularProgressBar

End Class
