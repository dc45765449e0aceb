<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UC_Fav
    Inherits Global.NorreNor.UC_Base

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
        Dim ActiveStateCollection1 As Syncfusion.Windows.Forms.Tools.ActiveStateCollection = New Syncfusion.Windows.Forms.Tools.ActiveStateCollection()
        Dim InactiveStateCollection1 As Syncfusion.Windows.Forms.Tools.InactiveStateCollection = New Syncfusion.Windows.Forms.Tools.InactiveStateCollection()
        Dim SliderCollection1 As Syncfusion.Windows.Forms.Tools.SliderCollection = New Syncfusion.Windows.Forms.Tools.SliderCollection()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(UC_Fav))
        Me.tglFav = New Syncfusion.Windows.Forms.Tools.ToggleButton()
        Me.btnUP_Money = New Bunifu.Framework.UI.BunifuImageButton()
        CType(Me.tglFav, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnUP_Money, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'tglFav
        '
        ActiveStateCollection1.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        ActiveStateCollection1.BorderColor = System.Drawing.Color.Green
        ActiveStateCollection1.ForeColor = System.Drawing.Color.DarkSlateGray
        ActiveStateCollection1.HoverColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        ActiveStateCollection1.Text = "FAV"
        Me.tglFav.ActiveState = ActiveStateCollection1
        Me.tglFav.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tglFav.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.tglFav.ForeColor = System.Drawing.Color.Black
        InactiveStateCollection1.Text = "Add"
        Me.tglFav.InactiveState = InactiveStateCollection1
        Me.tglFav.Location = New System.Drawing.Point(0, 0)
        Me.tglFav.MinimumSize = New System.Drawing.Size(46, 20)
        Me.tglFav.Name = "tglFav"
        Me.tglFav.Size = New System.Drawing.Size(60, 27)
        SliderCollection1.Width = 10
        Me.tglFav.Slider = SliderCollection1
        Me.tglFav.TabIndex = 75
        Me.tglFav.Text = "ToggleButton1"
        '
        'btnUP_Money
        '
        Me.btnUP_Money.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnUP_Money.BackColor = System.Drawing.Color.Transparent
        Me.btnUP_Money.Image = CType(resources.GetObject("btnUP_Money.Image"), System.Drawing.Image)
        Me.btnUP_Money.ImageActive = Nothing
        Me.btnUP_Money.Location = New System.Drawing.Point(44, 3)
        Me.btnUP_Money.Name = "btnUP_Money"
        Me.btnUP_Money.Size = New System.Drawing.Size(16, 16)
        Me.btnUP_Money.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.btnUP_Money.TabIndex = 76
        Me.btnUP_Money.TabStop = False
        Me.btnUP_Money.Visible = False
        Me.btnUP_Money.Zoom = 10
        '
        'UC_Fav
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.Controls.Add(Me.btnUP_Money)
        Me.Controls.Add(Me.tglFav)
        Me.Name = "UC_Fav"
        Me.Size = New System.Drawing.Size(60, 27)
        CType(Me.tglFav, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnUP_Money, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents tglFav As Syncfusion.Windows.Forms.Tools.ToggleButton
    Friend WithEvents btnUP_Money As Bunifu.Framework.UI.BunifuImageButton
End Class
