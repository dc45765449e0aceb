<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ctrGridView_V2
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
        Me.pnlGrid_Header = New Guna.UI2.WinForms.Guna2Panel()
        Me.pnlGrid_Footer = New Guna.UI2.WinForms.Guna2Panel()
        Me.pnlGrid_Body = New Guna.UI2.WinForms.Guna2Panel()
        Me.SfDataGrid1 = New Syncfusion.WinForms.DataGrid.SfDataGrid()
        Me.SfDataPager1 = New Syncfusion.WinForms.DataPager.SfDataPager()
        Me.pnlGrid_Footer.SuspendLayout()
        Me.pnlGrid_Body.SuspendLayout()
        CType(Me.SfDataGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnlGrid_Header
        '
        Me.pnlGrid_Header.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlGrid_Header.Location = New System.Drawing.Point(0, 0)
        Me.pnlGrid_Header.Name = "pnlGrid_Header"
        Me.pnlGrid_Header.ShadowDecoration.Parent = Me.pnlGrid_Header
        Me.pnlGrid_Header.Size = New System.Drawing.Size(478, 26)
        Me.pnlGrid_Header.TabIndex = 0
        '
        'pnlGrid_Footer
        '
        Me.pnlGrid_Footer.Controls.Add(Me.SfDataPager1)
        Me.pnlGrid_Footer.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlGrid_Footer.Location = New System.Drawing.Point(0, 307)
        Me.pnlGrid_Footer.Name = "pnlGrid_Footer"
        Me.pnlGrid_Footer.ShadowDecoration.Parent = Me.pnlGrid_Footer
        Me.pnlGrid_Footer.Size = New System.Drawing.Size(478, 59)
        Me.pnlGrid_Footer.TabIndex = 1
        '
        'pnlGrid_Body
        '
        Me.pnlGrid_Body.Controls.Add(Me.SfDataGrid1)
        Me.pnlGrid_Body.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlGrid_Body.Location = New System.Drawing.Point(0, 26)
        Me.pnlGrid_Body.Name = "pnlGrid_Body"
        Me.pnlGrid_Body.ShadowDecoration.Parent = Me.pnlGrid_Body
        Me.pnlGrid_Body.Size = New System.Drawing.Size(478, 281)
        Me.pnlGrid_Body.TabIndex = 2
        '
        'SfDataGrid1
        '
        Me.SfDataGrid1.AccessibleName = "Table"
        Me.SfDataGrid1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SfDataGrid1.Location = New System.Drawing.Point(0, 0)
        Me.SfDataGrid1.Name = "SfDataGrid1"
        Me.SfDataGrid1.Size = New System.Drawing.Size(478, 281)
        Me.SfDataGrid1.TabIndex = 0
        Me.SfDataGrid1.Text = "SfDataGrid1"
        '
        'SfDataPager1
        '
        Me.SfDataPager1.AccessibleName = "DataPager"
        Me.SfDataPager1.CanOverrideStyle = True
        Me.SfDataPager1.Location = New System.Drawing.Point(92, 10)
        Me.SfDataPager1.Name = "SfDataPager1"
        Me.SfDataPager1.Size = New System.Drawing.Size(300, 36)
        Me.SfDataPager1.TabIndex = 0
        Me.SfDataPager1.Text = "SfDataPager1"
        '
        'ctrGridView_V2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.pnlGrid_Body)
        Me.Controls.Add(Me.pnlGrid_Footer)
        Me.Controls.Add(Me.pnlGrid_Header)
        Me.Name = "ctrGridView_V2"
        Me.Size = New System.Drawing.Size(478, 366)
        Me.pnlGrid_Footer.ResumeLayout(False)
        Me.pnlGrid_Body.ResumeLayout(False)
        CType(Me.SfDataGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents pnlGrid_Header As Guna.UI2.WinForms.Guna2Panel
    Friend WithEvents pnlGrid_Footer As Guna.UI2.WinForms.Guna2Panel
    Friend WithEvents pnlGrid_Body As Guna.UI2.WinForms.Guna2Panel
    Friend WithEvents SfDataPager1 As Syncfusion.WinForms.DataPager.SfDataPager
    Friend WithEvents SfDataGrid1 As Syncfusion.WinForms.DataGrid.SfDataGrid

End Class
