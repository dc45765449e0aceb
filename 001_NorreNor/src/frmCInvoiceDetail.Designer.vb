<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmCInvoiceDetail
    Inherits BaseForm

    Private components As System.ComponentModel.IContainer

    ' The lines of the invoice above, the client's fees not yet billed below, the buttons between them.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.dgvLines = New System.Windows.Forms.DataGridView()
        Me.dgvFees = New System.Windows.Forms.DataGridView()
        Me.pnlButtons = New System.Windows.Forms.FlowLayoutPanel()
        Me.btnAddItem = New System.Windows.Forms.Button()
        Me.btnRemoveItem = New System.Windows.Forms.Button()
        Me.btnOK = New System.Windows.Forms.Button()
        Me.lblTotal = New System.Windows.Forms.Label()
        Me.lblTitleLabel = New System.Windows.Forms.Label()
        Me.pnlButtons.SuspendLayout()
        Me.SuspendLayout()
        For Each dgv In {Me.dgvLines, Me.dgvFees}
            dgv.AutoGenerateColumns = False
            dgv.ReadOnly = True
            dgv.AllowUserToAddRows = False
            dgv.AllowUserToDeleteRows = False
            dgv.RowHeadersVisible = False
            dgv.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
            dgv.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
            dgv.BackgroundColor = System.Drawing.Color.White
            dgv.Dock = System.Windows.Forms.DockStyle.Top
            dgv.Height = 220
            dgv.Columns.Add(New System.Windows.Forms.DataGridViewTextBoxColumn With {.DataPropertyName = "strName", .HeaderText = "البند"})
            dgv.Columns.Add(New System.Windows.Forms.DataGridViewTextBoxColumn With {.DataPropertyName = "strCaseName", .HeaderText = "القضية"})
            dgv.Columns.Add(New System.Windows.Forms.DataGridViewTextBoxColumn With {.DataPropertyName = "dblValue", .HeaderText = "القيمة"})
        Next
        Me.dgvLines.Name = "dgvLines"
        Me.dgvFees.Name = "dgvFees"
        Me.dgvFees.Dock = System.Windows.Forms.DockStyle.Fill
        '
        'pnlButtons
        '
        Me.pnlButtons.Controls.Add(Me.btnAddItem)
        Me.pnlButtons.Controls.Add(Me.btnRemoveItem)
        Me.pnlButtons.Controls.Add(Me.btnOK)
        Me.pnlButtons.Controls.Add(Me.lblTotal)
        Me.pnlButtons.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlButtons.Height = 36
        Me.pnlButtons.Name = "pnlButtons"
        Me.btnAddItem.Name = "btnAddItem"
        Me.btnAddItem.Text = "إضافة البند"
        Me.btnAddItem.AutoSize = True
        Me.btnRemoveItem.Name = "btnRemoveItem"
        Me.btnRemoveItem.Text = "حذف البند"
        Me.btnRemoveItem.AutoSize = True
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Text = "موافق"
        Me.btnOK.AutoSize = True
        Me.lblTotal.Name = "lblTotal"
        Me.lblTotal.AutoSize = True
        Me.lblTotal.Margin = New System.Windows.Forms.Padding(12, 9, 3, 0)
        Me.lblTotal.Text = "0"
        '
        'lblTitleLabel
        '
        Me.lblTitleLabel.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblTitleLabel.Height = 30
        Me.lblTitleLabel.Name = "lblTitleLabel"
        Me.lblTitleLabel.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.lblTitleLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'frmCInvoiceDetail
        '
        Me.ClientSize = New System.Drawing.Size(760, 560)
        Me.Guna2Panel1.Controls.Add(Me.dgvFees)
        Me.Guna2Panel1.Controls.Add(Me.pnlButtons)
        Me.Guna2Panel1.Controls.Add(Me.dgvLines)
        Me.Guna2Panel1.Controls.Add(Me.lblTitleLabel)
        Me.Name = "frmCInvoiceDetail"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.strSetScreenName = "بنود الفاتورة"
        Me.Text = "بنود الفاتورة"
        Me.pnlButtons.ResumeLayout(False)
        Me.pnlButtons.PerformLayout()
        Me.ResumeLayout(False)
    End Sub

    Friend WithEvents dgvLines As System.Windows.Forms.DataGridView
    Friend WithEvents dgvFees As System.Windows.Forms.DataGridView
    Friend WithEvents pnlButtons As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents btnAddItem As System.Windows.Forms.Button
    Friend WithEvents btnRemoveItem As System.Windows.Forms.Button
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents lblTotal As System.Windows.Forms.Label
    Friend WithEvents lblTitleLabel As System.Windows.Forms.Label
End Class
