<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CtrExitHelp
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.tblEditSearch = New System.Windows.Forms.TableLayoutPanel()
        Me.btnExit = New VIBlend.WinForms.Controls.vButton()
        Me.btnHelp = New VIBlend.WinForms.Controls.vButton()
        Me.tblEditSearch.SuspendLayout()
        Me.SuspendLayout()
        '
        'tblEditSearch
        '
        Me.tblEditSearch.ColumnCount = 2
        Me.tblEditSearch.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tblEditSearch.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 62.0!))
        Me.tblEditSearch.Controls.Add(Me.btnExit, 1, 0)
        Me.tblEditSearch.Controls.Add(Me.btnHelp, 0, 0)
        Me.tblEditSearch.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tblEditSearch.Location = New System.Drawing.Point(0, 0)
        Me.tblEditSearch.Name = "tblEditSearch"
        Me.tblEditSearch.RowCount = 1
        Me.tblEditSearch.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tblEditSearch.Size = New System.Drawing.Size(125, 30)
        Me.tblEditSearch.TabIndex = 3
        '
        'btnExit
        '
        Me.btnExit.AllowAnimations = True
        Me.btnExit.BackColor = System.Drawing.Color.Transparent
        Me.btnExit.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.btnExit.Location = New System.Drawing.Point(66, 3)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.RoundedCornersMask = CType(15, Byte)
        Me.btnExit.ShowFocusRectangle = True
        Me.btnExit.Size = New System.Drawing.Size(56, 24)
        Me.btnExit.TabIndex = 5
        Me.btnExit.Text = "خروج"
        Me.btnExit.UseVisualStyleBackColor = False
        Me.btnExit.VIBlendTheme = CType(7, VIBlend.Utilities.VIBLEND_THEME)
        '
        'btnHelp
        '
        Me.btnHelp.AllowAnimations = True
        Me.btnHelp.BackColor = System.Drawing.Color.Transparent
        Me.btnHelp.Location = New System.Drawing.Point(3, 3)
        Me.btnHelp.Name = "btnHelp"
        Me.btnHelp.RoundedCornersMask = CType(15, Byte)
        Me.btnHelp.Size = New System.Drawing.Size(56, 24)
        Me.btnHelp.TabIndex = 6
        Me.btnHelp.Text = "مساعدة"
        Me.btnHelp.UseVisualStyleBackColor = False
        Me.btnHelp.VIBlendTheme = CType(0, VIBlend.Utilities.VIBLEND_THEME)
        Me.btnHelp.Visible = False
        '
        'CtrExitHelp
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Transparent
        Me.Controls.Add(Me.tblEditSearch)
        Me.Name = "CtrExitHelp"
        Me.Size = New System.Drawing.Size(125, 30)
        Me.tblEditSearch.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents tblEditSearch As TableLayoutPanel
    Friend WithEvents btnExit As VIBlend.WinForms.Controls.vButton
    Friend WithEvents btnHelp As VIBlend.WinForms.Controls.vButton
End Class
