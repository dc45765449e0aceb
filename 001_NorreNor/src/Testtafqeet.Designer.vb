<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Testtafqeet
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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
        Me.CtrDateTime1 = New NorreNor.ctrDateTime()
        Me.CtrTextBox1 = New NorreNor.ctrTextBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.SuspendLayout()
        '
        'CtrDateTime1
        '
        Me.CtrDateTime1.CustomFormat = "yyyy/MM/dd"
        Me.CtrDateTime1.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.CtrDateTime1.KeepYellowIfReadOnly = False
        Me.CtrDateTime1.Location = New System.Drawing.Point(59, 63)
        Me.CtrDateTime1.Name = "CtrDateTime1"
        Me.CtrDateTime1.RelatedToScreenOperation = True
        Me.CtrDateTime1.Required = True
        Me.CtrDateTime1.Size = New System.Drawing.Size(200, 20)
        Me.CtrDateTime1.TabIndex = 0
        Me.CtrDateTime1.value = New Date(2019, 3, 3, 17, 38, 41, 388)
        Me.CtrDateTime1.Value = New Date(2019, 3, 3, 17, 38, 41, 388)
        '
        'CtrTextBox1
        '
        Me.CtrTextBox1.blnApplyLanguageOnFocus = True
        Me.CtrTextBox1.blnInputParmeter = False
        Me.CtrTextBox1.blnSkipEnter = False
        Me.CtrTextBox1.blnUseArabicLanguage = True
        Me.CtrTextBox1.dblRangeEnd = Nothing
        Me.CtrTextBox1.dblRangeStart = Nothing
        Me.CtrTextBox1.enmValidationPattern = NorreNor.ctrTextBox.CustomRegularExpressions.RegExTypesEnm.Text
        Me.CtrTextBox1.Location = New System.Drawing.Point(79, 107)
        Me.CtrTextBox1.Name = "CtrTextBox1"
        Me.CtrTextBox1.Required = False
        Me.CtrTextBox1.Size = New System.Drawing.Size(100, 20)
        Me.CtrTextBox1.TabIndex = 1
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(113, 143)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 23)
        Me.Button1.TabIndex = 2
        Me.Button1.Text = "Button1"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(59, 209)
        Me.TextBox1.Multiline = True
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(296, 87)
        Me.TextBox1.TabIndex = 3
        '
        'Testtafqeet
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(404, 325)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.CtrTextBox1)
        Me.Controls.Add(Me.CtrDateTime1)
        Me.Name = "Testtafqeet"
        Me.Text = "Testtafqeet"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents CtrDateTime1 As NorreNor.ctrDateTime
    Friend WithEvents CtrTextBox1 As NorreNor.ctrTextBox
    Friend WithEvents Button1 As Button
    Friend WithEvents TextBox1 As TextBox
End Class
