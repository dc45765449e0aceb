<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ctrOpenReport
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ctrOpenReport))
        Me.btnOpen = New Guna.UI.WinForms.GunaButton()
        Me.SuspendLayout()
        '
        'btnOpen
        '
        Me.btnOpen.Animated = True
        Me.btnOpen.AnimationHoverSpeed = 0.07!
        Me.btnOpen.AnimationSpeed = 0.03!
        Me.btnOpen.BackColor = System.Drawing.Color.White
        Me.btnOpen.BaseColor = System.Drawing.Color.White
        Me.btnOpen.BorderColor = System.Drawing.Color.FromArgb(CType(CType(72, Byte), Integer), CType(CType(116, Byte), Integer), CType(CType(163, Byte), Integer))
        Me.btnOpen.BorderSize = 1
        Me.btnOpen.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnOpen.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnOpen.FocusedColor = System.Drawing.Color.Empty
        Me.btnOpen.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOpen.ForeColor = System.Drawing.Color.FromArgb(CType(CType(72, Byte), Integer), CType(CType(116, Byte), Integer), CType(CType(163, Byte), Integer))
        Me.btnOpen.Image = CType(resources.GetObject("btnOpen.Image"), System.Drawing.Image)
        Me.btnOpen.ImageSize = New System.Drawing.Size(25, 25)
        Me.btnOpen.Location = New System.Drawing.Point(0, 0)
        Me.btnOpen.Name = "btnOpen"
        Me.btnOpen.OnHoverBaseColor = System.Drawing.Color.White
        Me.btnOpen.OnHoverBorderColor = System.Drawing.Color.DarkGoldenrod
        Me.btnOpen.OnHoverForeColor = System.Drawing.Color.DarkGoldenrod
        Me.btnOpen.OnHoverImage = Nothing
        Me.btnOpen.OnPressedColor = System.Drawing.Color.Black
        Me.btnOpen.Radius = 2
        Me.btnOpen.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.btnOpen.Size = New System.Drawing.Size(84, 28)
        Me.btnOpen.TabIndex = 72
        Me.btnOpen.Text = "طباعة"
        Me.btnOpen.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ctrOpenReport
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.btnOpen)
        Me.Margin = New System.Windows.Forms.Padding(0)
        Me.Name = "ctrOpenReport"
        Me.Size = New System.Drawing.Size(84, 28)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnOpen As Guna.UI.WinForms.GunaButton
End Class
