<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class BaseForm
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
        Me.components = New System.ComponentModel.Container()
        Dim Animation3 As BunifuAnimatorNS.Animation = New BunifuAnimatorNS.Animation()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(BaseForm))
        Dim Animation4 As BunifuAnimatorNS.Animation = New BunifuAnimatorNS.Animation()
        Me.MoverDashboard = New Bunifu.Framework.UI.BunifuDragControl(Me.components)
        Me.MenuTop = New System.Windows.Forms.Panel()
        Me.Guna2Panel1 = New Guna.UI2.WinForms.Guna2Panel()
        Me.lblPageHeader = New System.Windows.Forms.Label()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.Restaurar = New System.Windows.Forms.PictureBox()
        Me.Minimizar = New System.Windows.Forms.PictureBox()
        Me.Maximizar = New System.Windows.Forms.PictureBox()
        Me.Salir = New System.Windows.Forms.PictureBox()
        Me.MenuSidebar = New System.Windows.Forms.PictureBox()
        Me.RadioPanelChart = New Bunifu.Framework.UI.BunifuElipse(Me.components)
        Me.AnimacionSidebarBack = New BunifuAnimatorNS.BunifuTransition(Me.components)
        Me.AnimacionSidebar = New BunifuAnimatorNS.BunifuTransition(Me.components)
        Me.CurvaSidebar = New Bunifu.Framework.UI.BunifuElipse(Me.components)
        Me.Temporizador = New System.Windows.Forms.Timer(Me.components)
        Me.TTipBaseForm = New System.Windows.Forms.ToolTip(Me.components)
        Me.BunifuBaseToolTip = New Bunifu.UI.WinForms.BunifuToolTip(Me.components)
        Me.MenuTop.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Restaurar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Minimizar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Maximizar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Salir, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MenuSidebar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MoverDashboard
        '
        Me.MoverDashboard.Fixed = True
        Me.MoverDashboard.Horizontal = True
        Me.MoverDashboard.TargetControl = Me.MenuTop
        Me.MoverDashboard.Vertical = True
        '
        'MenuTop
        '
        Me.MenuTop.BackColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(46, Byte), Integer))
        Me.MenuTop.Controls.Add(Me.lblPageHeader)
        Me.MenuTop.Controls.Add(Me.PictureBox2)
        Me.MenuTop.Controls.Add(Me.Restaurar)
        Me.MenuTop.Controls.Add(Me.Minimizar)
        Me.MenuTop.Controls.Add(Me.Maximizar)
        Me.MenuTop.Controls.Add(Me.Salir)
        Me.MenuTop.Controls.Add(Me.MenuSidebar)
        Me.AnimacionSidebarBack.SetDecoration(Me.MenuTop, BunifuAnimatorNS.DecorationType.None)
        Me.AnimacionSidebar.SetDecoration(Me.MenuTop, BunifuAnimatorNS.DecorationType.None)
        Me.MenuTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.MenuTop.Location = New System.Drawing.Point(0, 0)
        Me.MenuTop.Margin = New System.Windows.Forms.Padding(4)
        Me.MenuTop.Name = "MenuTop"
        Me.MenuTop.Size = New System.Drawing.Size(931, 117)
        Me.MenuTop.TabIndex = 3
        Me.BunifuBaseToolTip.SetToolTip(Me.MenuTop, "")
        Me.BunifuBaseToolTip.SetToolTipIcon(Me.MenuTop, Nothing)
        Me.BunifuBaseToolTip.SetToolTipTitle(Me.MenuTop, "")
        '
        'lblPageHeader
        '
        Me.lblPageHeader.AutoSize = True
        Me.AnimacionSidebar.SetDecoration(Me.lblPageHeader, BunifuAnimatorNS.DecorationType.None)
        Me.AnimacionSidebarBack.SetDecoration(Me.lblPageHeader, BunifuAnimatorNS.DecorationType.None)
        Me.lblPageHeader.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPageHeader.ForeColor = System.Drawing.Color.White
        Me.lblPageHeader.Location = New System.Drawing.Point(650, 57)
        Me.lblPageHeader.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPageHeader.Name = "lblPageHeader"
        Me.lblPageHeader.Size = New System.Drawing.Size(177, 30)
        Me.lblPageHeader.TabIndex = 7
        Me.lblPageHeader.Text = "DASHBOARD"
        Me.BunifuBaseToolTip.SetToolTip(Me.lblPageHeader, "")
        Me.BunifuBaseToolTip.SetToolTipIcon(Me.lblPageHeader, Nothing)
        Me.BunifuBaseToolTip.SetToolTipTitle(Me.lblPageHeader, "")
        '
        'PictureBox2
        '
        Me.AnimacionSidebar.SetDecoration(Me.PictureBox2, BunifuAnimatorNS.DecorationType.None)
        Me.AnimacionSidebarBack.SetDecoration(Me.PictureBox2, BunifuAnimatorNS.DecorationType.None)
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(183, 43)
        Me.PictureBox2.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(45, 44)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2.TabIndex = 6
        Me.PictureBox2.TabStop = False
        Me.BunifuBaseToolTip.SetToolTip(Me.PictureBox2, "")
        Me.BunifuBaseToolTip.SetToolTipIcon(Me.PictureBox2, Nothing)
        Me.BunifuBaseToolTip.SetToolTipTitle(Me.PictureBox2, "")
        '
        'Restaurar
        '
        Me.AnimacionSidebar.SetDecoration(Me.Restaurar, BunifuAnimatorNS.DecorationType.None)
        Me.AnimacionSidebarBack.SetDecoration(Me.Restaurar, BunifuAnimatorNS.DecorationType.None)
        Me.Restaurar.Image = CType(resources.GetObject("Restaurar.Image"), System.Drawing.Image)
        Me.Restaurar.Location = New System.Drawing.Point(77, 43)
        Me.Restaurar.Margin = New System.Windows.Forms.Padding(4)
        Me.Restaurar.Name = "Restaurar"
        Me.Restaurar.Size = New System.Drawing.Size(45, 44)
        Me.Restaurar.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Restaurar.TabIndex = 5
        Me.Restaurar.TabStop = False
        Me.BunifuBaseToolTip.SetToolTip(Me.Restaurar, "")
        Me.BunifuBaseToolTip.SetToolTipIcon(Me.Restaurar, Nothing)
        Me.BunifuBaseToolTip.SetToolTipTitle(Me.Restaurar, "")
        Me.Restaurar.Visible = False
        '
        'Minimizar
        '
        Me.AnimacionSidebar.SetDecoration(Me.Minimizar, BunifuAnimatorNS.DecorationType.None)
        Me.AnimacionSidebarBack.SetDecoration(Me.Minimizar, BunifuAnimatorNS.DecorationType.None)
        Me.Minimizar.Image = CType(resources.GetObject("Minimizar.Image"), System.Drawing.Image)
        Me.Minimizar.Location = New System.Drawing.Point(130, 43)
        Me.Minimizar.Margin = New System.Windows.Forms.Padding(4)
        Me.Minimizar.Name = "Minimizar"
        Me.Minimizar.Size = New System.Drawing.Size(45, 44)
        Me.Minimizar.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Minimizar.TabIndex = 4
        Me.Minimizar.TabStop = False
        Me.BunifuBaseToolTip.SetToolTip(Me.Minimizar, "Minimize")
        Me.BunifuBaseToolTip.SetToolTipIcon(Me.Minimizar, Nothing)
        Me.BunifuBaseToolTip.SetToolTipTitle(Me.Minimizar, "")
        '
        'Maximizar
        '
        Me.AnimacionSidebar.SetDecoration(Me.Maximizar, BunifuAnimatorNS.DecorationType.None)
        Me.AnimacionSidebarBack.SetDecoration(Me.Maximizar, BunifuAnimatorNS.DecorationType.None)
        Me.Maximizar.Image = CType(resources.GetObject("Maximizar.Image"), System.Drawing.Image)
        Me.Maximizar.Location = New System.Drawing.Point(77, 43)
        Me.Maximizar.Margin = New System.Windows.Forms.Padding(4)
        Me.Maximizar.Name = "Maximizar"
        Me.Maximizar.Size = New System.Drawing.Size(45, 44)
        Me.Maximizar.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Maximizar.TabIndex = 3
        Me.Maximizar.TabStop = False
        Me.BunifuBaseToolTip.SetToolTip(Me.Maximizar, "")
        Me.BunifuBaseToolTip.SetToolTipIcon(Me.Maximizar, Nothing)
        Me.BunifuBaseToolTip.SetToolTipTitle(Me.Maximizar, "")
        '
        'Salir
        '
        Me.AnimacionSidebar.SetDecoration(Me.Salir, BunifuAnimatorNS.DecorationType.None)
        Me.AnimacionSidebarBack.SetDecoration(Me.Salir, BunifuAnimatorNS.DecorationType.None)
        Me.Salir.Image = CType(resources.GetObject("Salir.Image"), System.Drawing.Image)
        Me.Salir.Location = New System.Drawing.Point(24, 43)
        Me.Salir.Margin = New System.Windows.Forms.Padding(4)
        Me.Salir.Name = "Salir"
        Me.Salir.Size = New System.Drawing.Size(45, 44)
        Me.Salir.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Salir.TabIndex = 2
        Me.Salir.TabStop = False
        Me.BunifuBaseToolTip.SetToolTip(Me.Salir, "Close")
        Me.BunifuBaseToolTip.SetToolTipIcon(Me.Salir, Nothing)
        Me.BunifuBaseToolTip.SetToolTipTitle(Me.Salir, "")
        '
        'MenuSidebar
        '
        Me.AnimacionSidebar.SetDecoration(Me.MenuSidebar, BunifuAnimatorNS.DecorationType.None)
        Me.AnimacionSidebarBack.SetDecoration(Me.MenuSidebar, BunifuAnimatorNS.DecorationType.None)
        Me.MenuSidebar.Image = CType(resources.GetObject("MenuSidebar.Image"), System.Drawing.Image)
        Me.MenuSidebar.Location = New System.Drawing.Point(847, 43)
        Me.MenuSidebar.Margin = New System.Windows.Forms.Padding(4)
        Me.MenuSidebar.Name = "MenuSidebar"
        Me.MenuSidebar.Size = New System.Drawing.Size(45, 44)
        Me.MenuSidebar.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.MenuSidebar.TabIndex = 0
        Me.MenuSidebar.TabStop = False
        Me.BunifuBaseToolTip.SetToolTip(Me.MenuSidebar, "")
        Me.BunifuBaseToolTip.SetToolTipIcon(Me.MenuSidebar, Nothing)
        Me.BunifuBaseToolTip.SetToolTipTitle(Me.MenuSidebar, "")
        '
        'RadioPanelChart
        '
        Me.RadioPanelChart.ElipseRadius = 7
        Me.RadioPanelChart.TargetControl = Me
        '
        'AnimacionSidebarBack
        '
        Me.AnimacionSidebarBack.AnimationType = BunifuAnimatorNS.AnimationType.HorizSlide
        Me.AnimacionSidebarBack.Cursor = Nothing
        Animation3.AnimateOnlyDifferences = True
        Animation3.BlindCoeff = CType(resources.GetObject("Animation3.BlindCoeff"), System.Drawing.PointF)
        Animation3.LeafCoeff = 0!
        Animation3.MaxTime = 1.0!
        Animation3.MinTime = 0!
        Animation3.MosaicCoeff = CType(resources.GetObject("Animation3.MosaicCoeff"), System.Drawing.PointF)
        Animation3.MosaicShift = CType(resources.GetObject("Animation3.MosaicShift"), System.Drawing.PointF)
        Animation3.MosaicSize = 0
        Animation3.Padding = New System.Windows.Forms.Padding(0)
        Animation3.RotateCoeff = 0!
        Animation3.RotateLimit = 0!
        Animation3.ScaleCoeff = CType(resources.GetObject("Animation3.ScaleCoeff"), System.Drawing.PointF)
        Animation3.SlideCoeff = CType(resources.GetObject("Animation3.SlideCoeff"), System.Drawing.PointF)
        Animation3.TimeCoeff = 0!
        Animation3.TransparencyCoeff = 0!
        Me.AnimacionSidebarBack.DefaultAnimation = Animation3
        '
        'AnimacionSidebar
        '
        Me.AnimacionSidebar.AnimationType = BunifuAnimatorNS.AnimationType.Particles
        Me.AnimacionSidebar.Cursor = Nothing
        Animation4.AnimateOnlyDifferences = True
        Animation4.BlindCoeff = CType(resources.GetObject("Animation4.BlindCoeff"), System.Drawing.PointF)
        Animation4.LeafCoeff = 0!
        Animation4.MaxTime = 1.0!
        Animation4.MinTime = 0!
        Animation4.MosaicCoeff = CType(resources.GetObject("Animation4.MosaicCoeff"), System.Drawing.PointF)
        Animation4.MosaicShift = CType(resources.GetObject("Animation4.MosaicShift"), System.Drawing.PointF)
        Animation4.MosaicSize = 1
        Animation4.Padding = New System.Windows.Forms.Padding(100, 50, 100, 150)
        Animation4.RotateCoeff = 0!
        Animation4.RotateLimit = 0!
        Animation4.ScaleCoeff = CType(resources.GetObject("Animation4.ScaleCoeff"), System.Drawing.PointF)
        Animation4.SlideCoeff = CType(resources.GetObject("Animation4.SlideCoeff"), System.Drawing.PointF)
        Animation4.TimeCoeff = 2.0!
        Animation4.TransparencyCoeff = 0!
        Me.AnimacionSidebar.DefaultAnimation = Animation4
        '
        'CurvaSidebar
        '
        Me.CurvaSidebar.ElipseRadius = 7
        Me.CurvaSidebar.TargetControl = Me
        '
        'Temporizador
        '
        Me.Temporizador.Enabled = True
        '
        'TTipBaseForm
        '
        Me.TTipBaseForm.AutomaticDelay = 1000
        Me.TTipBaseForm.OwnerDraw = True
        Me.TTipBaseForm.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.TTipBaseForm.ToolTipTitle = "Help"
        '
        'BunifuBaseToolTip
        '
        Me.BunifuBaseToolTip.Active = True
        Me.BunifuBaseToolTip.AlignTextWithTitle = False
        Me.BunifuBaseToolTip.AllowAutoClose = False
        Me.BunifuBaseToolTip.AllowFading = True
        Me.BunifuBaseToolTip.AutoCloseDuration = 5000
        Me.BunifuBaseToolTip.BackColor = System.Drawing.SystemColors.Control
        Me.BunifuBaseToolTip.BorderColor = System.Drawing.Color.DarkRed
        Me.BunifuBaseToolTip.ClickToShowDisplayControl = False
        Me.BunifuBaseToolTip.ConvertNewlinesToBreakTags = True
        Me.BunifuBaseToolTip.DisplayControl = Nothing
        Me.BunifuBaseToolTip.EntryAnimationSpeed = 350
        Me.BunifuBaseToolTip.ExitAnimationSpeed = 200
        Me.BunifuBaseToolTip.GenerateAutoCloseDuration = False
        Me.BunifuBaseToolTip.IconMargin = 6
        Me.BunifuBaseToolTip.InitialDelay = 0
        Me.BunifuBaseToolTip.Name = "BunifuBaseToolTip"
        Me.BunifuBaseToolTip.Opacity = 1.0R
        Me.BunifuBaseToolTip.OverrideToolTipTitles = False
        Me.BunifuBaseToolTip.Padding = New System.Windows.Forms.Padding(10)
        Me.BunifuBaseToolTip.ReshowDelay = 100
        Me.BunifuBaseToolTip.ShowAlways = True
        Me.BunifuBaseToolTip.ShowBorders = True
        Me.BunifuBaseToolTip.ShowIcons = True
        Me.BunifuBaseToolTip.ShowShadows = True
        Me.BunifuBaseToolTip.Tag = Nothing
        Me.BunifuBaseToolTip.TextFont = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.BunifuBaseToolTip.TextForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BunifuBaseToolTip.TextMargin = 2
        Me.BunifuBaseToolTip.TitleFont = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.BunifuBaseToolTip.TitleForeColor = System.Drawing.Color.Black
        Me.BunifuBaseToolTip.ToolTipPosition = New System.Drawing.Point(0, 0)
        Me.BunifuBaseToolTip.ToolTipTitle = Nothing
        '
        'BaseForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 19.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(931, 616)
        'Guna2Panel1: the body under the header, which the forms fill
        Me.Guna2Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Guna2Panel1.Name = "Guna2Panel1"
        Me.Controls.Add(Me.Guna2Panel1)
        Me.Controls.Add(Me.MenuTop)
        Me.AnimacionSidebar.SetDecoration(Me, BunifuAnimatorNS.DecorationType.None)
        Me.AnimacionSidebarBack.SetDecoration(Me, BunifuAnimatorNS.DecorationType.None)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "BaseForm"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.RightToLeftLayout = True
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Dashboard"
        Me.MenuTop.ResumeLayout(False)
        Me.MenuTop.PerformLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Restaurar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Minimizar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Maximizar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Salir, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MenuSidebar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Private WithEvents Restaurar As PictureBox
    Private WithEvents AnimacionSidebarBack As BunifuAnimatorNS.BunifuTransition
    Private WithEvents AnimacionSidebar As BunifuAnimatorNS.BunifuTransition
    Private WithEvents Minimizar As PictureBox
    Private WithEvents Maximizar As PictureBox
    Private WithEvents Salir As PictureBox
    Private WithEvents MenuSidebar As PictureBox
    Private WithEvents RadioPanelChart As Bunifu.Framework.UI.BunifuElipse
    Private WithEvents CurvaSidebar As Bunifu.Framework.UI.BunifuElipse
    Private WithEvents Temporizador As Timer
    Private WithEvents PictureBox2 As PictureBox
    Friend WithEvents BunifuBaseToolTip As Bunifu.UI.WinForms.BunifuToolTip
    Friend WithEvents TTipBaseForm As ToolTip
    Friend WithEvents Guna2Panel1 As Guna.UI2.WinForms.Guna2Panel
    Public WithEvents MenuTop As Panel
    Private WithEvents lblPageHeader As Label
    Private WithEvents MoverDashboard As Bunifu.Framework.UI.BunifuDragControl
End Class
