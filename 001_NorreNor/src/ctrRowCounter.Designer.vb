<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ctrRowCounter
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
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
        Me.tblSourcePlace = New System.Windows.Forms.TableLayoutPanel()
        Me.lblCounter = New System.Windows.Forms.Label()
        Me.lblSourcePlace = New System.Windows.Forms.Label()
        Me.tblSourcePlace.SuspendLayout()
        Me.SuspendLayout()
        '
        'tblSourcePlace
        '
        Me.tblSourcePlace.ColumnCount = 2
        Me.tblSourcePlace.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 90.0!))
        Me.tblSourcePlace.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tblSourcePlace.Controls.Add(Me.lblCounter, 0, 0)
        Me.tblSourcePlace.Controls.Add(Me.lblSourcePlace, 0, 0)
        Me.tblSourcePlace.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tblSourcePlace.Location = New System.Drawing.Point(0, 0)
        Me.tblSourcePlace.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.tblSourcePlace.Name = "tblSourcePlace"
        Me.tblSourcePlace.RowCount = 1
        Me.tblSourcePlace.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tblSourcePlace.Size = New System.Drawing.Size(187, 31)
        Me.tblSourcePlace.TabIndex = 11
        '
        'lblCounter
        '
        Me.lblCounter.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblCounter.AutoSize = True
        Me.lblCounter.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCounter.Location = New System.Drawing.Point(93, 6)
        Me.lblCounter.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblCounter.Name = "lblCounter"
        Me.lblCounter.Size = New System.Drawing.Size(0, 19)
        Me.lblCounter.TabIndex = 1
        '
        'lblSourcePlace
        '
        Me.lblSourcePlace.AutoSize = True
        Me.lblSourcePlace.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblSourcePlace.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSourcePlace.Location = New System.Drawing.Point(101, 0)
        Me.lblSourcePlace.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblSourcePlace.Name = "lblSourcePlace"
        Me.lblSourcePlace.Size = New System.Drawing.Size(82, 31)
        Me.lblSourcePlace.TabIndex = 0
        Me.lblSourcePlace.Text = "السجلات:"
        Me.lblSourcePlace.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ctrRowCounter
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 19.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me.tblSourcePlace)
        Me.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Name = "ctrRowCounter"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Size = New System.Drawing.Size(187, 31)
        Me.tblSourcePlace.ResumeLayout(False)
        Me.tblSourcePlace.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents tblSourcePlace As System.Windows.Forms.TableLayoutPanel
    Public WithEvents lblSourcePlace As System.Windows.Forms.Label
    Public WithEvents lblCounter As System.Windows.Forms.Label

End Class
