<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ctrLastTemInvoice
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ctrLastTemInvoice))
        Me.pnlHolderMoney = New Guna.UI2.WinForms.Guna2Panel()
        Me.lblinvType = New System.Windows.Forms.Label()
        Me.btnMsgType = New Guna.UI2.WinForms.Guna2TileButton()
        Me.Guna2Panel2 = New Guna.UI2.WinForms.Guna2Panel()
        Me.PB_Bill = New Guna.UI2.WinForms.Guna2PictureBox()
        Me.PBPay = New Guna.UI2.WinForms.Guna2PictureBox()
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel()
        Me.lblParty = New System.Windows.Forms.Label()
        Me.lblPartyName = New System.Windows.Forms.Label()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.lblName = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.PBCollect = New Guna.UI2.WinForms.Guna2PictureBox()
        Me.PBNotPaid = New Guna.UI2.WinForms.Guna2PictureBox()
        Me.PBPaid = New Guna.UI2.WinForms.Guna2PictureBox()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.lblDate = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.lblValue = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.pnlHolderMoney.SuspendLayout()
        CType(Me.PB_Bill, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PBPay, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel3.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.PBCollect, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PBNotPaid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PBPaid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlHolderMoney
        '
        Me.pnlHolderMoney.BackColor = System.Drawing.Color.White
        Me.pnlHolderMoney.BorderColor = System.Drawing.Color.MediumSeaGreen
        Me.pnlHolderMoney.BorderRadius = 2
        Me.pnlHolderMoney.BorderThickness = 1
        Me.pnlHolderMoney.Controls.Add(Me.lblinvType)
        Me.pnlHolderMoney.Controls.Add(Me.btnMsgType)
        Me.pnlHolderMoney.Controls.Add(Me.Guna2Panel2)
        Me.pnlHolderMoney.Controls.Add(Me.PB_Bill)
        Me.pnlHolderMoney.Controls.Add(Me.PBPay)
        Me.pnlHolderMoney.Controls.Add(Me.TableLayoutPanel3)
        Me.pnlHolderMoney.Controls.Add(Me.TableLayoutPanel1)
        Me.pnlHolderMoney.Controls.Add(Me.PBCollect)
        Me.pnlHolderMoney.Controls.Add(Me.PBNotPaid)
        Me.pnlHolderMoney.Controls.Add(Me.PBPaid)
        Me.pnlHolderMoney.Controls.Add(Me.TableLayoutPanel2)
        Me.pnlHolderMoney.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlHolderMoney.Location = New System.Drawing.Point(0, 0)
        Me.pnlHolderMoney.Name = "pnlHolderMoney"
        Me.pnlHolderMoney.ShadowDecoration.Parent = Me.pnlHolderMoney
        Me.pnlHolderMoney.Size = New System.Drawing.Size(454, 67)
        Me.pnlHolderMoney.TabIndex = 3
        '
        'lblinvType
        '
        Me.lblinvType.AutoSize = True
        Me.lblinvType.Location = New System.Drawing.Point(8, 16)
        Me.lblinvType.Name = "lblinvType"
        Me.lblinvType.Size = New System.Drawing.Size(13, 13)
        Me.lblinvType.TabIndex = 22
        Me.lblinvType.Text = "0"
        Me.lblinvType.Visible = False
        '
        'btnMsgType
        '
        Me.btnMsgType.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnMsgType.BorderThickness = 1
        Me.btnMsgType.CheckedState.Parent = Me.btnMsgType
        Me.btnMsgType.CustomImages.Parent = Me.btnMsgType
        Me.btnMsgType.FillColor = System.Drawing.Color.White
        Me.btnMsgType.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnMsgType.ForeColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnMsgType.HoverState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnMsgType.HoverState.FillColor = System.Drawing.Color.White
        Me.btnMsgType.HoverState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnMsgType.HoverState.Parent = Me.btnMsgType
        Me.btnMsgType.Location = New System.Drawing.Point(5, 44)
        Me.btnMsgType.Name = "btnMsgType"
        Me.btnMsgType.PressedDepth = 15
        Me.btnMsgType.ShadowDecoration.Parent = Me.btnMsgType
        Me.btnMsgType.Size = New System.Drawing.Size(54, 19)
        Me.btnMsgType.TabIndex = 21
        Me.btnMsgType.TabStop = False
        Me.btnMsgType.Text = "دخول"
        '
        'Guna2Panel2
        '
        Me.Guna2Panel2.Dock = System.Windows.Forms.DockStyle.Right
        Me.Guna2Panel2.FillColor = System.Drawing.Color.CadetBlue
        Me.Guna2Panel2.Location = New System.Drawing.Point(447, 0)
        Me.Guna2Panel2.Name = "Guna2Panel2"
        Me.Guna2Panel2.ShadowDecoration.Parent = Me.Guna2Panel2
        Me.Guna2Panel2.Size = New System.Drawing.Size(7, 67)
        Me.Guna2Panel2.TabIndex = 0
        '
        'PB_Bill
        '
        Me.PB_Bill.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PB_Bill.Image = CType(resources.GetObject("PB_Bill.Image"), System.Drawing.Image)
        Me.PB_Bill.Location = New System.Drawing.Point(413, 3)
        Me.PB_Bill.Name = "PB_Bill"
        Me.PB_Bill.ShadowDecoration.Parent = Me.PB_Bill
        Me.PB_Bill.Size = New System.Drawing.Size(30, 30)
        Me.PB_Bill.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PB_Bill.TabIndex = 0
        Me.PB_Bill.TabStop = False
        '
        'PBPay
        '
        Me.PBPay.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PBPay.Image = CType(resources.GetObject("PBPay.Image"), System.Drawing.Image)
        Me.PBPay.Location = New System.Drawing.Point(413, 3)
        Me.PBPay.Name = "PBPay"
        Me.PBPay.ShadowDecoration.Parent = Me.PBPay
        Me.PBPay.Size = New System.Drawing.Size(30, 30)
        Me.PBPay.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PBPay.TabIndex = 0
        Me.PBPay.TabStop = False
        '
        'TableLayoutPanel3
        '
        Me.TableLayoutPanel3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel3.ColumnCount = 2
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 36.0!))
        Me.TableLayoutPanel3.Controls.Add(Me.lblParty, 1, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.lblPartyName, 0, 0)
        Me.TableLayoutPanel3.Location = New System.Drawing.Point(63, 42)
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        Me.TableLayoutPanel3.RowCount = 1
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel3.Size = New System.Drawing.Size(347, 22)
        Me.TableLayoutPanel3.TabIndex = 1
        '
        'lblParty
        '
        Me.lblParty.AutoSize = True
        Me.lblParty.BackColor = System.Drawing.Color.White
        Me.lblParty.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblParty.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.lblParty.ForeColor = System.Drawing.Color.DarkCyan
        Me.lblParty.Location = New System.Drawing.Point(314, 0)
        Me.lblParty.Name = "lblParty"
        Me.lblParty.Size = New System.Drawing.Size(30, 22)
        Me.lblParty.TabIndex = 3
        Me.lblParty.Text = ":إلى"
        Me.lblParty.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPartyName
        '
        Me.lblPartyName.AutoSize = True
        Me.lblPartyName.BackColor = System.Drawing.Color.White
        Me.lblPartyName.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblPartyName.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.lblPartyName.ForeColor = System.Drawing.Color.Black
        Me.lblPartyName.Location = New System.Drawing.Point(3, 0)
        Me.lblPartyName.Name = "lblPartyName"
        Me.lblPartyName.Size = New System.Drawing.Size(305, 22)
        Me.lblPartyName.TabIndex = 2
        Me.lblPartyName.Text = "---"
        Me.lblPartyName.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 44.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.lblName, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Label3, 1, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(259, 10)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(151, 19)
        Me.TableLayoutPanel1.TabIndex = 1
        '
        'lblName
        '
        Me.lblName.AutoSize = True
        Me.lblName.BackColor = System.Drawing.Color.White
        Me.lblName.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblName.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.lblName.ForeColor = System.Drawing.Color.Black
        Me.lblName.Location = New System.Drawing.Point(3, 0)
        Me.lblName.Name = "lblName"
        Me.lblName.Size = New System.Drawing.Size(101, 19)
        Me.lblName.TabIndex = 2
        Me.lblName.Text = "2021-000001-p1"
        Me.lblName.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.White
        Me.Label3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Label3.ForeColor = System.Drawing.Color.DarkCyan
        Me.Label3.Location = New System.Drawing.Point(110, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(38, 19)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = ":الرقم"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PBCollect
        '
        Me.PBCollect.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PBCollect.Image = CType(resources.GetObject("PBCollect.Image"), System.Drawing.Image)
        Me.PBCollect.Location = New System.Drawing.Point(413, 3)
        Me.PBCollect.Name = "PBCollect"
        Me.PBCollect.ShadowDecoration.Parent = Me.PBCollect
        Me.PBCollect.Size = New System.Drawing.Size(30, 30)
        Me.PBCollect.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PBCollect.TabIndex = 0
        Me.PBCollect.TabStop = False
        '
        'PBNotPaid
        '
        Me.PBNotPaid.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PBNotPaid.Image = CType(resources.GetObject("PBNotPaid.Image"), System.Drawing.Image)
        Me.PBNotPaid.Location = New System.Drawing.Point(413, 34)
        Me.PBNotPaid.Name = "PBNotPaid"
        Me.PBNotPaid.ShadowDecoration.Parent = Me.PBNotPaid
        Me.PBNotPaid.Size = New System.Drawing.Size(30, 30)
        Me.PBNotPaid.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PBNotPaid.TabIndex = 0
        Me.PBNotPaid.TabStop = False
        '
        'PBPaid
        '
        Me.PBPaid.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PBPaid.Image = CType(resources.GetObject("PBPaid.Image"), System.Drawing.Image)
        Me.PBPaid.Location = New System.Drawing.Point(413, 34)
        Me.PBPaid.Name = "PBPaid"
        Me.PBPaid.ShadowDecoration.Parent = Me.PBPaid
        Me.PBPaid.Size = New System.Drawing.Size(30, 30)
        Me.PBPaid.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PBPaid.TabIndex = 0
        Me.PBPaid.TabStop = False
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel2.ColumnCount = 4
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 14.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 114.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 23.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.lblDate, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.Label9, 1, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.lblValue, 2, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.Label1, 3, 0)
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(24, 10)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 1
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(233, 19)
        Me.TableLayoutPanel2.TabIndex = 1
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
        Me.lblDate.Size = New System.Drawing.Size(76, 19)
        Me.lblDate.TabIndex = 2
        Me.lblDate.Text = "19/19/2021"
        Me.lblDate.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.White
        Me.Label9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label9.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Label9.ForeColor = System.Drawing.Color.DarkCyan
        Me.Label9.Location = New System.Drawing.Point(85, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(8, 19)
        Me.Label9.TabIndex = 3
        Me.Label9.Text = ":"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblValue
        '
        Me.lblValue.AutoSize = True
        Me.lblValue.BackColor = System.Drawing.Color.White
        Me.lblValue.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblValue.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.lblValue.ForeColor = System.Drawing.Color.Black
        Me.lblValue.Location = New System.Drawing.Point(99, 0)
        Me.lblValue.Name = "lblValue"
        Me.lblValue.Size = New System.Drawing.Size(108, 19)
        Me.lblValue.TabIndex = 2
        Me.lblValue.Text = "112345678.000 jd"
        Me.lblValue.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.White
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.DarkCyan
        Me.Label1.Location = New System.Drawing.Point(213, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(17, 19)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "$"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ctrLastTemInvoice
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.pnlHolderMoney)
        Me.Name = "ctrLastTemInvoice"
        Me.Size = New System.Drawing.Size(454, 67)
        Me.pnlHolderMoney.ResumeLayout(False)
        Me.pnlHolderMoney.PerformLayout()
        CType(Me.PB_Bill, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PBPay, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel3.ResumeLayout(False)
        Me.TableLayoutPanel3.PerformLayout()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        CType(Me.PBCollect, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PBNotPaid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PBPaid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pnlHolderMoney As Guna.UI2.WinForms.Guna2Panel
    Friend WithEvents Guna2Panel2 As Guna.UI2.WinForms.Guna2Panel
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents lblDate As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents lblValue As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents PBPay As Guna.UI2.WinForms.Guna2PictureBox
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents lblName As System.Windows.Forms.Label
    Friend WithEvents PBCollect As Guna.UI2.WinForms.Guna2PictureBox
    Friend WithEvents PBPaid As Guna.UI2.WinForms.Guna2PictureBox
    Friend WithEvents TableLayoutPanel3 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents lblParty As System.Windows.Forms.Label
    Friend WithEvents lblPartyName As System.Windows.Forms.Label
    Friend WithEvents PB_Bill As Guna.UI2.WinForms.Guna2PictureBox
    Friend WithEvents PBNotPaid As Guna.UI2.WinForms.Guna2PictureBox
    Friend WithEvents btnMsgType As Guna.UI2.WinForms.Guna2TileButton
    Friend WithEvents lblinvType As Label
End Class
