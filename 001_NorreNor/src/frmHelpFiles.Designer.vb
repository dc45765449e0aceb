<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmHelpFiles
    Inherits BaseFormTwo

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
        Me.components = New System.ComponentModel.Container()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.CtrExitHelp1 = New NorreNor.CtrExitHelp()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.wbHelps = New System.Windows.Forms.WebBrowser()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.SuspendLayout()
        '
        'Timer1
        '
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.CtrExitHelp1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 407)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(625, 40)
        Me.Panel1.TabIndex = 0
        '
        'CtrExitHelp1
        '
        Me.CtrExitHelp1.BackColor = System.Drawing.Color.Transparent
        Me.CtrExitHelp1.btnHelpVisible = True
        Me.CtrExitHelp1.Location = New System.Drawing.Point(3, 7)
        Me.CtrExitHelp1.Name = "CtrExitHelp1"
        Me.CtrExitHelp1.Size = New System.Drawing.Size(64, 30)
        Me.CtrExitHelp1.strScreenHelpUrl = Nothing
        Me.CtrExitHelp1.TabIndex = 1
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.Panel3)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(625, 407)
        Me.Panel2.TabIndex = 1
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.wbHelps)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel3.Location = New System.Drawing.Point(0, 0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Padding = New System.Windows.Forms.Padding(5)
        Me.Panel3.Size = New System.Drawing.Size(625, 407)
        Me.Panel3.TabIndex = 0
        '
        'wbHelps
        '
        Me.wbHelps.Dock = System.Windows.Forms.DockStyle.Fill
        Me.wbHelps.Location = New System.Drawing.Point(5, 5)
        Me.wbHelps.MinimumSize = New System.Drawing.Size(20, 20)
        Me.wbHelps.Name = "wbHelps"
        Me.wbHelps.Size = New System.Drawing.Size(615, 397)
        Me.wbHelps.TabIndex = 2
        Me.wbHelps.Url = New System.Uri("http://hlpLocations.htm", System.UriKind.Absolute)
        '
        'frmHelpFiles
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.BackColor = System.Drawing.SystemColors.AppWorkspace
        Me.ClientSize = New System.Drawing.Size(625, 447)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Name = "frmHelpFiles"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Panel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents CtrExitHelp1 As CtrExitHelp
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents wbHelps As System.Windows.Forms.WebBrowser
End Class
