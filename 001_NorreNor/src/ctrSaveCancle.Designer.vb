<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class ctrSaveCancle
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ctrSaveCancle))
        Dim BorderEdges5 As Bunifu.UI.WinForms.BunifuButton.BunifuButton.BorderEdges = New Bunifu.UI.WinForms.BunifuButton.BunifuButton.BorderEdges()
        Dim StateProperties13 As Bunifu.UI.WinForms.BunifuButton.BunifuButton.StateProperties = New Bunifu.UI.WinForms.BunifuButton.BunifuButton.StateProperties()
        Dim StateProperties14 As Bunifu.UI.WinForms.BunifuButton.BunifuButton.StateProperties = New Bunifu.UI.WinForms.BunifuButton.BunifuButton.StateProperties()
        Dim BorderEdges6 As Bunifu.UI.WinForms.BunifuButton.BunifuButton.BorderEdges = New Bunifu.UI.WinForms.BunifuButton.BunifuButton.BorderEdges()
        Dim StateProperties15 As Bunifu.UI.WinForms.BunifuButton.BunifuButton.StateProperties = New Bunifu.UI.WinForms.BunifuButton.BunifuButton.StateProperties()
        Dim StateProperties16 As Bunifu.UI.WinForms.BunifuButton.BunifuButton.StateProperties = New Bunifu.UI.WinForms.BunifuButton.BunifuButton.StateProperties()
        Me.tblSaveCancel = New System.Windows.Forms.TableLayoutPanel()
        Me.btnSave = New Bunifu.UI.WinForms.BunifuButton.BunifuButton()
        Me.btnCancle = New Bunifu.UI.WinForms.BunifuButton.BunifuButton()
        Me.tblSaveCancel.SuspendLayout()
        Me.SuspendLayout()
        '
        'tblSaveCancel
        '
        Me.tblSaveCancel.ColumnCount = 2
        Me.tblSaveCancel.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tblSaveCancel.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tblSaveCancel.Controls.Add(Me.btnSave, 0, 0)
        Me.tblSaveCancel.Controls.Add(Me.btnCancle, 1, 0)
        Me.tblSaveCancel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tblSaveCancel.Location = New System.Drawing.Point(0, 0)
        Me.tblSaveCancel.Name = "tblSaveCancel"
        Me.tblSaveCancel.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.tblSaveCancel.RowCount = 1
        Me.tblSaveCancel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tblSaveCancel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.tblSaveCancel.Size = New System.Drawing.Size(130, 30)
        Me.tblSaveCancel.TabIndex = 0
        '
        'btnSave
        '
        Me.btnSave.AllowToggling = False
        Me.btnSave.AnimationSpeed = 200
        Me.btnSave.AutoGenerateColors = False
        Me.btnSave.BackColor = System.Drawing.Color.Transparent
        Me.btnSave.BackColor1 = System.Drawing.Color.SeaGreen
        Me.btnSave.BackgroundImage = CType(resources.GetObject("btnSave.BackgroundImage"), System.Drawing.Image)
        Me.btnSave.BorderStyle = Bunifu.UI.WinForms.BunifuButton.BunifuButton.BorderStyles.Solid
        Me.btnSave.ButtonText = "حفظ"
        Me.btnSave.ButtonTextMarginLeft = 0
        Me.btnSave.ColorContrastOnClick = 45
        Me.btnSave.ColorContrastOnHover = 45
        Me.btnSave.Cursor = System.Windows.Forms.Cursors.Hand
        BorderEdges5.BottomLeft = True
        BorderEdges5.BottomRight = True
        BorderEdges5.TopLeft = True
        BorderEdges5.TopRight = True
        Me.btnSave.CustomizableEdges = BorderEdges5
        Me.btnSave.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnSave.DisabledBorderColor = System.Drawing.Color.Empty
        Me.btnSave.DisabledFillColor = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnSave.DisabledForecolor = System.Drawing.Color.FromArgb(CType(CType(168, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(168, Byte), Integer))
        Me.btnSave.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnSave.FocusState = Bunifu.UI.WinForms.BunifuButton.BunifuButton.ButtonStates.Pressed
        Me.btnSave.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSave.ForeColor = System.Drawing.Color.White
        Me.btnSave.IconLeftCursor = System.Windows.Forms.Cursors.Hand
        Me.btnSave.IconMarginLeft = 11
        Me.btnSave.IconPadding = 10
        Me.btnSave.IconRightCursor = System.Windows.Forms.Cursors.Hand
        Me.btnSave.IdleBorderColor = System.Drawing.Color.SeaGreen
        Me.btnSave.IdleBorderRadius = 3
        Me.btnSave.IdleBorderThickness = 1
        Me.btnSave.IdleFillColor = System.Drawing.Color.SeaGreen
        Me.btnSave.IdleIconLeftImage = Nothing
        Me.btnSave.IdleIconRightImage = Nothing
        Me.btnSave.IndicateFocus = False
        Me.btnSave.Location = New System.Drawing.Point(67, 2)
        Me.btnSave.Margin = New System.Windows.Forms.Padding(2)
        Me.btnSave.Name = "btnSave"
        StateProperties13.BorderColor = System.Drawing.Color.Silver
        StateProperties13.BorderRadius = 3
        StateProperties13.BorderStyle = Bunifu.UI.WinForms.BunifuButton.BunifuButton.BorderStyles.Solid
        StateProperties13.BorderThickness = 1
        StateProperties13.FillColor = System.Drawing.Color.DarkGreen
        StateProperties13.ForeColor = System.Drawing.Color.White
        StateProperties13.IconLeftImage = Nothing
        StateProperties13.IconRightImage = Nothing
        Me.btnSave.onHoverState = StateProperties13
        StateProperties14.BorderColor = System.Drawing.Color.DarkSlateGray
        StateProperties14.BorderRadius = 3
        StateProperties14.BorderStyle = Bunifu.UI.WinForms.BunifuButton.BunifuButton.BorderStyles.Solid
        StateProperties14.BorderThickness = 1
        StateProperties14.FillColor = System.Drawing.Color.DarkGreen
        StateProperties14.ForeColor = System.Drawing.Color.White
        StateProperties14.IconLeftImage = Nothing
        StateProperties14.IconRightImage = Nothing
        Me.btnSave.OnPressedState = StateProperties14
        Me.btnSave.Size = New System.Drawing.Size(61, 26)
        Me.btnSave.TabIndex = 9
        Me.btnSave.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnSave.TextMarginLeft = 0
        Me.btnSave.UseDefaultRadiusAndThickness = True
        '
        'btnCancle
        '
        Me.btnCancle.AllowToggling = False
        Me.btnCancle.AnimationSpeed = 200
        Me.btnCancle.AutoGenerateColors = False
        Me.btnCancle.BackColor = System.Drawing.Color.Transparent
        Me.btnCancle.BackColor1 = System.Drawing.Color.OrangeRed
        Me.btnCancle.BackgroundImage = CType(resources.GetObject("btnCancle.BackgroundImage"), System.Drawing.Image)
        Me.btnCancle.BorderStyle = Bunifu.UI.WinForms.BunifuButton.BunifuButton.BorderStyles.Solid
        Me.btnCancle.ButtonText = "إلغاء"
        Me.btnCancle.ButtonTextMarginLeft = 0
        Me.btnCancle.ColorContrastOnClick = 45
        Me.btnCancle.ColorContrastOnHover = 45
        Me.btnCancle.Cursor = System.Windows.Forms.Cursors.Hand
        BorderEdges6.BottomLeft = True
        BorderEdges6.BottomRight = True
        BorderEdges6.TopLeft = True
        BorderEdges6.TopRight = True
        Me.btnCancle.CustomizableEdges = BorderEdges6
        Me.btnCancle.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnCancle.DisabledBorderColor = System.Drawing.Color.Empty
        Me.btnCancle.DisabledFillColor = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnCancle.DisabledForecolor = System.Drawing.Color.FromArgb(CType(CType(168, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(168, Byte), Integer))
        Me.btnCancle.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnCancle.FocusState = Bunifu.UI.WinForms.BunifuButton.BunifuButton.ButtonStates.Pressed
        Me.btnCancle.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancle.ForeColor = System.Drawing.Color.White
        Me.btnCancle.IconLeftCursor = System.Windows.Forms.Cursors.Hand
        Me.btnCancle.IconMarginLeft = 11
        Me.btnCancle.IconPadding = 10
        Me.btnCancle.IconRightCursor = System.Windows.Forms.Cursors.Hand
        Me.btnCancle.IdleBorderColor = System.Drawing.Color.OrangeRed
        Me.btnCancle.IdleBorderRadius = 3
        Me.btnCancle.IdleBorderThickness = 1
        Me.btnCancle.IdleFillColor = System.Drawing.Color.OrangeRed
        Me.btnCancle.IdleIconLeftImage = Nothing
        Me.btnCancle.IdleIconRightImage = Nothing
        Me.btnCancle.IndicateFocus = False
        Me.btnCancle.Location = New System.Drawing.Point(2, 2)
        Me.btnCancle.Margin = New System.Windows.Forms.Padding(2)
        Me.btnCancle.Name = "btnCancle"
        StateProperties15.BorderColor = System.Drawing.Color.Silver
        StateProperties15.BorderRadius = 3
        StateProperties15.BorderStyle = Bunifu.UI.WinForms.BunifuButton.BunifuButton.BorderStyles.Solid
        StateProperties15.BorderThickness = 1
        StateProperties15.FillColor = System.Drawing.Color.Tomato
        StateProperties15.ForeColor = System.Drawing.Color.White
        StateProperties15.IconLeftImage = Nothing
        StateProperties15.IconRightImage = Nothing
        Me.btnCancle.onHoverState = StateProperties15
        StateProperties16.BorderColor = System.Drawing.Color.Silver
        StateProperties16.BorderRadius = 3
        StateProperties16.BorderStyle = Bunifu.UI.WinForms.BunifuButton.BunifuButton.BorderStyles.Solid
        StateProperties16.BorderThickness = 1
        StateProperties16.FillColor = System.Drawing.Color.Tomato
        StateProperties16.ForeColor = System.Drawing.Color.White
        StateProperties16.IconLeftImage = Nothing
        StateProperties16.IconRightImage = Nothing
        Me.btnCancle.OnPressedState = StateProperties16
        Me.btnCancle.Size = New System.Drawing.Size(61, 26)
        Me.btnCancle.TabIndex = 10
        Me.btnCancle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnCancle.TextMarginLeft = 0
        Me.btnCancle.UseDefaultRadiusAndThickness = True
        '
        'ctrSaveCancle
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.tblSaveCancel)
        Me.Name = "ctrSaveCancle"
        Me.Size = New System.Drawing.Size(130, 30)
        Me.tblSaveCancel.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents tblSaveCancel As TableLayoutPanel
    Friend WithEvents btnSave As Bunifu.UI.WinForms.BunifuButton.BunifuButton
    Friend WithEvents btnCancle As Bunifu.UI.WinForms.BunifuButton.BunifuButton
End Class
