<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UC_AlertHubTitle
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
        Me.components = New System.ComponentModel.Container()
        Dim TextItem1 As Syncfusion.Windows.Forms.Tools.TextItem = New Syncfusion.Windows.Forms.Tools.TextItem()
        Dim TextItem2 As Syncfusion.Windows.Forms.Tools.TextItem = New Syncfusion.Windows.Forms.Tools.TextItem()
        Dim TextItem3 As Syncfusion.Windows.Forms.Tools.TextItem = New Syncfusion.Windows.Forms.Tools.TextItem()
        Dim TextItem4 As Syncfusion.Windows.Forms.Tools.TextItem = New Syncfusion.Windows.Forms.Tools.TextItem()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(UC_AlertHubTitle))
        Me.HubTile1 = New Syncfusion.Windows.Forms.Tools.HubTile()
        Me.ImageListAdv1 = New Syncfusion.Windows.Forms.Tools.ImageListAdv(Me.components)
        Me.pnlMybnt = New System.Windows.Forms.Panel()
        Me.btnAddEvent = New Guna.UI.WinForms.GunaButton()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.btnGetAll = New Guna.UI.WinForms.GunaButton()
        Me.CtrLabel1 = New NorreNor.ctrLabel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.lblTotal = New NorreNor.ctrLabel()
        Me.FlowLayoutPanel1 = New System.Windows.Forms.FlowLayoutPanel()
        Me.pnlMybnt.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.FlowLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'HubTile1
        '
        Me.HubTile1.BackColor = System.Drawing.Color.DeepSkyBlue
        TextItem1.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.World, CType(0, Byte))
        TextItem1.HubTile = Me.HubTile1
        Me.HubTile1.Banner = TextItem1
        TextItem2.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.World, CType(0, Byte))
        TextItem2.HubTile = Me.HubTile1
        Me.HubTile1.Body = TextItem2
        Me.HubTile1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.HubTile1.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.World, CType(0, Byte))
        TextItem3.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.World, CType(0, Byte))
        TextItem3.HubTile = Me.HubTile1
        TextItem3.Text = "-----"
        Me.HubTile1.Footer = TextItem3
        Me.HubTile1.ImageListAdv = Me.ImageListAdv1
        Me.HubTile1.Location = New System.Drawing.Point(1, 22)
        Me.HubTile1.Margin = New System.Windows.Forms.Padding(1)
        Me.HubTile1.MinimumSize = New System.Drawing.Size(100, 100)
        Me.HubTile1.Name = "HubTile1"
        Me.HubTile1.Size = New System.Drawing.Size(153, 100)
        Me.HubTile1.TabIndex = 0
        TextItem4.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TextItem4.HubTile = Me.HubTile1
        TextItem4.Text = "-----"
        Me.HubTile1.Title = TextItem4
        '
        'ImageListAdv1
        '
        Me.ImageListAdv1.Images.AddRange(New System.Drawing.Image() {CType(resources.GetObject("ImageListAdv1.Images"), System.Drawing.Image), CType(resources.GetObject("ImageListAdv1.Images1"), System.Drawing.Image), CType(resources.GetObject("ImageListAdv1.Images2"), System.Drawing.Image)})
        '
        'pnlMybnt
        '
        Me.pnlMybnt.BackColor = System.Drawing.Color.White
        Me.pnlMybnt.Controls.Add(Me.btnAddEvent)
        Me.pnlMybnt.Location = New System.Drawing.Point(3, 3)
        Me.pnlMybnt.Name = "pnlMybnt"
        Me.pnlMybnt.Size = New System.Drawing.Size(40, 28)
        Me.pnlMybnt.TabIndex = 72
        '
        'btnAddEvent
        '
        Me.btnAddEvent.Animated = True
        Me.btnAddEvent.AnimationHoverSpeed = 0.07!
        Me.btnAddEvent.AnimationSpeed = 0.03!
        Me.btnAddEvent.BackColor = System.Drawing.Color.Transparent
        Me.btnAddEvent.BaseColor = System.Drawing.Color.White
        Me.btnAddEvent.BorderColor = System.Drawing.Color.FromArgb(CType(CType(72, Byte), Integer), CType(CType(116, Byte), Integer), CType(CType(163, Byte), Integer))
        Me.btnAddEvent.BorderSize = 1
        Me.btnAddEvent.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnAddEvent.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnAddEvent.FocusedColor = System.Drawing.Color.Empty
        Me.btnAddEvent.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAddEvent.ForeColor = System.Drawing.Color.FromArgb(CType(CType(72, Byte), Integer), CType(CType(116, Byte), Integer), CType(CType(163, Byte), Integer))
        Me.btnAddEvent.Image = CType(resources.GetObject("btnAddEvent.Image"), System.Drawing.Image)
        Me.btnAddEvent.ImageSize = New System.Drawing.Size(20, 20)
        Me.btnAddEvent.Location = New System.Drawing.Point(0, 0)
        Me.btnAddEvent.Name = "btnAddEvent"
        Me.btnAddEvent.OnHoverBaseColor = System.Drawing.Color.White
        Me.btnAddEvent.OnHoverBorderColor = System.Drawing.Color.DarkGoldenrod
        Me.btnAddEvent.OnHoverForeColor = System.Drawing.Color.White
        Me.btnAddEvent.OnHoverImage = Nothing
        Me.btnAddEvent.OnPressedColor = System.Drawing.Color.Black
        Me.btnAddEvent.Radius = 2
        Me.btnAddEvent.Size = New System.Drawing.Size(40, 28)
        Me.btnAddEvent.TabIndex = 72
        Me.btnAddEvent.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.Controls.Add(Me.btnGetAll)
        Me.Panel1.Location = New System.Drawing.Point(3, 37)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(40, 28)
        Me.Panel1.TabIndex = 72
        '
        'btnGetAll
        '
        Me.btnGetAll.Animated = True
        Me.btnGetAll.AnimationHoverSpeed = 0.07!
        Me.btnGetAll.AnimationSpeed = 0.03!
        Me.btnGetAll.BackColor = System.Drawing.Color.Transparent
        Me.btnGetAll.BaseColor = System.Drawing.Color.White
        Me.btnGetAll.BorderColor = System.Drawing.Color.FromArgb(CType(CType(72, Byte), Integer), CType(CType(116, Byte), Integer), CType(CType(163, Byte), Integer))
        Me.btnGetAll.BorderSize = 1
        Me.btnGetAll.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnGetAll.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnGetAll.FocusedColor = System.Drawing.Color.Empty
        Me.btnGetAll.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnGetAll.ForeColor = System.Drawing.Color.FromArgb(CType(CType(72, Byte), Integer), CType(CType(116, Byte), Integer), CType(CType(163, Byte), Integer))
        Me.btnGetAll.Image = CType(resources.GetObject("btnGetAll.Image"), System.Drawing.Image)
        Me.btnGetAll.ImageSize = New System.Drawing.Size(20, 20)
        Me.btnGetAll.Location = New System.Drawing.Point(0, 0)
        Me.btnGetAll.Name = "btnGetAll"
        Me.btnGetAll.OnHoverBaseColor = System.Drawing.Color.White
        Me.btnGetAll.OnHoverBorderColor = System.Drawing.Color.DarkGoldenrod
        Me.btnGetAll.OnHoverForeColor = System.Drawing.Color.White
        Me.btnGetAll.OnHoverImage = Nothing
        Me.btnGetAll.OnPressedColor = System.Drawing.Color.Black
        Me.btnGetAll.Radius = 2
        Me.btnGetAll.Size = New System.Drawing.Size(40, 28)
        Me.btnGetAll.TabIndex = 72
        Me.btnGetAll.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'CtrLabel1
        '
        Me.CtrLabel1.AutoSize = True
        Me.CtrLabel1.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CtrLabel1.Location = New System.Drawing.Point(28, 0)
        Me.CtrLabel1.Name = "CtrLabel1"
        Me.CtrLabel1.Required = False
        Me.CtrLabel1.Size = New System.Drawing.Size(124, 16)
        Me.CtrLabel1.TabIndex = 73
        Me.CtrLabel1.Text = "Last three Events"
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.TableLayoutPanel1)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(46, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(155, 148)
        Me.Panel2.TabIndex = 74
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 1
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.HubTile1, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.CtrLabel1, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.lblTotal, 0, 2)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 3
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 17.21854!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 82.78146!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(155, 148)
        Me.TableLayoutPanel1.TabIndex = 74
        '
        'lblTotal
        '
        Me.lblTotal.AutoSize = True
        Me.lblTotal.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotal.Location = New System.Drawing.Point(104, 121)
        Me.lblTotal.Name = "lblTotal"
        Me.lblTotal.Required = False
        Me.lblTotal.Size = New System.Drawing.Size(48, 16)
        Me.lblTotal.TabIndex = 73
        Me.lblTotal.Text = "TOTAL"
        '
        'FlowLayoutPanel1
        '
        Me.FlowLayoutPanel1.Controls.Add(Me.pnlMybnt)
        Me.FlowLayoutPanel1.Controls.Add(Me.Panel1)
        Me.FlowLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Left
        Me.FlowLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.FlowLayoutPanel1.Name = "FlowLayoutPanel1"
        Me.FlowLayoutPanel1.Size = New System.Drawing.Size(46, 148)
        Me.FlowLayoutPanel1.TabIndex = 75
        '
        'UC_AlertHubTitle
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.FlowLayoutPanel1)
        Me.Name = "UC_AlertHubTitle"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Size = New System.Drawing.Size(201, 148)
        Me.pnlMybnt.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.FlowLayoutPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents ImageListAdv1 As Syncfusion.Windows.Forms.Tools.ImageListAdv
    Friend WithEvents pnlMybnt As Panel
    Friend WithEvents btnAddEvent As Guna.UI.WinForms.GunaButton
    Friend WithEvents Panel1 As Panel
    Friend WithEvents btnGetAll As Guna.UI.WinForms.GunaButton
    Friend WithEvents CtrLabel1 As ctrLabel
    Friend WithEvents HubTile1 As Syncfusion.Windows.Forms.Tools.HubTile
    Friend WithEvents Panel2 As Panel
    Friend WithEvents TableLayoutPanel1 As TableLayoutPanel
    Friend WithEvents lblTotal As ctrLabel
    Friend WithEvents FlowLayoutPanel1 As FlowLayoutPanel
End Class
