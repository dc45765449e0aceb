<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSFSplash
    Inherits System.Windows.Forms.Form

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSFSplash))
        Me.SplashControl1 = New Syncfusion.Windows.Forms.Tools.SplashControl()
        Me.SplashPanel1 = New Syncfusion.Windows.Forms.Tools.SplashPanel()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.SplashPanel1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'SplashControl1
        '
        Me.SplashControl1.AutoMode = False
        Me.SplashControl1.CustomSplashPanel = Me.SplashPanel1
        Me.SplashControl1.HostForm = Me
        Me.SplashControl1.Text = ""
        Me.SplashControl1.TransparentColor = System.Drawing.Color.Empty
        Me.SplashControl1.UseCustomSplashPanel = True
        '
        'SplashPanel1
        '
        Me.SplashPanel1.Autohide = False
        Me.SplashPanel1.BackgroundColor = New Syncfusion.Drawing.BrushInfo()
        Me.SplashPanel1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.SplashPanel1.BeforeTouchSize = New System.Drawing.Size(273, 221)
        Me.SplashPanel1.Controls.Add(Me.PictureBox1)
        Me.SplashPanel1.DiscreetLocation = New System.Drawing.Point(0, 0)
        Me.SplashPanel1.Location = New System.Drawing.Point(6, 21)
        Me.SplashPanel1.Name = "SplashPanel1"
        Me.SplashPanel1.Padding = New System.Windows.Forms.Padding(5)
        Me.SplashPanel1.Size = New System.Drawing.Size(273, 221)
        Me.SplashPanel1.TabIndex = 1
        Me.SplashPanel1.Text = "SplashPanel1"
        Me.SplashPanel1.UseWaitCursor = True
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(5, 5)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(263, 211)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        Me.PictureBox1.UseWaitCursor = True
        Me.PictureBox1.WaitOnLoad = True
        '
        'frmSFSplash
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(284, 262)
        Me.Controls.Add(Me.SplashPanel1)
        Me.Name = "frmSFSplash"
        Me.Text = "frmSFSplash"
        Me.SplashPanel1.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents SplashControl1 As Syncfusion.Windows.Forms.Tools.SplashControl
    Friend WithEvents SplashPanel1 As Syncfusion.Windows.Forms.Tools.SplashPanel
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
End Class
