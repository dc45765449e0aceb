<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class ctrOfficeLastTen
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ctrOfficeLastTen))
        Me.PBCash = New Guna.UI2.WinForms.Guna2PictureBox()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.lblName = New System.Windows.Forms.Label()
        Me.PBPaid = New Guna.UI2.WinForms.Guna2PictureBox()
        Me.PBNotPaid = New Guna.UI2.WinForms.Guna2PictureBox()
        Me.PBCheque = New Guna.UI2.WinForms.Guna2PictureBox()
        Me.lblValue = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lblDate = New System.Windows.Forms.Label()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.pnlHolder = New Guna.UI2.WinForms.Guna2Panel()
        Me.Guna2Panel2 = New Guna.UI2.WinForms.Guna2Panel()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lblPaidDate = New System.Windows.Forms.Label()
        CType(Me.PBCash, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.PBPaid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PBNotPaid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PBCheque, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.pnlHolder.SuspendLayout()
        Me.SuspendLayout()
        '
        'PBCash
        '
        Me.PBCash.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PBCash.Image = CType(resources.GetObject("PBCash.Image"), System.Drawing.Image)
        Me.PBCash.Location = New System.Drawing.Point(390, 6)
        Me.PBCash.Name = "PBCash"
        Me.PBCash.ShadowDecoration.Parent = Me.PBCash
        Me.PBCash.Size = New System.Drawing.Size(36, 39)
        Me.PBCash.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PBCash.TabIndex = 0
        Me.PBCash.TabStop = False
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.ColumnCount = 4
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 53.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 216.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 58.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.lblPaidDate, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Label3, 3, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.lblName, 2, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Label2, 1, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(3, 52)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(420, 29)
        Me.TableLayoutPanel1.TabIndex = 1
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.White
        Me.Label3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Label3.ForeColor = System.Drawing.Color.Purple
        Me.Label3.Location = New System.Drawing.Point(365, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(52, 29)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = ":الإسم"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblName
        '
        Me.lblName.AutoSize = True
        Me.lblName.BackColor = System.Drawing.Color.White
        Me.lblName.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblName.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.lblName.ForeColor = System.Drawing.Color.Black
        Me.lblName.Location = New System.Drawing.Point(149, 0)
        Me.lblName.Name = "lblName"
        Me.lblName.Size = New System.Drawing.Size(210, 29)
        Me.lblName.TabIndex = 2
        Me.lblName.Text = "---"
        Me.lblName.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'PBPaid
        '
        Me.PBPaid.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PBPaid.Image = CType(resources.GetObject("PBPaid.Image"), System.Drawing.Image)
        Me.PBPaid.Location = New System.Drawing.Point(348, 7)
        Me.PBPaid.Name = "PBPaid"
        Me.PBPaid.ShadowDecoration.Parent = Me.PBPaid
        Me.PBPaid.Size = New System.Drawing.Size(36, 36)
        Me.PBPaid.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PBPaid.TabIndex = 0
        Me.PBPaid.TabStop = False
        '
        'PBNotPaid
        '
        Me.PBNotPaid.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PBNotPaid.Image = CType(resources.GetObject("PBNotPaid.Image"), System.Drawing.Image)
        Me.PBNotPaid.Location = New System.Drawing.Point(348, 7)
        Me.PBNotPaid.Name = "PBNotPaid"
        Me.PBNotPaid.ShadowDecoration.Parent = Me.PBNotPaid
        Me.PBNotPaid.Size = New System.Drawing.Size(36, 36)
        Me.PBNotPaid.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PBNotPaid.TabIndex = 0
        Me.PBNotPaid.TabStop = False
        '
        'PBCheque
        '
        Me.PBCheque.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PBCheque.Image = CType(resources.GetObject("PBCheque.Image"), System.Drawing.Image)
        Me.PBCheque.Location = New System.Drawing.Point(390, 6)
        Me.PBCheque.Name = "PBCheque"
        Me.PBCheque.ShadowDecoration.Parent = Me.PBCheque
        Me.PBCheque.Size = New System.Drawing.Size(36, 39)
        Me.PBCheque.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PBCheque.TabIndex = 0
        Me.PBCheque.TabStop = False
        '
        'lblValue
        '
        Me.lblValue.AutoSize = True
        Me.lblValue.BackColor = System.Drawing.Color.White
        Me.lblValue.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblValue.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.lblValue.ForeColor = System.Drawing.Color.Black
        Me.lblValue.Location = New System.Drawing.Point(170, 0)
        Me.lblValue.Name = "lblValue"
        Me.lblValue.Size = New System.Drawing.Size(122, 29)
        Me.lblValue.TabIndex = 2
        Me.lblValue.Text = "---"
        Me.lblValue.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.White
        Me.Label9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label9.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Label9.ForeColor = System.Drawing.Color.Purple
        Me.Label9.Location = New System.Drawing.Point(97, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(67, 29)
        Me.Label9.TabIndex = 3
        Me.Label9.Text = ":الاستحقاق"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.White
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Label1.ForeColor = System.Drawing.Color.Purple
        Me.Label1.Location = New System.Drawing.Point(298, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(42, 29)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = ":القيمة"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblDate
        '
        Me.lblDate.AutoSize = True
        Me.lblDate.BackColor = System.Drawing.Color.White
        Me.lblDate.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblDate.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.lblDate.ForeColor = System.Drawing.Color.Black
        Me.lblDate.Location = New System.Drawing.Point(3, 0)
        Me.lblDate.Name = "lblDate"
        Me.lblDate.Size = New System.Drawing.Size(88, 29)
        Me.lblDate.TabIndex = 2
        Me.lblDate.Text = "---"
        Me.lblDate.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel2.ColumnCount = 4
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 73.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 128.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 48.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.lblDate, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.Label9, 1, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.lblValue, 2, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.Label1, 3, 0)
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(3, 13)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 1
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(343, 29)
        Me.TableLayoutPanel2.TabIndex = 1
        '
        'pnlHolder
        '
        Me.pnlHolder.BorderColor = System.Drawing.Color.Peru
        Me.pnlHolder.BorderRadius = 2
        Me.pnlHolder.BorderThickness = 1
        Me.pnlHolder.Controls.Add(Me.Guna2Panel2)
        Me.pnlHolder.Controls.Add(Me.TableLayoutPanel2)
        Me.pnlHolder.Controls.Add(Me.PBCash)
        Me.pnlHolder.Controls.Add(Me.TableLayoutPanel1)
        Me.pnlHolder.Controls.Add(Me.PBCheque)
        Me.pnlHolder.Controls.Add(Me.PBNotPaid)
        Me.pnlHolder.Controls.Add(Me.PBPaid)
        Me.pnlHolder.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlHolder.Location = New System.Drawing.Point(0, 0)
        Me.pnlHolder.Name = "pnlHolder"
        Me.pnlHolder.ShadowDecoration.Parent = Me.pnlHolder
        Me.pnlHolder.Size = New System.Drawing.Size(436, 88)
        Me.pnlHolder.TabIndex = 2
        '
        'Guna2Panel2
        '
        Me.Guna2Panel2.Dock = System.Windows.Forms.DockStyle.Right
        Me.Guna2Panel2.FillColor = System.Drawing.Color.YellowGreen
        Me.Guna2Panel2.Location = New System.Drawing.Point(429, 0)
        Me.Guna2Panel2.Name = "Guna2Panel2"
        Me.Guna2Panel2.ShadowDecoration.Parent = Me.Guna2Panel2
        Me.Guna2Panel2.Size = New System.Drawing.Size(7, 88)
        Me.Guna2Panel2.TabIndex = 0
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.White
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Label2.ForeColor = System.Drawing.Color.Purple
        Me.Label2.Location = New System.Drawing.Point(96, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(47, 29)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = ":الدفع"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPaidDate
        '
        Me.lblPaidDate.AutoSize = True
        Me.lblPaidDate.BackColor = System.Drawing.Color.White
        Me.lblPaidDate.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblPaidDate.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.lblPaidDate.ForeColor = System.Drawing.Color.Black
        Me.lblPaidDate.Location = New System.Drawing.Point(3, 0)
        Me.lblPaidDate.Name = "lblPaidDate"
        Me.lblPaidDate.Size = New System.Drawing.Size(87, 29)
        Me.lblPaidDate.TabIndex = 5
        Me.lblPaidDate.Text = "---"
        Me.lblPaidDate.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ctrOfficeLastTen
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me.pnlHolder)
        Me.Name = "ctrOfficeLastTen"
        Me.Size = New System.Drawing.Size(436, 88)
        CType(Me.PBCash, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        CType(Me.PBPaid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PBNotPaid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PBCheque, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel2.PerformLayout()
        Me.pnlHolder.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents PBCash As Guna.UI2.WinForms.Guna2PictureBox
    Friend WithEvents TableLayoutPanel1 As TableLayoutPanel
    Friend WithEvents PBPaid As Guna.UI2.WinForms.Guna2PictureBox
    Friend WithEvents PBNotPaid As Guna.UI2.WinForms.Guna2PictureBox
    Friend WithEvents PBCheque As Guna.UI2.WinForms.Guna2PictureBox
    Friend WithEvents Label3 As Label
    Friend WithEvents lblName As Label
    Friend WithEvents lblValue As Label
    Friend WithEvents Label9 As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents lblDate As Label
    Friend WithEvents TableLayoutPanel2 As TableLayoutPanel
    Friend WithEvents pnlHolder As Guna.UI2.WinForms.Guna2Panel
    Friend WithEvents Guna2Panel2 As Guna.UI2.WinForms.Guna2Panel
    Friend WithEvents lblPaidDate As Label
    Friend WithEvents Label2 As Label
End Class
