<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmProgress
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
        Me.ProgressBarAdv1 = New Syncfusion.Windows.Forms.Tools.ProgressBarAdv()
        Me.AutoLabel1 = New Syncfusion.Windows.Forms.Tools.AutoLabel()
        Me.AutoLabel2 = New Syncfusion.Windows.Forms.Tools.AutoLabel()
        Me.AutoLabel_Speed = New Syncfusion.Windows.Forms.Tools.AutoLabel()
        Me.AutoLabel3 = New Syncfusion.Windows.Forms.Tools.AutoLabel()
        Me.AutoLabel4 = New Syncfusion.Windows.Forms.Tools.AutoLabel()
        Me.AutoLabel_ETA = New Syncfusion.Windows.Forms.Tools.AutoLabel()
        Me.AutoLabel_FileCount = New Syncfusion.Windows.Forms.Tools.AutoLabel()
        CType(Me.ProgressBarAdv1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ProgressBarAdv1
        '
        Me.ProgressBarAdv1.BackColor = System.Drawing.Color.White
        Me.ProgressBarAdv1.BackMultipleColors = New System.Drawing.Color() {System.Drawing.Color.Empty}
        Me.ProgressBarAdv1.BackSegments = False
        Me.ProgressBarAdv1.CustomText = Nothing
        Me.ProgressBarAdv1.CustomWaitingRender = False
        Me.ProgressBarAdv1.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.ProgressBarAdv1.FontColor = System.Drawing.Color.Gray
        Me.ProgressBarAdv1.ForeColor = System.Drawing.Color.Aquamarine
        Me.ProgressBarAdv1.ForegroundImage = Nothing
        Me.ProgressBarAdv1.Location = New System.Drawing.Point(12, 122)
        Me.ProgressBarAdv1.MultipleColors = New System.Drawing.Color() {System.Drawing.Color.Empty}
        Me.ProgressBarAdv1.Name = "ProgressBarAdv1"
        Me.ProgressBarAdv1.SegmentWidth = 12
        Me.ProgressBarAdv1.Size = New System.Drawing.Size(569, 37)
        Me.ProgressBarAdv1.TabIndex = 0
        Me.ProgressBarAdv1.Text = "ProgressBarAdv1"
        Me.ProgressBarAdv1.TextAlignment = Syncfusion.Windows.Forms.Tools.TextAlignment.Center
        Me.ProgressBarAdv1.Value = 0
        Me.ProgressBarAdv1.WaitingGradientWidth = 400
        '
        'AutoLabel1
        '
        Me.AutoLabel1.Font = New System.Drawing.Font("Tahoma", 15.0!, System.Drawing.FontStyle.Bold)
        Me.AutoLabel1.Location = New System.Drawing.Point(13, 11)
        Me.AutoLabel1.Name = "AutoLabel1"
        Me.AutoLabel1.Size = New System.Drawing.Size(156, 24)
        Me.AutoLabel1.TabIndex = 1
        Me.AutoLabel1.Text = "Initializing ....."
        '
        'AutoLabel2
        '
        Me.AutoLabel2.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        Me.AutoLabel2.ForeColor = System.Drawing.Color.Navy
        Me.AutoLabel2.Location = New System.Drawing.Point(48, 45)
        Me.AutoLabel2.Name = "AutoLabel2"
        Me.AutoLabel2.Size = New System.Drawing.Size(65, 19)
        Me.AutoLabel2.TabIndex = 1
        Me.AutoLabel2.Text = "Speed:"
        '
        'AutoLabel_Speed
        '
        Me.AutoLabel_Speed.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Bold)
        Me.AutoLabel_Speed.Location = New System.Drawing.Point(137, 45)
        Me.AutoLabel_Speed.Name = "AutoLabel_Speed"
        Me.AutoLabel_Speed.Size = New System.Drawing.Size(18, 18)
        Me.AutoLabel_Speed.TabIndex = 1
        Me.AutoLabel_Speed.Text = "0"
        '
        'AutoLabel3
        '
        Me.AutoLabel3.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        Me.AutoLabel3.ForeColor = System.Drawing.Color.Navy
        Me.AutoLabel3.Location = New System.Drawing.Point(13, 69)
        Me.AutoLabel3.Name = "AutoLabel3"
        Me.AutoLabel3.Size = New System.Drawing.Size(100, 19)
        Me.AutoLabel3.TabIndex = 1
        Me.AutoLabel3.Text = "No of Files:"
        '
        'AutoLabel4
        '
        Me.AutoLabel4.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        Me.AutoLabel4.ForeColor = System.Drawing.Color.Navy
        Me.AutoLabel4.Location = New System.Drawing.Point(65, 92)
        Me.AutoLabel4.Name = "AutoLabel4"
        Me.AutoLabel4.Size = New System.Drawing.Size(48, 19)
        Me.AutoLabel4.TabIndex = 1
        Me.AutoLabel4.Text = "ETA:"
        '
        'AutoLabel_ETA
        '
        Me.AutoLabel_ETA.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Bold)
        Me.AutoLabel_ETA.Location = New System.Drawing.Point(137, 92)
        Me.AutoLabel_ETA.Name = "AutoLabel_ETA"
        Me.AutoLabel_ETA.Size = New System.Drawing.Size(18, 18)
        Me.AutoLabel_ETA.TabIndex = 1
        Me.AutoLabel_ETA.Text = "0"
        '
        'AutoLabel_FileCount
        '
        Me.AutoLabel_FileCount.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Bold)
        Me.AutoLabel_FileCount.Location = New System.Drawing.Point(137, 69)
        Me.AutoLabel_FileCount.Name = "AutoLabel_FileCount"
        Me.AutoLabel_FileCount.Size = New System.Drawing.Size(18, 18)
        Me.AutoLabel_FileCount.TabIndex = 1
        Me.AutoLabel_FileCount.Text = "0"
        '
        'frmProgress
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(590, 171)
        Me.ControlBox = False
        Me.Controls.Add(Me.AutoLabel_Speed)
        Me.Controls.Add(Me.AutoLabel_ETA)
        Me.Controls.Add(Me.AutoLabel4)
        Me.Controls.Add(Me.AutoLabel_FileCount)
        Me.Controls.Add(Me.AutoLabel3)
        Me.Controls.Add(Me.AutoLabel2)
        Me.Controls.Add(Me.AutoLabel1)
        Me.Controls.Add(Me.ProgressBarAdv1)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmProgress"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Progress"
        CType(Me.ProgressBarAdv1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ProgressBarAdv1 As Syncfusion.Windows.Forms.Tools.ProgressBarAdv
    Friend WithEvents AutoLabel1 As Syncfusion.Windows.Forms.Tools.AutoLabel
    Friend WithEvents AutoLabel2 As Syncfusion.Windows.Forms.Tools.AutoLabel
    Friend WithEvents AutoLabel_Speed As Syncfusion.Windows.Forms.Tools.AutoLabel
    Friend WithEvents AutoLabel3 As Syncfusion.Windows.Forms.Tools.AutoLabel
    Friend WithEvents AutoLabel4 As Syncfusion.Windows.Forms.Tools.AutoLabel
    Friend WithEvents AutoLabel_ETA As Syncfusion.Windows.Forms.Tools.AutoLabel
    Friend WithEvents AutoLabel_FileCount As Syncfusion.Windows.Forms.Tools.AutoLabel
End Class
