<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CtrEditDeleteAdd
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
        Me.components = New System.ComponentModel.Container()
        Me.tblEditSearch = New System.Windows.Forms.TableLayoutPanel()
        Me.btnSelect = New Guna.UI.WinForms.GunaButton()
        Me.btnSearch = New Guna.UI.WinForms.GunaButton()
        Me.btnDelete = New Guna.UI.WinForms.GunaButton()
        Me.btnUpdate = New Guna.UI.WinForms.GunaButton()
        Me.btnAdd = New Guna.UI.WinForms.GunaButton()
        Me.SfToolTip1 = New Syncfusion.Windows.Forms.SfToolTip(Me.components)
        Me.tblEditSearch.SuspendLayout()
        Me.SuspendLayout()
        '
        'tblEditSearch
        '
        Me.tblEditSearch.BackColor = System.Drawing.Color.White
        Me.tblEditSearch.ColumnCount = 1
        Me.tblEditSearch.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tblEditSearch.Controls.Add(Me.btnSelect, 0, 4)
        Me.tblEditSearch.Controls.Add(Me.btnSearch, 0, 3)
        Me.tblEditSearch.Controls.Add(Me.btnDelete, 0, 2)
        Me.tblEditSearch.Controls.Add(Me.btnUpdate, 0, 1)
        Me.tblEditSearch.Controls.Add(Me.btnAdd, 0, 0)
        Me.tblEditSearch.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tblEditSearch.Location = New System.Drawing.Point(0, 0)
        Me.tblEditSearch.Margin = New System.Windows.Forms.Padding(1)
        Me.tblEditSearch.Name = "tblEditSearch"
        Me.tblEditSearch.RowCount = 5
        Me.tblEditSearch.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.tblEditSearch.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.tblEditSearch.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.tblEditSearch.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.tblEditSearch.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.tblEditSearch.Size = New System.Drawing.Size(83, 199)
        Me.tblEditSearch.TabIndex = 3
        '
        'btnSelect
        '
        Me.btnSelect.Animated = True
        Me.btnSelect.AnimationHoverSpeed = 0.07!
        Me.btnSelect.AnimationSpeed = 0.03!
        Me.btnSelect.BackColor = System.Drawing.Color.Transparent
        Me.btnSelect.BaseColor = System.Drawing.Color.White
        Me.btnSelect.BorderColor = System.Drawing.Color.DodgerBlue
        Me.btnSelect.BorderSize = 1
        Me.btnSelect.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnSelect.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnSelect.FocusedColor = System.Drawing.Color.Empty
        Me.btnSelect.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
        Me.btnSelect.ForeColor = System.Drawing.Color.DodgerBlue
        Me.btnSelect.Image = Nothing
        Me.btnSelect.ImageSize = New System.Drawing.Size(20, 20)
        Me.btnSelect.Location = New System.Drawing.Point(3, 159)
        Me.btnSelect.Name = "btnSelect"
        Me.btnSelect.OnHoverBaseColor = System.Drawing.Color.DodgerBlue
        Me.btnSelect.OnHoverBorderColor = System.Drawing.Color.DodgerBlue
        Me.btnSelect.OnHoverForeColor = System.Drawing.Color.White
        Me.btnSelect.OnHoverImage = Nothing
        Me.btnSelect.OnPressedColor = System.Drawing.Color.Black
        Me.btnSelect.Radius = 2
        Me.btnSelect.Size = New System.Drawing.Size(77, 37)
        Me.btnSelect.TabIndex = 8
        Me.btnSelect.Text = "إختيار"
        Me.btnSelect.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'btnSearch
        '
        Me.btnSearch.Animated = True
        Me.btnSearch.AnimationHoverSpeed = 0.07!
        Me.btnSearch.AnimationSpeed = 0.03!
        Me.btnSearch.BackColor = System.Drawing.Color.Transparent
        Me.btnSearch.BaseColor = System.Drawing.Color.White
        Me.btnSearch.BorderColor = System.Drawing.Color.DodgerBlue
        Me.btnSearch.BorderSize = 1
        Me.btnSearch.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnSearch.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnSearch.FocusedColor = System.Drawing.Color.Empty
        Me.btnSearch.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
        Me.btnSearch.ForeColor = System.Drawing.Color.DodgerBlue
        Me.btnSearch.Image = Nothing
        Me.btnSearch.ImageSize = New System.Drawing.Size(20, 20)
        Me.btnSearch.Location = New System.Drawing.Point(3, 120)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.OnHoverBaseColor = System.Drawing.Color.DodgerBlue
        Me.btnSearch.OnHoverBorderColor = System.Drawing.Color.DodgerBlue
        Me.btnSearch.OnHoverForeColor = System.Drawing.Color.White
        Me.btnSearch.OnHoverImage = Nothing
        Me.btnSearch.OnPressedColor = System.Drawing.Color.Black
        Me.btnSearch.Radius = 2
        Me.btnSearch.Size = New System.Drawing.Size(77, 33)
        Me.btnSearch.TabIndex = 7
        Me.btnSearch.Text = "بحث"
        Me.btnSearch.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.SfToolTip1.SetToolTip(Me.btnSearch, "F5")
        '
        'btnDelete
        '
        Me.btnDelete.Animated = True
        Me.btnDelete.AnimationHoverSpeed = 0.07!
        Me.btnDelete.AnimationSpeed = 0.03!
        Me.btnDelete.BackColor = System.Drawing.Color.Transparent
        Me.btnDelete.BaseColor = System.Drawing.Color.White
        Me.btnDelete.BorderColor = System.Drawing.Color.DodgerBlue
        Me.btnDelete.BorderSize = 1
        Me.btnDelete.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnDelete.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnDelete.FocusedColor = System.Drawing.Color.Empty
        Me.btnDelete.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
        Me.btnDelete.ForeColor = System.Drawing.Color.DodgerBlue
        Me.btnDelete.Image = Nothing
        Me.btnDelete.ImageSize = New System.Drawing.Size(20, 20)
        Me.btnDelete.Location = New System.Drawing.Point(3, 81)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.OnHoverBaseColor = System.Drawing.Color.LightSalmon
        Me.btnDelete.OnHoverBorderColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(113, Byte), Integer), CType(CType(71, Byte), Integer))
        Me.btnDelete.OnHoverForeColor = System.Drawing.Color.White
        Me.btnDelete.OnHoverImage = Nothing
        Me.btnDelete.OnPressedColor = System.Drawing.Color.Black
        Me.btnDelete.Radius = 2
        Me.btnDelete.Size = New System.Drawing.Size(77, 33)
        Me.btnDelete.TabIndex = 6
        Me.btnDelete.Text = "حذف"
        Me.btnDelete.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'btnUpdate
        '
        Me.btnUpdate.Animated = True
        Me.btnUpdate.AnimationHoverSpeed = 0.07!
        Me.btnUpdate.AnimationSpeed = 0.03!
        Me.btnUpdate.BackColor = System.Drawing.Color.Transparent
        Me.btnUpdate.BaseColor = System.Drawing.Color.White
        Me.btnUpdate.BorderColor = System.Drawing.Color.DodgerBlue
        Me.btnUpdate.BorderSize = 1
        Me.btnUpdate.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnUpdate.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnUpdate.FocusedColor = System.Drawing.Color.Empty
        Me.btnUpdate.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
        Me.btnUpdate.ForeColor = System.Drawing.Color.DodgerBlue
        Me.btnUpdate.Image = Nothing
        Me.btnUpdate.ImageSize = New System.Drawing.Size(20, 20)
        Me.btnUpdate.Location = New System.Drawing.Point(3, 42)
        Me.btnUpdate.Name = "btnUpdate"
        Me.btnUpdate.OnHoverBaseColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(175, Byte), Integer), CType(CType(69, Byte), Integer))
        Me.btnUpdate.OnHoverBorderColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(175, Byte), Integer), CType(CType(69, Byte), Integer))
        Me.btnUpdate.OnHoverForeColor = System.Drawing.Color.White
        Me.btnUpdate.OnHoverImage = Nothing
        Me.btnUpdate.OnPressedColor = System.Drawing.Color.Black
        Me.btnUpdate.Radius = 2
        Me.btnUpdate.Size = New System.Drawing.Size(77, 33)
        Me.btnUpdate.TabIndex = 5
        Me.btnUpdate.Text = "تعديل"
        Me.btnUpdate.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.SfToolTip1.SetToolTip(Me.btnUpdate, "F2")
        '
        'btnAdd
        '
        Me.btnAdd.Animated = True
        Me.btnAdd.AnimationHoverSpeed = 0.07!
        Me.btnAdd.AnimationSpeed = 0.03!
        Me.btnAdd.BackColor = System.Drawing.Color.Transparent
        Me.btnAdd.BaseColor = System.Drawing.Color.White
        Me.btnAdd.BorderColor = System.Drawing.Color.DodgerBlue
        Me.btnAdd.BorderSize = 1
        Me.btnAdd.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnAdd.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnAdd.FocusedColor = System.Drawing.Color.Empty
        Me.btnAdd.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAdd.ForeColor = System.Drawing.Color.DodgerBlue
        Me.btnAdd.Image = Nothing
        Me.btnAdd.ImageSize = New System.Drawing.Size(20, 20)
        Me.btnAdd.Location = New System.Drawing.Point(3, 3)
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.OnHoverBaseColor = System.Drawing.Color.YellowGreen
        Me.btnAdd.OnHoverBorderColor = System.Drawing.Color.SeaGreen
        Me.btnAdd.OnHoverForeColor = System.Drawing.Color.White
        Me.btnAdd.OnHoverImage = Nothing
        Me.btnAdd.OnPressedColor = System.Drawing.Color.Black
        Me.btnAdd.Radius = 2
        Me.btnAdd.Size = New System.Drawing.Size(77, 33)
        Me.btnAdd.TabIndex = 4
        Me.btnAdd.Text = "جديد"
        Me.btnAdd.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.SfToolTip1.SetToolTip(Me.btnAdd, "F1")
        '
        'CtrEditDeleteAdd
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.Controls.Add(Me.tblEditSearch)
        Me.Name = "CtrEditDeleteAdd"
        Me.Size = New System.Drawing.Size(83, 199)
        Me.tblEditSearch.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents tblEditSearch As TableLayoutPanel
    Friend WithEvents btnSelect As Guna.UI.WinForms.GunaButton
    Friend WithEvents btnSearch As Guna.UI.WinForms.GunaButton
    Friend WithEvents btnDelete As Guna.UI.WinForms.GunaButton
    Friend WithEvents btnUpdate As Guna.UI.WinForms.GunaButton
    Friend WithEvents btnAdd As Guna.UI.WinForms.GunaButton
    Friend WithEvents SfToolTip1 As Syncfusion.Windows.Forms.SfToolTip
End Class
