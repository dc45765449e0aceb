<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ctrScreenOpener
    Inherits NorreNor.UC_Base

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ctrScreenOpener))
        Me.TTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.btnOpen = New Guna.UI.WinForms.GunaTileButton()
        Me.SuspendLayout()
        '
        'TTip
        '
        Me.TTip.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.TTip.ToolTipTitle = "Help"
        '
        'btnOpen
        '
        Me.btnOpen.Animated = True
        Me.btnOpen.AnimationHoverSpeed = 0.07!
        Me.btnOpen.AnimationSpeed = 0.03!
        Me.btnOpen.BaseColor = System.Drawing.Color.White
        Me.btnOpen.BorderColor = System.Drawing.Color.White
        Me.btnOpen.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnOpen.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnOpen.FocusedColor = System.Drawing.Color.Empty
        Me.btnOpen.Font = New System.Drawing.Font("Segoe UI Light", 15.75!)
        Me.btnOpen.ForeColor = System.Drawing.Color.White
        Me.btnOpen.Image = CType(resources.GetObject("btnOpen.Image"), System.Drawing.Image)
        Me.btnOpen.ImageSize = New System.Drawing.Size(30, 30)
        Me.btnOpen.Location = New System.Drawing.Point(0, 0)
        Me.btnOpen.Name = "btnOpen"
        Me.btnOpen.OnHoverBaseColor = System.Drawing.Color.White
        Me.btnOpen.OnHoverBorderColor = System.Drawing.Color.White
        Me.btnOpen.OnHoverForeColor = System.Drawing.Color.White
        Me.btnOpen.OnHoverImage = CType(resources.GetObject("btnOpen.OnHoverImage"), System.Drawing.Image)
        Me.btnOpen.OnPressedColor = System.Drawing.Color.Black
        Me.btnOpen.Size = New System.Drawing.Size(28, 22)
        Me.btnOpen.TabIndex = 3
        '
        'ctrScreenOpener
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Controls.Add(Me.btnOpen)
        Me.Margin = New System.Windows.Forms.Padding(0)
        Me.Name = "ctrScreenOpener"
        Me.Size = New System.Drawing.Size(28, 22)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents TTip As ToolTip
    Public WithEvents btnOpen As Guna.UI.WinForms.GunaTileButton

End Class
