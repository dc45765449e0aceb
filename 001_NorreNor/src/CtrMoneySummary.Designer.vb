<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CtrMoneySummary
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(CtrMoneySummary))
        Me.Guna2Panel1 = New Guna.UI2.WinForms.Guna2Panel()
        Me.PBNotPaid = New Guna.UI2.WinForms.Guna2PictureBox()
        Me.Guna2Panel2 = New Guna.UI2.WinForms.Guna2Panel()
        Me.tblTotal = New System.Windows.Forms.TableLayoutPanel()
        Me.lblYearSummary = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.tblYear = New System.Windows.Forms.TableLayoutPanel()
        Me.lblMonthName = New System.Windows.Forms.Label()
        Me.lblMonth = New System.Windows.Forms.Label()
        Me.lblYear = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.lblCount = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.lblValue = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.IndicatorUpDown1 = New NorreNor.IndicatorUpDown()
        Me.Guna2Panel1.SuspendLayout()
        CType(Me.PBNotPaid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tblTotal.SuspendLayout()
        Me.tblYear.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Guna2Panel1
        '
        Me.Guna2Panel1.BackColor = System.Drawing.Color.White
        Me.Guna2Panel1.BorderColor = System.Drawing.Color.LimeGreen
        Me.Guna2Panel1.BorderRadius = 2
        Me.Guna2Panel1.BorderThickness = 1
        Me.Guna2Panel1.Controls.Add(Me.PBNotPaid)
        Me.Guna2Panel1.Controls.Add(Me.IndicatorUpDown1)
        Me.Guna2Panel1.Controls.Add(Me.Guna2Panel2)
        Me.Guna2Panel1.Controls.Add(Me.tblTotal)
        Me.Guna2Panel1.Controls.Add(Me.tblYear)
        Me.Guna2Panel1.Controls.Add(Me.TableLayoutPanel2)
        Me.Guna2Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Guna2Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Guna2Panel1.Name = "Guna2Panel1"
        Me.Guna2Panel1.ShadowDecoration.Parent = Me.Guna2Panel1
        Me.Guna2Panel1.Size = New System.Drawing.Size(457, 60)
        Me.Guna2Panel1.TabIndex = 4
        '
        'PBNotPaid
        '
        Me.PBNotPaid.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PBNotPaid.BackColor = System.Drawing.Color.White
        Me.PBNotPaid.Image = CType(resources.GetObject("PBNotPaid.Image"), System.Drawing.Image)
        Me.PBNotPaid.Location = New System.Drawing.Point(410, 10)
        Me.PBNotPaid.Name = "PBNotPaid"
        Me.PBNotPaid.ShadowDecoration.Parent = Me.PBNotPaid
        Me.PBNotPaid.Size = New System.Drawing.Size(39, 43)
        Me.PBNotPaid.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PBNotPaid.TabIndex = 3
        Me.PBNotPaid.TabStop = False
        '
        'Guna2Panel2
        '
        Me.Guna2Panel2.Dock = System.Windows.Forms.DockStyle.Right
        Me.Guna2Panel2.FillColor = System.Drawing.Color.OliveDrab
        Me.Guna2Panel2.Location = New System.Drawing.Point(454, 0)
        Me.Guna2Panel2.Name = "Guna2Panel2"
        Me.Guna2Panel2.ShadowDecoration.Parent = Me.Guna2Panel2
        Me.Guna2Panel2.Size = New System.Drawing.Size(3, 60)
        Me.Guna2Panel2.TabIndex = 0
        '
        'tblTotal
        '
        Me.tblTotal.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tblTotal.ColumnCount = 2
        Me.tblTotal.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tblTotal.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 55.0!))
        Me.tblTotal.Controls.Add(Me.lblYearSummary, 0, 0)
        Me.tblTotal.Controls.Add(Me.Label3, 1, 0)
        Me.tblTotal.Location = New System.Drawing.Point(145, 7)
        Me.tblTotal.Name = "tblTotal"
        Me.tblTotal.RowCount = 1
        Me.tblTotal.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tblTotal.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 22.0!))
        Me.tblTotal.Size = New System.Drawing.Size(259, 22)
        Me.tblTotal.TabIndex = 1
        '
        'lblYearSummary
        '
        Me.lblYearSummary.AutoSize = True
        Me.lblYearSummary.BackColor = System.Drawing.Color.White
        Me.lblYearSummary.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblYearSummary.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.lblYearSummary.ForeColor = System.Drawing.Color.Black
        Me.lblYearSummary.Location = New System.Drawing.Point(3, 0)
        Me.lblYearSummary.Name = "lblYearSummary"
        Me.lblYearSummary.Size = New System.Drawing.Size(198, 22)
        Me.lblYearSummary.TabIndex = 2
        Me.lblYearSummary.Text = "---"
        Me.lblYearSummary.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.White
        Me.Label3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Label3.ForeColor = System.Drawing.Color.DarkGreen
        Me.Label3.Location = New System.Drawing.Point(207, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(49, 22)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = ":السنة"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'tblYear
        '
        Me.tblYear.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tblYear.ColumnCount = 4
        Me.tblYear.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tblYear.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 59.0!))
        Me.tblYear.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 70.0!))
        Me.tblYear.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 51.0!))
        Me.tblYear.Controls.Add(Me.lblMonthName, 0, 0)
        Me.tblYear.Controls.Add(Me.lblMonth, 1, 0)
        Me.tblYear.Controls.Add(Me.lblYear, 2, 0)
        Me.tblYear.Controls.Add(Me.Label5, 3, 0)
        Me.tblYear.Location = New System.Drawing.Point(145, 7)
        Me.tblYear.Name = "tblYear"
        Me.tblYear.RowCount = 1
        Me.tblYear.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tblYear.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 22.0!))
        Me.tblYear.Size = New System.Drawing.Size(259, 22)
        Me.tblYear.TabIndex = 1
        '
        'lblMonthName
        '
        Me.lblMonthName.AutoSize = True
        Me.lblMonthName.BackColor = System.Drawing.Color.White
        Me.lblMonthName.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblMonthName.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.lblMonthName.ForeColor = System.Drawing.Color.Black
        Me.lblMonthName.Location = New System.Drawing.Point(3, 0)
        Me.lblMonthName.Name = "lblMonthName"
        Me.lblMonthName.Size = New System.Drawing.Size(73, 22)
        Me.lblMonthName.TabIndex = 2
        Me.lblMonthName.Text = "---"
        Me.lblMonthName.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblMonth
        '
        Me.lblMonth.AutoSize = True
        Me.lblMonth.BackColor = System.Drawing.Color.White
        Me.lblMonth.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblMonth.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.lblMonth.ForeColor = System.Drawing.Color.Purple
        Me.lblMonth.Location = New System.Drawing.Point(82, 0)
        Me.lblMonth.Name = "lblMonth"
        Me.lblMonth.Size = New System.Drawing.Size(53, 22)
        Me.lblMonth.TabIndex = 3
        Me.lblMonth.Text = ":الشهر"
        Me.lblMonth.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblYear
        '
        Me.lblYear.AutoSize = True
        Me.lblYear.BackColor = System.Drawing.Color.White
        Me.lblYear.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblYear.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.lblYear.ForeColor = System.Drawing.Color.Black
        Me.lblYear.Location = New System.Drawing.Point(141, 0)
        Me.lblYear.Name = "lblYear"
        Me.lblYear.Size = New System.Drawing.Size(64, 22)
        Me.lblYear.TabIndex = 2
        Me.lblYear.Text = "---"
        Me.lblYear.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.White
        Me.Label5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label5.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Label5.ForeColor = System.Drawing.Color.Purple
        Me.Label5.Location = New System.Drawing.Point(211, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(45, 22)
        Me.Label5.TabIndex = 3
        Me.Label5.Text = ":السنة"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel2.ColumnCount = 4
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 69.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 188.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 57.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.lblCount, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.Label9, 1, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.lblValue, 2, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.Label1, 3, 0)
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(9, 32)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 1
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(396, 22)
        Me.TableLayoutPanel2.TabIndex = 1
        '
        'lblCount
        '
        Me.lblCount.AutoSize = True
        Me.lblCount.BackColor = System.Drawing.Color.White
        Me.lblCount.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblCount.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.lblCount.ForeColor = System.Drawing.Color.Black
        Me.lblCount.Location = New System.Drawing.Point(3, 0)
        Me.lblCount.Name = "lblCount"
        Me.lblCount.Size = New System.Drawing.Size(76, 22)
        Me.lblCount.TabIndex = 2
        Me.lblCount.Text = "---"
        Me.lblCount.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.White
        Me.Label9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label9.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Label9.ForeColor = System.Drawing.Color.DarkGreen
        Me.Label9.Location = New System.Drawing.Point(85, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(63, 22)
        Me.Label9.TabIndex = 3
        Me.Label9.Text = ":الدفعات #"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblValue
        '
        Me.lblValue.AutoSize = True
        Me.lblValue.BackColor = System.Drawing.Color.White
        Me.lblValue.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblValue.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.lblValue.ForeColor = System.Drawing.Color.Black
        Me.lblValue.Location = New System.Drawing.Point(154, 0)
        Me.lblValue.Name = "lblValue"
        Me.lblValue.Size = New System.Drawing.Size(182, 22)
        Me.lblValue.TabIndex = 2
        Me.lblValue.Text = "---"
        Me.lblValue.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.White
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Label1.ForeColor = System.Drawing.Color.DarkGreen
        Me.Label1.Location = New System.Drawing.Point(342, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(51, 22)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = ":القيمة"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'IndicatorUpDown1
        '
        Me.IndicatorUpDown1.BackColor = System.Drawing.Color.White
        Me.IndicatorUpDown1.Location = New System.Drawing.Point(3, 7)
        Me.IndicatorUpDown1.Name = "IndicatorUpDown1"
        Me.IndicatorUpDown1.Size = New System.Drawing.Size(136, 23)
        Me.IndicatorUpDown1.TabIndex = 2
        '
        'CtrMoneySummary
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me.Guna2Panel1)
        Me.Name = "CtrMoneySummary"
        Me.Size = New System.Drawing.Size(457, 60)
        Me.Guna2Panel1.ResumeLayout(False)
        CType(Me.PBNotPaid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tblTotal.ResumeLayout(False)
        Me.tblTotal.PerformLayout()
        Me.tblYear.ResumeLayout(False)
        Me.tblYear.PerformLayout()
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Guna2Panel1 As Guna.UI2.WinForms.Guna2Panel
    Friend WithEvents PBNotPaid As Guna.UI2.WinForms.Guna2PictureBox
    Friend WithEvents IndicatorUpDown1 As IndicatorUpDown
    Friend WithEvents Guna2Panel2 As Guna.UI2.WinForms.Guna2Panel
    Friend WithEvents tblTotal As TableLayoutPanel
    Friend WithEvents lblYearSummary As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents tblYear As TableLayoutPanel
    Friend WithEvents lblMonthName As Label
    Friend WithEvents lblMonth As Label
    Friend WithEvents lblYear As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents TableLayoutPanel2 As TableLayoutPanel
    Friend WithEvents lblCount As Label
    Friend WithEvents Label9 As Label
    Friend WithEvents lblValue As Label
    Friend WithEvents Label1 As Label
End Class
