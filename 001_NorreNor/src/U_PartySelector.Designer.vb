Imports Syncfusion.Windows.Forms

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class U_PartySelector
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
        Dim MetroColorTable1 As Syncfusion.Windows.Forms.MetroColorTable = New Syncfusion.Windows.Forms.MetroColorTable()
        Me.MultiColumnComboBox1 = New Syncfusion.Windows.Forms.Tools.MultiColumnComboBox()
        CType(Me.MultiColumnComboBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MultiColumnComboBox1
        '
        Me.MultiColumnComboBox1.AllowFiltering = False
        Me.MultiColumnComboBox1.BeforeTouchSize = New System.Drawing.Size(265, 30)
        Me.MultiColumnComboBox1.Filter = Nothing
        Me.MultiColumnComboBox1.Location = New System.Drawing.Point(40, 26)
        Me.MultiColumnComboBox1.MetroColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.MultiColumnComboBox1.MinimumSize = New System.Drawing.Size(0, 30)
        Me.MultiColumnComboBox1.Name = "MultiColumnComboBox1"
        Me.MultiColumnComboBox1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.MultiColumnComboBox1.ScrollMetroColorTable = MetroColorTable1
        Me.MultiColumnComboBox1.Size = New System.Drawing.Size(265, 30)
        Me.MultiColumnComboBox1.TabIndex = 0
        Me.MultiColumnComboBox1.Text = "MultiColumnComboBox1"
        '
        'U_PartySelector
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.MultiColumnComboBox1)
        Me.Name = "U_PartySelector"
        Me.Size = New System.Drawing.Size(325, 70)
        CType(Me.MultiColumnComboBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents MultiColumnComboBox1 As Tools.MultiColumnComboBox
End Class
