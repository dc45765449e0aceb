<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmOfficeExpense
    Inherits NorreNor.BaseForm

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmOfficeExpense))
        Me.Panel2 = New Guna.UI2.WinForms.Guna2Panel()
        Me.CtrOfficeExpens1 = New NorreNor.ctrOfficeExpens()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.btnCalc = New Guna.UI.WinForms.GunaImageButton()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Guna2Panel1.ShadowDecoration
        '
        Me.Guna2Panel1.ShadowDecoration.Parent = Me.Guna2Panel1
        '
        'Guna2Panel1
        '
        Me.Guna2Panel1.Size = New System.Drawing.Size(867, 604)
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.White
        Me.Panel2.BorderColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(46, Byte), Integer))
        Me.Panel2.BorderRadius = 4
        Me.Panel2.BorderThickness = 1
        Me.Panel2.Controls.Add(Me.btnCalc)
        Me.Panel2.Controls.Add(Me.CtrOfficeExpens1)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(0, 42)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Padding = New System.Windows.Forms.Padding(1)
        '
        'Panel2.ShadowDecoration
        '
        Me.Panel2.ShadowDecoration.Parent = Me.Panel2
        Me.Panel2.Size = New System.Drawing.Size(867, 604)
        Me.Panel2.TabIndex = 0
        '
        'CtrOfficeExpens1
        '
        Me.CtrOfficeExpens1.BackColor = System.Drawing.Color.White
        Me.CtrOfficeExpens1.blnSucessOperation = False
        Me.CtrOfficeExpens1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtrOfficeExpens1.intPageNo = New Long?(0L)
        Me.CtrOfficeExpens1.Location = New System.Drawing.Point(1, 1)
        Me.CtrOfficeExpens1.Name = "CtrOfficeExpens1"
        Me.CtrOfficeExpens1.Size = New System.Drawing.Size(865, 602)
        Me.CtrOfficeExpens1.TabIndex = 12
        '
        'Label2
        '
        Me.Label2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or (System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right)), System.Windows.Forms.AnchorStyles)
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(406, 27)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(52, 25)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "ÊÝÚíá:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TTip
        '
        Me.TTip.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.TTip.ToolTipTitle = "Help"
        '
        'btnCalc
        '
        Me.btnCalc.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnCalc.Image = CType(resources.GetObject("btnCalc.Image"), System.Drawing.Image)
        Me.btnCalc.ImageSize = New System.Drawing.Size(44, 44)
        Me.btnCalc.Location = New System.Drawing.Point(6, 44)
        Me.btnCalc.Name = "btnCalc"
        Me.btnCalc.OnHoverImage = Nothing
        Me.btnCalc.OnHoverImageOffset = New System.Drawing.Point(0, 0)
        Me.btnCalc.Size = New System.Drawing.Size(54, 39)
        Me.btnCalc.TabIndex = 13
        Me.TTip.SetToolTip(Me.btnCalc, "الحاسبة")
        '
        'frmOfficeExpense
        '
        Me.AccessibleDescription = "testdescrip"
        Me.AccessibleName = "TESTnAME"
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(867, 646)
        Me.Controls.Add(Me.Panel2)
        Me.intDEFPageSize = 5
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "frmOfficeExpense"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.strSetScreenName = "مصروفات المكتب"
        Me.Text = "مصروفات المكتب"
        Me.Controls.SetChildIndex(Me.Guna2Panel1, 0)
        Me.Controls.SetChildIndex(Me.Panel2, 0)
        Me.Panel2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label2 As Label
    Friend WithEvents TTip As ToolTip
    Friend WithEvents Panel2 As Guna.UI2.WinForms.Guna2Panel
    Friend WithEvents CtrOfficeExpens1 As ctrOfficeExpens
    Friend WithEvents btnCalc As Guna.UI.WinForms.GunaImageButton
End Class
