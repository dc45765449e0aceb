<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UC_ALert_View_Vertical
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(UC_ALert_View_Vertical))
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.lblAllComp = New System.Windows.Forms.Label()
        Me.lblNew = New System.Windows.Forms.Label()
        Me.lblAll = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lblAllProg = New System.Windows.Forms.Label()
        Me.labelpr = New System.Windows.Forms.Label()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.lblToday = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.lblThisWeek = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.lblThisMonth = New System.Windows.Forms.Label()
        Me.pnlbtnadd = New System.Windows.Forms.Panel()
        Me.btnAddAlert = New Guna.UI.WinForms.GunaButton()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.pnlbtnadd.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 8
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 11.05263!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 13.68421!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.26316!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 16.84211!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 12.53264!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 11.56812!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 15.9383!))
        Me.TableLayoutPanel1.Controls.Add(Me.lblAllComp, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.lblNew, 4, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.lblAll, 6, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Label7, 7, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Label5, 5, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Label2, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.lblAllProg, 2, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.labelpr, 3, 0)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(105, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(389, 27)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'lblAllComp
        '
        Me.lblAllComp.AutoSize = True
        Me.lblAllComp.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblAllComp.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblAllComp.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAllComp.ForeColor = System.Drawing.Color.Black
        Me.lblAllComp.Location = New System.Drawing.Point(350, 0)
        Me.lblAllComp.Name = "lblAllComp"
        Me.lblAllComp.Size = New System.Drawing.Size(36, 27)
        Me.lblAllComp.TabIndex = 0
        Me.lblAllComp.Text = "0"
        Me.lblAllComp.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblNew
        '
        Me.lblNew.AutoSize = True
        Me.lblNew.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblNew.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblNew.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNew.Location = New System.Drawing.Point(157, 0)
        Me.lblNew.Name = "lblNew"
        Me.lblNew.Size = New System.Drawing.Size(32, 27)
        Me.lblNew.TabIndex = 0
        Me.lblNew.Text = "0"
        Me.lblNew.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblAll
        '
        Me.lblAll.AutoSize = True
        Me.lblAll.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblAll.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblAll.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAll.Location = New System.Drawing.Point(66, 0)
        Me.lblAll.Name = "lblAll"
        Me.lblAll.Size = New System.Drawing.Size(38, 27)
        Me.lblAll.TabIndex = 0
        Me.lblAll.Text = "0"
        Me.lblAll.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label7.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Indigo
        Me.Label7.Location = New System.Drawing.Point(3, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label7.Size = New System.Drawing.Size(57, 27)
        Me.Label7.TabIndex = 0
        Me.Label7.Text = "All:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label5.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label5.Location = New System.Drawing.Point(110, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label5.Size = New System.Drawing.Size(41, 27)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "New:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.ForestGreen
        Me.Label2.Location = New System.Drawing.Point(298, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(46, 27)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "Done:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblAllProg
        '
        Me.lblAllProg.AutoSize = True
        Me.lblAllProg.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblAllProg.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblAllProg.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAllProg.ForeColor = System.Drawing.Color.Black
        Me.lblAllProg.Location = New System.Drawing.Point(259, 0)
        Me.lblAllProg.Name = "lblAllProg"
        Me.lblAllProg.Size = New System.Drawing.Size(33, 27)
        Me.lblAllProg.TabIndex = 0
        Me.lblAllProg.Text = "0"
        Me.lblAllProg.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'labelpr
        '
        Me.labelpr.AutoSize = True
        Me.labelpr.Dock = System.Windows.Forms.DockStyle.Fill
        Me.labelpr.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labelpr.ForeColor = System.Drawing.Color.DarkGoldenrod
        Me.labelpr.Location = New System.Drawing.Point(195, 0)
        Me.labelpr.Name = "labelpr"
        Me.labelpr.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.labelpr.Size = New System.Drawing.Size(58, 27)
        Me.labelpr.TabIndex = 0
        Me.labelpr.Text = "InProg:"
        Me.labelpr.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.ColumnCount = 7
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 1.758242!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.76503!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 51.36612!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 26.19647!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 94.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 44.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 67.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.Label10, 6, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.lblToday, 5, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.Label16, 4, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.lblThisWeek, 3, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.Label14, 2, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.lblThisMonth, 1, 0)
        Me.TableLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(105, 27)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 1
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(389, 27)
        Me.TableLayoutPanel2.TabIndex = 1
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label10.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Label10.ForeColor = System.Drawing.Color.Tomato
        Me.Label10.Location = New System.Drawing.Point(3, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label10.Size = New System.Drawing.Size(62, 27)
        Me.Label10.TabIndex = 0
        Me.Label10.Text = "Today:"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblToday
        '
        Me.lblToday.AutoSize = True
        Me.lblToday.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblToday.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblToday.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblToday.ForeColor = System.Drawing.Color.DarkGoldenrod
        Me.lblToday.Location = New System.Drawing.Point(71, 0)
        Me.lblToday.Name = "lblToday"
        Me.lblToday.Size = New System.Drawing.Size(38, 27)
        Me.lblToday.TabIndex = 0
        Me.lblToday.Text = "0"
        Me.lblToday.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label16.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Label16.ForeColor = System.Drawing.Color.LightSeaGreen
        Me.Label16.Location = New System.Drawing.Point(115, 0)
        Me.Label16.Name = "Label16"
        Me.Label16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label16.Size = New System.Drawing.Size(88, 27)
        Me.Label16.TabIndex = 0
        Me.Label16.Text = "This Week:"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblThisWeek
        '
        Me.lblThisWeek.AutoSize = True
        Me.lblThisWeek.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblThisWeek.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblThisWeek.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblThisWeek.ForeColor = System.Drawing.Color.Black
        Me.lblThisWeek.Location = New System.Drawing.Point(209, 0)
        Me.lblThisWeek.Name = "lblThisWeek"
        Me.lblThisWeek.Size = New System.Drawing.Size(42, 27)
        Me.lblThisWeek.TabIndex = 0
        Me.lblThisWeek.Text = "0"
        Me.lblThisWeek.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label14.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Label14.ForeColor = System.Drawing.Color.DarkViolet
        Me.Label14.Location = New System.Drawing.Point(257, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label14.Size = New System.Drawing.Size(88, 27)
        Me.Label14.TabIndex = 0
        Me.Label14.Text = "This Month:"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblThisMonth
        '
        Me.lblThisMonth.AutoSize = True
        Me.lblThisMonth.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblThisMonth.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblThisMonth.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblThisMonth.ForeColor = System.Drawing.Color.Black
        Me.lblThisMonth.Location = New System.Drawing.Point(351, 0)
        Me.lblThisMonth.Name = "lblThisMonth"
        Me.lblThisMonth.Size = New System.Drawing.Size(32, 27)
        Me.lblThisMonth.TabIndex = 0
        Me.lblThisMonth.Text = "0"
        Me.lblThisMonth.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'pnlbtnadd
        '
        Me.pnlbtnadd.BackColor = System.Drawing.Color.White
        Me.pnlbtnadd.Controls.Add(Me.btnAddAlert)
        Me.pnlbtnadd.Location = New System.Drawing.Point(79, 3)
        Me.pnlbtnadd.Name = "pnlbtnadd"
        Me.pnlbtnadd.Size = New System.Drawing.Size(23, 23)
        Me.pnlbtnadd.TabIndex = 77
        '
        'btnAddAlert
        '
        Me.btnAddAlert.AnimationHoverSpeed = 0.07!
        Me.btnAddAlert.AnimationSpeed = 0.03!
        Me.btnAddAlert.BackColor = System.Drawing.Color.Transparent
        Me.btnAddAlert.BaseColor = System.Drawing.Color.White
        Me.btnAddAlert.BorderColor = System.Drawing.Color.OliveDrab
        Me.btnAddAlert.BorderSize = 1
        Me.btnAddAlert.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnAddAlert.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnAddAlert.FocusedColor = System.Drawing.Color.Empty
        Me.btnAddAlert.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAddAlert.ForeColor = System.Drawing.Color.LightSeaGreen
        Me.btnAddAlert.Image = CType(resources.GetObject("btnAddAlert.Image"), System.Drawing.Image)
        Me.btnAddAlert.ImageAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.btnAddAlert.ImageSize = New System.Drawing.Size(20, 20)
        Me.btnAddAlert.Location = New System.Drawing.Point(0, 0)
        Me.btnAddAlert.Name = "btnAddAlert"
        Me.btnAddAlert.OnHoverBaseColor = System.Drawing.Color.Navy
        Me.btnAddAlert.OnHoverBorderColor = System.Drawing.Color.Black
        Me.btnAddAlert.OnHoverForeColor = System.Drawing.Color.White
        Me.btnAddAlert.OnHoverImage = Nothing
        Me.btnAddAlert.OnPressedColor = System.Drawing.Color.Black
        Me.btnAddAlert.Radius = 2
        Me.btnAddAlert.Size = New System.Drawing.Size(23, 23)
        Me.btnAddAlert.TabIndex = 72
        Me.btnAddAlert.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Label12)
        Me.Panel1.Controls.Add(Me.pnlbtnadd)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(105, 55)
        Me.Panel1.TabIndex = 1
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(3, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(74, 23)
        Me.Label12.TabIndex = 0
        Me.Label12.Text = "Events"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'UC_ALert_View_Vertical
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.TableLayoutPanel2)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Controls.Add(Me.Panel1)
        Me.Name = "UC_ALert_View_Vertical"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Size = New System.Drawing.Size(494, 55)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel2.PerformLayout()
        Me.pnlbtnadd.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TableLayoutPanel1 As TableLayoutPanel
    Friend WithEvents lblAllComp As Label
    Friend WithEvents lblNew As Label
    Friend WithEvents lblAll As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents lblAllProg As Label
    Friend WithEvents labelpr As Label
    Friend WithEvents TableLayoutPanel2 As TableLayoutPanel
    Friend WithEvents lblThisMonth As Label
    Friend WithEvents Label14 As Label
    Friend WithEvents lblThisWeek As Label
    Friend WithEvents Label16 As Label
    Friend WithEvents Label10 As Label
    Friend WithEvents lblToday As Label
    Friend WithEvents pnlbtnadd As Panel
    Friend WithEvents btnAddAlert As Guna.UI.WinForms.GunaButton
    Friend WithEvents Label12 As Label
    Friend WithEvents Panel1 As Panel
End Class
