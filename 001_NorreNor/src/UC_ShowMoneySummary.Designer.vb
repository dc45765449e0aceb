<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UC_ShowMoneySummary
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(UC_ShowMoneySummary))
        Me.lblBalance = New Guna.UI.WinForms.GunaLabel()
        Me.GunaLabel1 = New Guna.UI.WinForms.GunaLabel()
        Me.lblTotallabel = New Guna.UI.WinForms.GunaLabel()
        Me.Paid_Progress = New Guna.UI.WinForms.GunaProgressBar()
        Me.Balance_Progress = New Guna.UI.WinForms.GunaProgressBar()
        Me.lblTotalValue = New Guna.UI.WinForms.GunaLabel()
        Me.GunaLabel3 = New Guna.UI.WinForms.GunaLabel()
        Me.lblNoofINV = New Guna.UI.WinForms.GunaLabel()
        Me.tblAddInv = New System.Windows.Forms.TableLayoutPanel()
        Me.pnlbtnadd = New System.Windows.Forms.Panel()
        Me.btnAddAlert = New Guna.UI.WinForms.GunaButton()
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel()
        Me.lblBalanceValue = New Guna.UI.WinForms.GunaLabel()
        Me.lblPaidValue = New Guna.UI.WinForms.GunaLabel()
        Me.tblAddInv.SuspendLayout()
        Me.pnlbtnadd.SuspendLayout()
        Me.TableLayoutPanel3.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblBalance
        '
        Me.lblBalance.AutoSize = True
        Me.lblBalance.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblBalance.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBalance.ForeColor = System.Drawing.Color.SeaGreen
        Me.lblBalance.Location = New System.Drawing.Point(3, 72)
        Me.lblBalance.Name = "lblBalance"
        Me.lblBalance.Size = New System.Drawing.Size(164, 20)
        Me.lblBalance.TabIndex = 1
        Me.lblBalance.Text = "Paid"
        Me.lblBalance.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GunaLabel1
        '
        Me.GunaLabel1.AutoSize = True
        Me.GunaLabel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GunaLabel1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GunaLabel1.ForeColor = System.Drawing.Color.Sienna
        Me.GunaLabel1.Location = New System.Drawing.Point(3, 36)
        Me.GunaLabel1.Name = "GunaLabel1"
        Me.GunaLabel1.Size = New System.Drawing.Size(164, 18)
        Me.GunaLabel1.TabIndex = 1
        Me.GunaLabel1.Text = "Balance"
        Me.GunaLabel1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblTotallabel
        '
        Me.lblTotallabel.AutoSize = True
        Me.lblTotallabel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblTotallabel.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotallabel.ForeColor = System.Drawing.Color.DarkViolet
        Me.lblTotallabel.Location = New System.Drawing.Point(3, 0)
        Me.lblTotallabel.Name = "lblTotallabel"
        Me.lblTotallabel.Size = New System.Drawing.Size(164, 18)
        Me.lblTotallabel.TabIndex = 1
        Me.lblTotallabel.Text = "Total"
        Me.lblTotallabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Paid_Progress
        '
        Me.Paid_Progress.BackColor = System.Drawing.Color.Transparent
        Me.Paid_Progress.BorderColor = System.Drawing.Color.Black
        Me.Paid_Progress.ColorStyle = Guna.UI.WinForms.ColorStyle.[Default]
        Me.Paid_Progress.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Paid_Progress.IdleColor = System.Drawing.Color.Gainsboro
        Me.Paid_Progress.Location = New System.Drawing.Point(173, 57)
        Me.Paid_Progress.Name = "Paid_Progress"
        Me.Paid_Progress.ProgressMaxColor = System.Drawing.Color.ForestGreen
        Me.Paid_Progress.ProgressMinColor = System.Drawing.Color.ForestGreen
        Me.Paid_Progress.Radius = 2
        Me.Paid_Progress.Size = New System.Drawing.Size(196, 12)
        Me.Paid_Progress.TabIndex = 2
        '
        'Balance_Progress
        '
        Me.Balance_Progress.BackColor = System.Drawing.Color.Transparent
        Me.Balance_Progress.BorderColor = System.Drawing.Color.Black
        Me.Balance_Progress.ColorStyle = Guna.UI.WinForms.ColorStyle.[Default]
        Me.Balance_Progress.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Balance_Progress.IdleColor = System.Drawing.Color.Gainsboro
        Me.Balance_Progress.Location = New System.Drawing.Point(173, 21)
        Me.Balance_Progress.Name = "Balance_Progress"
        Me.Balance_Progress.ProgressMaxColor = System.Drawing.Color.Chocolate
        Me.Balance_Progress.ProgressMinColor = System.Drawing.Color.Chocolate
        Me.Balance_Progress.Radius = 2
        Me.Balance_Progress.Size = New System.Drawing.Size(196, 12)
        Me.Balance_Progress.TabIndex = 2
        '
        'lblTotalValue
        '
        Me.lblTotalValue.AutoSize = True
        Me.lblTotalValue.BackColor = System.Drawing.Color.Transparent
        Me.lblTotalValue.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblTotalValue.Font = New System.Drawing.Font("Verdana", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalValue.ForeColor = System.Drawing.Color.SlateBlue
        Me.lblTotalValue.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblTotalValue.Location = New System.Drawing.Point(173, 0)
        Me.lblTotalValue.Name = "lblTotalValue"
        Me.lblTotalValue.Size = New System.Drawing.Size(196, 18)
        Me.lblTotalValue.TabIndex = 1
        Me.lblTotalValue.Text = "0 JOD"
        Me.lblTotalValue.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GunaLabel3
        '
        Me.GunaLabel3.AutoSize = True
        Me.GunaLabel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GunaLabel3.Font = New System.Drawing.Font("Segoe UI", 13.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GunaLabel3.ForeColor = System.Drawing.Color.Indigo
        Me.GunaLabel3.Location = New System.Drawing.Point(3, 0)
        Me.GunaLabel3.Name = "GunaLabel3"
        Me.GunaLabel3.Size = New System.Drawing.Size(85, 60)
        Me.GunaLabel3.TabIndex = 3
        Me.GunaLabel3.Text = "Invoices"
        '
        'lblNoofINV
        '
        Me.lblNoofINV.AutoSize = True
        Me.lblNoofINV.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblNoofINV.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblNoofINV.Font = New System.Drawing.Font("Tahoma", 11.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle))
        Me.lblNoofINV.ForeColor = System.Drawing.Color.DarkBlue
        Me.lblNoofINV.Location = New System.Drawing.Point(3, 60)
        Me.lblNoofINV.Name = "lblNoofINV"
        Me.lblNoofINV.Size = New System.Drawing.Size(85, 29)
        Me.lblNoofINV.TabIndex = 3
        Me.lblNoofINV.Text = "0"
        Me.lblNoofINV.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'tblAddInv
        '
        Me.tblAddInv.ColumnCount = 2
        Me.tblAddInv.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tblAddInv.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.tblAddInv.Controls.Add(Me.GunaLabel3, 0, 0)
        Me.tblAddInv.Controls.Add(Me.pnlbtnadd, 1, 0)
        Me.tblAddInv.Controls.Add(Me.lblNoofINV, 0, 1)
        Me.tblAddInv.Location = New System.Drawing.Point(3, 3)
        Me.tblAddInv.Name = "tblAddInv"
        Me.tblAddInv.RowCount = 2
        Me.tblAddInv.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 67.41573!))
        Me.tblAddInv.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 32.58427!))
        Me.tblAddInv.Size = New System.Drawing.Size(119, 89)
        Me.tblAddInv.TabIndex = 4
        '
        'pnlbtnadd
        '
        Me.pnlbtnadd.BackColor = System.Drawing.Color.White
        Me.pnlbtnadd.Controls.Add(Me.btnAddAlert)
        Me.pnlbtnadd.Location = New System.Drawing.Point(94, 3)
        Me.pnlbtnadd.Name = "pnlbtnadd"
        Me.pnlbtnadd.Size = New System.Drawing.Size(22, 23)
        Me.pnlbtnadd.TabIndex = 78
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
        Me.btnAddAlert.OnPressedColor = System.Drawing.Color.Gainsboro
        Me.btnAddAlert.Radius = 2
        Me.btnAddAlert.Size = New System.Drawing.Size(22, 23)
        Me.btnAddAlert.TabIndex = 72
        Me.btnAddAlert.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TableLayoutPanel3
        '
        Me.TableLayoutPanel3.ColumnCount = 2
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 45.96774!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 54.03226!))
        Me.TableLayoutPanel3.Controls.Add(Me.lblTotalValue, 1, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.lblTotallabel, 0, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.Balance_Progress, 1, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.lblBalanceValue, 0, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.GunaLabel1, 0, 2)
        Me.TableLayoutPanel3.Controls.Add(Me.lblPaidValue, 0, 3)
        Me.TableLayoutPanel3.Controls.Add(Me.Paid_Progress, 1, 3)
        Me.TableLayoutPanel3.Controls.Add(Me.lblBalance, 0, 4)
        Me.TableLayoutPanel3.Location = New System.Drawing.Point(128, 0)
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        Me.TableLayoutPanel3.RowCount = 5
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel3.Size = New System.Drawing.Size(372, 92)
        Me.TableLayoutPanel3.TabIndex = 80
        '
        'lblBalanceValue
        '
        Me.lblBalanceValue.AutoSize = True
        Me.lblBalanceValue.BackColor = System.Drawing.Color.Transparent
        Me.lblBalanceValue.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblBalanceValue.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBalanceValue.ForeColor = System.Drawing.Color.Chocolate
        Me.lblBalanceValue.Location = New System.Drawing.Point(3, 18)
        Me.lblBalanceValue.Name = "lblBalanceValue"
        Me.lblBalanceValue.Size = New System.Drawing.Size(164, 18)
        Me.lblBalanceValue.TabIndex = 1
        Me.lblBalanceValue.Text = "0 JOD"
        Me.lblBalanceValue.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblPaidValue
        '
        Me.lblPaidValue.AutoSize = True
        Me.lblPaidValue.BackColor = System.Drawing.Color.Transparent
        Me.lblPaidValue.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblPaidValue.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPaidValue.ForeColor = System.Drawing.Color.Green
        Me.lblPaidValue.Location = New System.Drawing.Point(3, 54)
        Me.lblPaidValue.Name = "lblPaidValue"
        Me.lblPaidValue.Size = New System.Drawing.Size(164, 18)
        Me.lblPaidValue.TabIndex = 1
        Me.lblPaidValue.Text = "0 JOD"
        Me.lblPaidValue.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'UC_ShowMoneySummary
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.TableLayoutPanel3)
        Me.Controls.Add(Me.tblAddInv)
        Me.Name = "UC_ShowMoneySummary"
        Me.Size = New System.Drawing.Size(503, 101)
        Me.tblAddInv.ResumeLayout(False)
        Me.tblAddInv.PerformLayout()
        Me.pnlbtnadd.ResumeLayout(False)
        Me.TableLayoutPanel3.ResumeLayout(False)
        Me.TableLayoutPanel3.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblBalance As Guna.UI.WinForms.GunaLabel
    Friend WithEvents GunaLabel1 As Guna.UI.WinForms.GunaLabel
    Friend WithEvents lblTotallabel As Guna.UI.WinForms.GunaLabel
    Friend WithEvents Paid_Progress As Guna.UI.WinForms.GunaProgressBar
    Friend WithEvents Balance_Progress As Guna.UI.WinForms.GunaProgressBar
    Friend WithEvents lblTotalValue As Guna.UI.WinForms.GunaLabel
    Friend WithEvents GunaLabel3 As Guna.UI.WinForms.GunaLabel
    Friend WithEvents lblNoofINV As Guna.UI.WinForms.GunaLabel
    Friend WithEvents tblAddInv As TableLayoutPanel
    Friend WithEvents pnlbtnadd As Panel
    Friend WithEvents btnAddAlert As Guna.UI.WinForms.GunaButton
    Friend WithEvents TableLayoutPanel3 As TableLayoutPanel
    Friend WithEvents lblBalanceValue As Guna.UI.WinForms.GunaLabel
    Friend WithEvents lblPaidValue As Guna.UI.WinForms.GunaLabel
End Class
