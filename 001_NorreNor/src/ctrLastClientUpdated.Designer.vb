<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ctrLastClientUpdated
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ctrLastClientUpdated))
        Me.Guna2Panel1 = New Guna.UI2.WinForms.Guna2Panel()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.lbl_UpdateDate = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.PBVoc = New Guna.UI2.WinForms.Guna2PictureBox()
        Me.PBCase = New Guna.UI2.WinForms.Guna2PictureBox()
        Me.PBWork = New Guna.UI2.WinForms.Guna2PictureBox()
        Me.Guna2Panel2 = New Guna.UI2.WinForms.Guna2Panel()
        Me.tblTotal = New System.Windows.Forms.TableLayoutPanel()
        Me.lblTheNameDesc = New System.Windows.Forms.Label()
        Me.lblTheName = New System.Windows.Forms.Label()
        Me.btnMsgType = New Guna.UI2.WinForms.Guna2TileButton()
        Me.Guna2Panel1.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.PBVoc, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PBCase, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PBWork, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tblTotal.SuspendLayout()
        Me.SuspendLayout()
        '
        'Guna2Panel1
        '
        Me.Guna2Panel1.BackColor = System.Drawing.Color.White
        Me.Guna2Panel1.BorderColor = System.Drawing.Color.Silver
        Me.Guna2Panel1.BorderRadius = 2
        Me.Guna2Panel1.BorderThickness = 2
        Me.Guna2Panel1.Controls.Add(Me.btnMsgType)
        Me.Guna2Panel1.Controls.Add(Me.TableLayoutPanel1)
        Me.Guna2Panel1.Controls.Add(Me.PBVoc)
        Me.Guna2Panel1.Controls.Add(Me.PBCase)
        Me.Guna2Panel1.Controls.Add(Me.PBWork)
        Me.Guna2Panel1.Controls.Add(Me.Guna2Panel2)
        Me.Guna2Panel1.Controls.Add(Me.tblTotal)
        Me.Guna2Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Guna2Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Guna2Panel1.Name = "Guna2Panel1"
        Me.Guna2Panel1.ShadowDecoration.Parent = Me.Guna2Panel1
        Me.Guna2Panel1.Size = New System.Drawing.Size(433, 85)
        Me.Guna2Panel1.TabIndex = 4
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 92.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.lbl_UpdateDate, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Label7, 1, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(79, 12)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(303, 29)
        Me.TableLayoutPanel1.TabIndex = 4
        '
        'lbl_UpdateDate
        '
        Me.lbl_UpdateDate.AutoSize = True
        Me.lbl_UpdateDate.BackColor = System.Drawing.Color.White
        Me.lbl_UpdateDate.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lbl_UpdateDate.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.lbl_UpdateDate.ForeColor = System.Drawing.Color.Black
        Me.lbl_UpdateDate.Location = New System.Drawing.Point(3, 0)
        Me.lbl_UpdateDate.Name = "lbl_UpdateDate"
        Me.lbl_UpdateDate.Size = New System.Drawing.Size(205, 29)
        Me.lbl_UpdateDate.TabIndex = 2
        Me.lbl_UpdateDate.Text = "---"
        Me.lbl_UpdateDate.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.White
        Me.Label7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label7.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Label7.ForeColor = System.Drawing.Color.Sienna
        Me.Label7.Location = New System.Drawing.Point(214, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(86, 29)
        Me.Label7.TabIndex = 3
        Me.Label7.Text = ":تاريخ النعديل"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PBVoc
        '
        Me.PBVoc.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PBVoc.BackColor = System.Drawing.Color.White
        Me.PBVoc.Image = CType(resources.GetObject("PBVoc.Image"), System.Drawing.Image)
        Me.PBVoc.Location = New System.Drawing.Point(388, 5)
        Me.PBVoc.Name = "PBVoc"
        Me.PBVoc.ShadowDecoration.Parent = Me.PBVoc
        Me.PBVoc.Size = New System.Drawing.Size(36, 36)
        Me.PBVoc.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PBVoc.TabIndex = 3
        Me.PBVoc.TabStop = False
        '
        'PBCase
        '
        Me.PBCase.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PBCase.BackColor = System.Drawing.Color.White
        Me.PBCase.Image = CType(resources.GetObject("PBCase.Image"), System.Drawing.Image)
        Me.PBCase.Location = New System.Drawing.Point(388, 5)
        Me.PBCase.Name = "PBCase"
        Me.PBCase.ShadowDecoration.Parent = Me.PBCase
        Me.PBCase.Size = New System.Drawing.Size(36, 36)
        Me.PBCase.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PBCase.TabIndex = 3
        Me.PBCase.TabStop = False
        '
        'PBWork
        '
        Me.PBWork.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PBWork.BackColor = System.Drawing.Color.White
        Me.PBWork.Image = CType(resources.GetObject("PBWork.Image"), System.Drawing.Image)
        Me.PBWork.Location = New System.Drawing.Point(388, 5)
        Me.PBWork.Name = "PBWork"
        Me.PBWork.ShadowDecoration.Parent = Me.PBWork
        Me.PBWork.Size = New System.Drawing.Size(36, 36)
        Me.PBWork.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PBWork.TabIndex = 3
        Me.PBWork.TabStop = False
        '
        'Guna2Panel2
        '
        Me.Guna2Panel2.Dock = System.Windows.Forms.DockStyle.Right
        Me.Guna2Panel2.FillColor = System.Drawing.Color.HotPink
        Me.Guna2Panel2.Location = New System.Drawing.Point(428, 0)
        Me.Guna2Panel2.Name = "Guna2Panel2"
        Me.Guna2Panel2.ShadowDecoration.Parent = Me.Guna2Panel2
        Me.Guna2Panel2.Size = New System.Drawing.Size(5, 85)
        Me.Guna2Panel2.TabIndex = 0
        '
        'tblTotal
        '
        Me.tblTotal.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tblTotal.ColumnCount = 2
        Me.tblTotal.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tblTotal.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 59.0!))
        Me.tblTotal.Controls.Add(Me.lblTheNameDesc, 0, 0)
        Me.tblTotal.Controls.Add(Me.lblTheName, 1, 0)
        Me.tblTotal.Location = New System.Drawing.Point(3, 47)
        Me.tblTotal.Name = "tblTotal"
        Me.tblTotal.RowCount = 1
        Me.tblTotal.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tblTotal.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 29.0!))
        Me.tblTotal.Size = New System.Drawing.Size(421, 29)
        Me.tblTotal.TabIndex = 1
        '
        'lblTheNameDesc
        '
        Me.lblTheNameDesc.AutoSize = True
        Me.lblTheNameDesc.BackColor = System.Drawing.Color.White
        Me.lblTheNameDesc.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblTheNameDesc.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.lblTheNameDesc.ForeColor = System.Drawing.Color.Black
        Me.lblTheNameDesc.Location = New System.Drawing.Point(3, 0)
        Me.lblTheNameDesc.Name = "lblTheNameDesc"
        Me.lblTheNameDesc.Size = New System.Drawing.Size(356, 29)
        Me.lblTheNameDesc.TabIndex = 2
        Me.lblTheNameDesc.Text = "---"
        Me.lblTheNameDesc.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblTheName
        '
        Me.lblTheName.AutoSize = True
        Me.lblTheName.BackColor = System.Drawing.Color.White
        Me.lblTheName.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblTheName.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.lblTheName.ForeColor = System.Drawing.Color.Purple
        Me.lblTheName.Location = New System.Drawing.Point(365, 0)
        Me.lblTheName.Name = "lblTheName"
        Me.lblTheName.Size = New System.Drawing.Size(53, 29)
        Me.lblTheName.TabIndex = 3
        Me.lblTheName.Text = ":العنوان"
        Me.lblTheName.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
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
        Me.btnMsgType.Location = New System.Drawing.Point(11, 16)
        Me.btnMsgType.Name = "btnMsgType"
        Me.btnMsgType.PressedDepth = 15
        Me.btnMsgType.ShadowDecoration.Parent = Me.btnMsgType
        Me.btnMsgType.Size = New System.Drawing.Size(54, 19)
        Me.btnMsgType.TabIndex = 22
        Me.btnMsgType.TabStop = False
        Me.btnMsgType.Text = "دخول"
        '
        'ctrLastClientUpdated
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.Guna2Panel1)
        Me.Name = "ctrLastClientUpdated"
        Me.Size = New System.Drawing.Size(433, 85)
        Me.Guna2Panel1.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        CType(Me.PBVoc, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PBCase, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PBWork, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tblTotal.ResumeLayout(False)
        Me.tblTotal.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Guna2Panel1 As Guna.UI2.WinForms.Guna2Panel
    Friend WithEvents PBWork As Guna.UI2.WinForms.Guna2PictureBox
    Friend WithEvents Guna2Panel2 As Guna.UI2.WinForms.Guna2Panel
    Friend WithEvents tblTotal As TableLayoutPanel
    Friend WithEvents lblTheNameDesc As Label
    Friend WithEvents lblTheName As Label
    Friend WithEvents TableLayoutPanel1 As TableLayoutPanel
    Friend WithEvents lbl_UpdateDate As Label
    Friend WithEvents PBVoc As Guna.UI2.WinForms.Guna2PictureBox
    Friend WithEvents PBCase As Guna.UI2.WinForms.Guna2PictureBox
    Friend WithEvents Label7 As Label
    Friend WithEvents btnMsgType As Guna.UI2.WinForms.Guna2TileButton
End Class
