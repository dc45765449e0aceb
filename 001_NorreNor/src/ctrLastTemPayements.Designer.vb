<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ctrLastTemPayements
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ctrLastTemPayements))
        Me.pnlHolderMoney = New Guna.UI2.WinForms.Guna2Panel()
        Me.btnMsgType = New Guna.UI2.WinForms.Guna2TileButton()
        Me.Guna2Panel2 = New Guna.UI2.WinForms.Guna2Panel()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.lblDate = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.lblValue = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.PBCash = New Guna.UI2.WinForms.Guna2PictureBox()
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel()
        Me.lblParty = New System.Windows.Forms.Label()
        Me.lblPartyName = New System.Windows.Forms.Label()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.lblName = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.PBCheque = New Guna.UI2.WinForms.Guna2PictureBox()
        Me.lblinvType = New System.Windows.Forms.Label()
        Me.pnlHolderMoney.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        CType(Me.PBCash, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel3.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.PBCheque, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnlHolderMoney
        '
        Me.pnlHolderMoney.BackColor = System.Drawing.Color.White
        Me.pnlHolderMoney.BorderColor = System.Drawing.Color.Firebrick
        Me.pnlHolderMoney.BorderRadius = 2
        Me.pnlHolderMoney.BorderThickness = 1
        Me.pnlHolderMoney.Controls.Add(Me.lblinvType)
        Me.pnlHolderMoney.Controls.Add(Me.btnMsgType)
        Me.pnlHolderMoney.Controls.Add(Me.Guna2Panel2)
        Me.pnlHolderMoney.Controls.Add(Me.TableLayoutPanel2)
        Me.pnlHolderMoney.Controls.Add(Me.PBCash)
        Me.pnlHolderMoney.Controls.Add(Me.TableLayoutPanel3)
        Me.pnlHolderMoney.Controls.Add(Me.TableLayoutPanel1)
        Me.pnlHolderMoney.Controls.Add(Me.PBCheque)
        Me.pnlHolderMoney.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlHolderMoney.Location = New System.Drawing.Point(0, 0)
        Me.pnlHolderMoney.Name = "pnlHolderMoney"
        Me.pnlHolderMoney.ShadowDecoration.Parent = Me.pnlHolderMoney
        Me.pnlHolderMoney.Size = New System.Drawing.Size(454, 88)
        Me.pnlHolderMoney.TabIndex = 3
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
        Me.btnMsgType.Location = New System.Drawing.Point(7, 65)
        Me.btnMsgType.Name = "btnMsgType"
        Me.btnMsgType.PressedDepth = 15
        Me.btnMsgType.ShadowDecoration.Parent = Me.btnMsgType
        Me.btnMsgType.Size = New System.Drawing.Size(54, 19)
        Me.btnMsgType.TabIndex = 22
        Me.btnMsgType.TabStop = False
        Me.btnMsgType.Text = "دخول"
        '
        'Guna2Panel2
        '
        Me.Guna2Panel2.Dock = System.Windows.Forms.DockStyle.Right
        Me.Guna2Panel2.FillColor = System.Drawing.Color.Chocolate
        Me.Guna2Panel2.Location = New System.Drawing.Point(447, 0)
        Me.Guna2Panel2.Name = "Guna2Panel2"
        Me.Guna2Panel2.ShadowDecoration.Parent = Me.Guna2Panel2
        Me.Guna2Panel2.Size = New System.Drawing.Size(7, 88)
        Me.Guna2Panel2.TabIndex = 0
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel2.ColumnCount = 4
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 74.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 159.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 51.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.lblDate, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.Label9, 1, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.lblValue, 2, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.Label1, 3, 0)
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(24, 11)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 1
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(383, 20)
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
        Me.lblDate.Size = New System.Drawing.Size(93, 20)
        Me.lblDate.TabIndex = 2
        Me.lblDate.Text = "---"
        Me.lblDate.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.White
        Me.Label9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label9.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Label9.ForeColor = System.Drawing.Color.DarkOliveGreen
        Me.Label9.Location = New System.Drawing.Point(102, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(68, 20)
        Me.Label9.TabIndex = 3
        Me.Label9.Text = ":التاريخ"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblValue
        '
        Me.lblValue.AutoSize = True
        Me.lblValue.BackColor = System.Drawing.Color.White
        Me.lblValue.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblValue.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.lblValue.ForeColor = System.Drawing.Color.Black
        Me.lblValue.Location = New System.Drawing.Point(176, 0)
        Me.lblValue.Name = "lblValue"
        Me.lblValue.Size = New System.Drawing.Size(153, 20)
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
        Me.Label1.ForeColor = System.Drawing.Color.DarkOliveGreen
        Me.Label1.Location = New System.Drawing.Point(335, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(45, 20)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = ":القيمة"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PBCash
        '
        Me.PBCash.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PBCash.Image = CType(resources.GetObject("PBCash.Image"), System.Drawing.Image)
        Me.PBCash.Location = New System.Drawing.Point(413, 4)
        Me.PBCash.Name = "PBCash"
        Me.PBCash.ShadowDecoration.Parent = Me.PBCash
        Me.PBCash.Size = New System.Drawing.Size(30, 30)
        Me.PBCash.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PBCash.TabIndex = 0
        Me.PBCash.TabStop = False
        '
        'TableLayoutPanel3
        '
        Me.TableLayoutPanel3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel3.ColumnCount = 2
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 66.0!))
        Me.TableLayoutPanel3.Controls.Add(Me.lblParty, 1, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.lblPartyName, 0, 0)
        Me.TableLayoutPanel3.Location = New System.Drawing.Point(24, 38)
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        Me.TableLayoutPanel3.RowCount = 1
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel3.Size = New System.Drawing.Size(418, 20)
        Me.TableLayoutPanel3.TabIndex = 1
        '
        'lblParty
        '
        Me.lblParty.AutoSize = True
        Me.lblParty.BackColor = System.Drawing.Color.White
        Me.lblParty.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblParty.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.lblParty.ForeColor = System.Drawing.Color.DarkOliveGreen
        Me.lblParty.Location = New System.Drawing.Point(355, 0)
        Me.lblParty.Name = "lblParty"
        Me.lblParty.Size = New System.Drawing.Size(60, 20)
        Me.lblParty.TabIndex = 3
        Me.lblParty.Text = ":المعني"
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
        Me.lblPartyName.Size = New System.Drawing.Size(346, 20)
        Me.lblPartyName.TabIndex = 2
        Me.lblPartyName.Text = "---"
        Me.lblPartyName.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 66.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.lblName, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Label3, 1, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(65, 62)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(377, 20)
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
        Me.lblName.Size = New System.Drawing.Size(305, 20)
        Me.lblName.TabIndex = 2
        Me.lblName.Text = "---"
        Me.lblName.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.White
        Me.Label3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Label3.ForeColor = System.Drawing.Color.DarkOliveGreen
        Me.Label3.Location = New System.Drawing.Point(314, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(60, 20)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = ":مرتبطة ب"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PBCheque
        '
        Me.PBCheque.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PBCheque.Image = CType(resources.GetObject("PBCheque.Image"), System.Drawing.Image)
        Me.PBCheque.Location = New System.Drawing.Point(413, 4)
        Me.PBCheque.Name = "PBCheque"
        Me.PBCheque.ShadowDecoration.Parent = Me.PBCheque
        Me.PBCheque.Size = New System.Drawing.Size(30, 30)
        Me.PBCheque.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PBCheque.TabIndex = 0
        Me.PBCheque.TabStop = False
        '
        'lblinvType
        '
        Me.lblinvType.AutoSize = True
        Me.lblinvType.Location = New System.Drawing.Point(5, 42)
        Me.lblinvType.Name = "lblinvType"
        Me.lblinvType.Size = New System.Drawing.Size(13, 13)
        Me.lblinvType.TabIndex = 23
        Me.lblinvType.Text = "0"
        Me.lblinvType.Visible = False
        '
        'ctrLastTemPayements
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.pnlHolderMoney)
        Me.Name = "ctrLastTemPayements"
        Me.Size = New System.Drawing.Size(454, 88)
        Me.pnlHolderMoney.ResumeLayout(False)
        Me.pnlHolderMoney.PerformLayout()
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel2.PerformLayout()
        CType(Me.PBCash, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel3.ResumeLayout(False)
        Me.TableLayoutPanel3.PerformLayout()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        CType(Me.PBCheque, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents pnlHolderMoney As Guna.UI2.WinForms.Guna2Panel
    Friend WithEvents Guna2Panel2 As Guna.UI2.WinForms.Guna2Panel
    Friend WithEvents TableLayoutPanel2 As TableLayoutPanel
    Friend WithEvents lblDate As Label
    Friend WithEvents Label9 As Label
    Friend WithEvents lblValue As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents PBCash As Guna.UI2.WinForms.Guna2PictureBox
    Friend WithEvents TableLayoutPanel1 As TableLayoutPanel
    Friend WithEvents Label3 As Label
    Friend WithEvents lblName As Label
    Friend WithEvents PBCheque As Guna.UI2.WinForms.Guna2PictureBox
    Friend WithEvents TableLayoutPanel3 As TableLayoutPanel
    Friend WithEvents lblParty As Label
    Friend WithEvents lblPartyName As Label
    Friend WithEvents btnMsgType As Guna.UI2.WinForms.Guna2TileButton
    Friend WithEvents lblinvType As Label
End Class
