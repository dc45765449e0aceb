<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmbackG
    Inherits BaseFormTwo

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmbackG))
        Me.pnlImageBack = New Bunifu.Framework.UI.BunifuGradientPanel()
        Me.SuspendLayout()
        '
        'pnlImageBack
        '
        Me.pnlImageBack.BackgroundImage = CType(resources.GetObject("pnlImageBack.BackgroundImage"), System.Drawing.Image)
        Me.pnlImageBack.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pnlImageBack.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlImageBack.GradientBottomLeft = System.Drawing.Color.White
        Me.pnlImageBack.GradientBottomRight = System.Drawing.Color.LightGray
        Me.pnlImageBack.GradientTopLeft = System.Drawing.Color.Silver
        Me.pnlImageBack.GradientTopRight = System.Drawing.Color.White
        Me.pnlImageBack.Location = New System.Drawing.Point(0, 0)
        Me.pnlImageBack.Margin = New System.Windows.Forms.Padding(2)
        Me.pnlImageBack.Name = "pnlImageBack"
        Me.pnlImageBack.Quality = 10
        Me.pnlImageBack.Size = New System.Drawing.Size(867, 506)
        Me.pnlImageBack.TabIndex = 0
        '
        'frmbackG
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CausesValidation = False
        Me.ClientSize = New System.Drawing.Size(867, 506)
        Me.Controls.Add(Me.pnlImageBack)
        Me.Enabled = False
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "frmbackG"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.WindowsDefaultBounds
        Me.strSetScreenName = "frmbackG"
        Me.Text = "frmbackG"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents pnlImageBack As Bunifu.Framework.UI.BunifuGradientPanel
End Class
