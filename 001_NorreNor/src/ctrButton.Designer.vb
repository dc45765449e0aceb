Partial Class ctrButton
    Inherits Button

    Private Sub InitializeComponent()
        Me.SuspendLayout()
        '
        'ctrButton
        '
        Me.BackColor = System.Drawing.Color.DimGray
        Me.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Gray
        Me.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Gray
        Me.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ForeColor = System.Drawing.Color.White
        Me.UseVisualStyleBackColor = False
        Me.ResumeLayout(False)

    End Sub

End Class
