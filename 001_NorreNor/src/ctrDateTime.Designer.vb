Partial Class ctrDateTime
    Inherits Guna.UI2.WinForms.Guna2DateTimePicker

    Private Sub InitializeComponent()
        Me.SuspendLayout()
        '
        'ctrDateTime
        '
        Me.CheckedState.Parent = Me
        Me.CustomFormat = "yyyy/MM/dd"
        Me.FillColor = System.Drawing.Color.White
        Me.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.HoverState.BorderColor = System.Drawing.Color.SeaGreen
        Me.HoverState.Parent = Me
        Me.ShadowDecoration.Parent = Me
        Me.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.TextRenderingHint = System.Drawing.Text.TextRenderingHint.ClearTypeGridFit
        Me.TextTransform = Guna.UI2.WinForms.Enums.TextTransform.None
        Me.value = New Date(2021, 2, 23, 20, 41, 6, 430)
        Me.ResumeLayout(False)

    End Sub

End Class
