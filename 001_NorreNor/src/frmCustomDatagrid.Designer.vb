<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCustomDatagrid
    Inherits Syncfusion.WinForms.Controls.SfForm

    'Form overrides dispose to clean up the component list.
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
        Dim GridTextColumn5 As Syncfusion.WinForms.DataGrid.GridTextColumn = New Syncfusion.WinForms.DataGrid.GridTextColumn()
        Dim GridTextColumn9 As Syncfusion.WinForms.DataGrid.GridTextColumn = New Syncfusion.WinForms.DataGrid.GridTextColumn()
        Dim GridDateTimeColumn1 As Syncfusion.WinForms.DataGrid.GridDateTimeColumn = New Syncfusion.WinForms.DataGrid.GridDateTimeColumn()
        Dim GridTextColumn10 As Syncfusion.WinForms.DataGrid.GridTextColumn = New Syncfusion.WinForms.DataGrid.GridTextColumn()
        Dim GridTextColumn13 As Syncfusion.WinForms.DataGrid.GridTextColumn = New Syncfusion.WinForms.DataGrid.GridTextColumn()
        Dim GridTextColumn14 As Syncfusion.WinForms.DataGrid.GridTextColumn = New Syncfusion.WinForms.DataGrid.GridTextColumn()
        Dim GridTextColumn4 As Syncfusion.WinForms.DataGrid.GridTextColumn = New Syncfusion.WinForms.DataGrid.GridTextColumn()
        Dim GridTextColumn3 As Syncfusion.WinForms.DataGrid.GridTextColumn = New Syncfusion.WinForms.DataGrid.GridTextColumn()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCustomDatagrid))
        Me.sfDataGrid1 = New Syncfusion.WinForms.DataGrid.SfDataGrid()
        CType(Me.sfDataGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'sfDataGrid1
        '
        Me.sfDataGrid1.AccessibleName = "Table"
        Me.sfDataGrid1.AllowEditing = False
        Me.sfDataGrid1.AllowFiltering = True
        Me.sfDataGrid1.AllowResizingColumns = True
        Me.sfDataGrid1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.sfDataGrid1.AutoGenerateColumns = False
        Me.sfDataGrid1.AutoSizeColumnsMode = Syncfusion.WinForms.DataGrid.Enums.AutoSizeColumnsMode.Fill
        GridTextColumn5.AllowEditing = False
        GridTextColumn5.AllowFiltering = True
        GridTextColumn5.AllowResizing = True
        GridTextColumn5.HeaderStyle.BackColor = System.Drawing.Color.WhiteSmoke
        GridTextColumn5.HeaderText = "الفاتورة"
        GridTextColumn5.MappingName = "strVoucherNo"
        GridTextColumn5.ShowToolTip = True
        GridTextColumn9.AllowEditing = False
        GridTextColumn9.AllowFiltering = True
        GridTextColumn9.AllowResizing = True
        GridTextColumn9.HeaderStyle.BackColor = System.Drawing.Color.WhiteSmoke
        GridTextColumn9.HeaderStyle.FilterIconColor = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(29, Byte), Integer), CType(CType(29, Byte), Integer))
        GridTextColumn9.HeaderStyle.TextColor = System.Drawing.Color.Black
        GridTextColumn9.HeaderText = "الحالة"
        GridTextColumn9.MappingName = "strVoucherStatus"
        GridTextColumn9.ShowToolTip = True
        GridDateTimeColumn1.AllowEditing = False
        GridDateTimeColumn1.AllowFiltering = True
        GridDateTimeColumn1.AllowGrouping = False
        GridDateTimeColumn1.AllowResizing = True
        GridDateTimeColumn1.HeaderStyle.BackColor = System.Drawing.Color.WhiteSmoke
        GridDateTimeColumn1.HeaderStyle.FilterIconColor = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(29, Byte), Integer), CType(CType(29, Byte), Integer))
        GridDateTimeColumn1.HeaderText = "الاستحقاق"
        GridDateTimeColumn1.MappingName = "dtmVoucherDueDate"
        GridDateTimeColumn1.MaxDateTime = New Date(9999, 12, 31, 23, 59, 59, 999)
        GridDateTimeColumn1.ShowToolTip = True
        GridTextColumn10.AllowEditing = False
        GridTextColumn10.AllowFiltering = True
        GridTextColumn10.AllowResizing = True
        GridTextColumn10.HeaderStyle.BackColor = System.Drawing.Color.WhiteSmoke
        GridTextColumn10.HeaderText = "رقم"
        GridTextColumn10.MappingName = "strPaymentNo"
        GridTextColumn10.NullDisplayText = "---"
        GridTextColumn10.ShowToolTip = True
        GridTextColumn13.AllowEditing = False
        GridTextColumn13.AllowFiltering = True
        GridTextColumn13.AllowGrouping = False
        GridTextColumn13.AllowResizing = True
        GridTextColumn13.HeaderStyle.BackColor = System.Drawing.Color.WhiteSmoke
        GridTextColumn13.HeaderText = "القيمة"
        GridTextColumn13.MappingName = "dblAmount"
        GridTextColumn13.ShowToolTip = True
        GridTextColumn14.AllowEditing = False
        GridTextColumn14.AllowFiltering = True
        GridTextColumn14.AllowResizing = True
        GridTextColumn14.HeaderStyle.BackColor = System.Drawing.Color.Honeydew
        GridTextColumn14.HeaderStyle.FilterIconColor = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(29, Byte), Integer), CType(CType(29, Byte), Integer))
        GridTextColumn14.HeaderText = "ناريخ الدفع"
        GridTextColumn14.MappingName = "dtmPayDate"
        GridTextColumn14.ShowToolTip = True
        GridTextColumn4.AllowEditing = False
        GridTextColumn4.AllowFiltering = True
        GridTextColumn4.AllowResizing = True
        GridTextColumn4.HeaderText = "الخدمة"
        GridTextColumn4.MappingName = "strServiceName"
        GridTextColumn4.ShowToolTip = True
        GridTextColumn4.Visible = False
        GridTextColumn3.AllowEditing = False
        GridTextColumn3.AllowFiltering = True
        GridTextColumn3.AllowResizing = True
        GridTextColumn3.HeaderText = "القيمة"
        GridTextColumn3.MappingName = "dblAmount"
        GridTextColumn3.ShowToolTip = True
        GridTextColumn3.Visible = False
        Me.sfDataGrid1.Columns.Add(GridTextColumn5)
        Me.sfDataGrid1.Columns.Add(GridTextColumn9)
        Me.sfDataGrid1.Columns.Add(GridDateTimeColumn1)
        Me.sfDataGrid1.Columns.Add(GridTextColumn10)
        Me.sfDataGrid1.Columns.Add(GridTextColumn13)
        Me.sfDataGrid1.Columns.Add(GridTextColumn14)
        Me.sfDataGrid1.Columns.Add(GridTextColumn4)
        Me.sfDataGrid1.Columns.Add(GridTextColumn3)
        Me.sfDataGrid1.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.sfDataGrid1.Location = New System.Drawing.Point(8, 21)
        Me.sfDataGrid1.Margin = New System.Windows.Forms.Padding(6, 5, 6, 5)
        Me.sfDataGrid1.Name = "sfDataGrid1"
        Me.sfDataGrid1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.sfDataGrid1.RowHeight = 21
        Me.sfDataGrid1.ShowToolTip = True
        Me.sfDataGrid1.Size = New System.Drawing.Size(428, 270)
        Me.sfDataGrid1.TabIndex = 2
        Me.sfDataGrid1.Text = "sfDataGrid1"
        '
        'frmCustomDatagrid
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(445, 314)
        Me.Controls.Add(Me.sfDataGrid1)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmCustomDatagrid"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.RightToLeftLayout = True
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Style.MdiChild.IconHorizontalAlignment = System.Windows.Forms.HorizontalAlignment.Center
        Me.Style.MdiChild.IconVerticalAlignment = System.Windows.Forms.VisualStyles.VerticalAlignment.Center
        Me.Text = "نتائج البحث"
        Me.TopMost = True
        CType(Me.sfDataGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Private WithEvents sfDataGrid1 As Syncfusion.WinForms.DataGrid.SfDataGrid
End Class
