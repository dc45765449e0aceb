<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ctrProgressImage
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
        Me.picLoadingImage = New System.Windows.Forms.PictureBox()
        CType(Me.picLoadingImage, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'picLoadingImage
        '
        Me.picLoadingImage.BackColor = System.Drawing.Color.Transparent
        Me.picLoadingImage.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.picLoadingImage.Dock = System.Windows.Forms.DockStyle.Fill
        Me.picLoadingImage.Image = My.Resources.Resources.loadingBar
        Me.picLoadingImage.ImageLocation = ""
        Me.picLoadingImage.Location = New System.Drawing.Point(0, 0)
        Me.picLoadingImage.Name = "picLoadingImage"
        Me.picLoadingImage.Size = New System.Drawing.Size(70, 27)
        Me.picLoadingImage.TabIndex = 0
        Me.picLoadingImage.TabStop = False
        Me.picLoadingImage.WaitOnLoad = True
        '
        'ctrProgressImage
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Transparent
        Me.Controls.Add(Me.picLoadingImage)
        Me.Name = "ctrProgressImage"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Size = New System.Drawing.Size(70, 27)
        CType(Me.picLoadingImage, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents picLoadingImage As System.Windows.Forms.PictureBox

End Class
