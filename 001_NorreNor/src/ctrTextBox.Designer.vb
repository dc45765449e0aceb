<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ctrTextBox

    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ctrTextBox))
        Me.SuspendLayout()
        '
        'ctrTextBox
        '
        Me.AcceptsTab = True
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.BorderColorActive = System.Drawing.Color.FromArgb(CType(CType(72, Byte), Integer), CType(CType(116, Byte), Integer), CType(CType(163, Byte), Integer))
        Me.BorderRadius = 2
        Me.ForeColor = System.Drawing.Color.Black
        Me.Lines = New String(-1) {}
        Me.MinimumSize = New System.Drawing.Size(0, 25)
        Me.Name = "ctrTextBox"
        Me.PlaceholderText = "أدخل معلومة"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.TextPlaceholder = "أدخل معلومة"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
