<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMessageBox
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMessageBox))
        Me.pnlButtom = New System.Windows.Forms.Panel()
        Me.btnStackTrace = New System.Windows.Forms.Button()
        Me.PicBoxMessageType = New System.Windows.Forms.PictureBox()
        Me.tblMessage = New System.Windows.Forms.TableLayoutPanel()
        Me.lblMessage = New System.Windows.Forms.Label()
        Me.imglstImages = New System.Windows.Forms.ImageList(Me.components)
        Me.lblCaption = New System.Windows.Forms.Label()
        Me.pnlTop = New System.Windows.Forms.Panel()
        Me.lblFormIdentity = New System.Windows.Forms.Label()
        Me.lblBaseHeader = New System.Windows.Forms.Label()
        Me.PicLogo = New System.Windows.Forms.PictureBox()
        Me.btnYes = New Guna.UI.WinForms.GunaGradientButton()
        Me.btnNo = New Guna.UI.WinForms.GunaGradientButton()
        Me.btnOk = New Guna.UI.WinForms.GunaGradientButton()
        Me.pnlButtom.SuspendLayout()
        CType(Me.PicBoxMessageType, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tblMessage.SuspendLayout()
        Me.pnlTop.SuspendLayout()
        CType(Me.PicLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnlButtom
        '
        Me.pnlButtom.BackColor = System.Drawing.Color.White
        Me.pnlButtom.Controls.Add(Me.btnOk)
        Me.pnlButtom.Controls.Add(Me.btnNo)
        Me.pnlButtom.Controls.Add(Me.btnYes)
        Me.pnlButtom.Controls.Add(Me.btnStackTrace)
        Me.pnlButtom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlButtom.Location = New System.Drawing.Point(0, 165)
        Me.pnlButtom.Name = "pnlButtom"
        Me.pnlButtom.Size = New System.Drawing.Size(497, 43)
        Me.pnlButtom.TabIndex = 2
        '
        'btnStackTrace
        '
        Me.btnStackTrace.BackColor = System.Drawing.Color.DimGray
        Me.btnStackTrace.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Gray
        Me.btnStackTrace.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Gray
        Me.btnStackTrace.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnStackTrace.ForeColor = System.Drawing.Color.White
        Me.btnStackTrace.Location = New System.Drawing.Point(12, 14)
        Me.btnStackTrace.Name = "btnStackTrace"
        Me.btnStackTrace.Size = New System.Drawing.Size(75, 23)
        Me.btnStackTrace.TabIndex = 3
        Me.btnStackTrace.Text = "التفاصيل"
        Me.btnStackTrace.UseVisualStyleBackColor = False
        Me.btnStackTrace.Visible = False
        '
        'PicBoxMessageType
        '
        Me.PicBoxMessageType.Location = New System.Drawing.Point(4, 35)
        Me.PicBoxMessageType.Name = "PicBoxMessageType"
        Me.PicBoxMessageType.Size = New System.Drawing.Size(45, 45)
        Me.PicBoxMessageType.TabIndex = 4
        Me.PicBoxMessageType.TabStop = False
        '
        'tblMessage
        '
        Me.tblMessage.ColumnCount = 1
        Me.tblMessage.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tblMessage.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tblMessage.Controls.Add(Me.lblMessage, 0, 0)
        Me.tblMessage.Location = New System.Drawing.Point(51, 47)
        Me.tblMessage.Name = "tblMessage"
        Me.tblMessage.RowCount = 1
        Me.tblMessage.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tblMessage.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 29.0!))
        Me.tblMessage.Size = New System.Drawing.Size(345, 29)
        Me.tblMessage.TabIndex = 1
        '
        'lblMessage
        '
        Me.lblMessage.AutoSize = True
        Me.lblMessage.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblMessage.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lblMessage.Location = New System.Drawing.Point(3, 0)
        Me.lblMessage.Name = "lblMessage"
        Me.lblMessage.Size = New System.Drawing.Size(339, 29)
        Me.lblMessage.TabIndex = 0
        '
        'imglstImages
        '
        Me.imglstImages.ImageStream = CType(resources.GetObject("imglstImages.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imglstImages.TransparentColor = System.Drawing.Color.Transparent
        Me.imglstImages.Images.SetKeyName(0, "Error.gif")
        Me.imglstImages.Images.SetKeyName(1, "Affirmation.gif")
        Me.imglstImages.Images.SetKeyName(2, "Success.gif")
        Me.imglstImages.Images.SetKeyName(3, "Warning.gif")
        '
        'lblCaption
        '
        Me.lblCaption.AutoSize = True
        Me.lblCaption.Location = New System.Drawing.Point(361, 10)
        Me.lblCaption.Name = "lblCaption"
        Me.lblCaption.Size = New System.Drawing.Size(0, 13)
        Me.lblCaption.TabIndex = 5
        '
        'pnlTop
        '
        Me.pnlTop.Controls.Add(Me.lblFormIdentity)
        Me.pnlTop.Controls.Add(Me.lblBaseHeader)
        Me.pnlTop.Controls.Add(Me.PicLogo)
        Me.pnlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlTop.Location = New System.Drawing.Point(0, 0)
        Me.pnlTop.Name = "pnlTop"
        Me.pnlTop.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.pnlTop.Size = New System.Drawing.Size(497, 19)
        Me.pnlTop.TabIndex = 9
        '
        'lblFormIdentity
        '
        Me.lblFormIdentity.AutoSize = True
        Me.lblFormIdentity.BackColor = System.Drawing.Color.Transparent
        Me.lblFormIdentity.ForeColor = System.Drawing.Color.White
        Me.lblFormIdentity.Location = New System.Drawing.Point(4, 12)
        Me.lblFormIdentity.Name = "lblFormIdentity"
        Me.lblFormIdentity.Size = New System.Drawing.Size(52, 13)
        Me.lblFormIdentity.TabIndex = 3
        Me.lblFormIdentity.Text = "FRM001F"
        '
        'lblBaseHeader
        '
        Me.lblBaseHeader.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.lblBaseHeader.AutoSize = True
        Me.lblBaseHeader.BackColor = System.Drawing.Color.Transparent
        Me.lblBaseHeader.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBaseHeader.ForeColor = System.Drawing.Color.White
        Me.lblBaseHeader.Location = New System.Drawing.Point(462, 6)
        Me.lblBaseHeader.Name = "lblBaseHeader"
        Me.lblBaseHeader.Size = New System.Drawing.Size(0, 14)
        Me.lblBaseHeader.TabIndex = 0
        Me.lblBaseHeader.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'PicLogo
        '
        Me.PicLogo.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.PicLogo.BackColor = System.Drawing.Color.Transparent
        Me.PicLogo.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PicLogo.Location = New System.Drawing.Point(464, -4)
        Me.PicLogo.Name = "PicLogo"
        Me.PicLogo.Size = New System.Drawing.Size(30, 25)
        Me.PicLogo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicLogo.TabIndex = 0
        Me.PicLogo.TabStop = False
        '
        'btnYes
        '
        Me.btnYes.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnYes.AnimationHoverSpeed = 0.07!
        Me.btnYes.AnimationSpeed = 0.03!
        Me.btnYes.BackColor = System.Drawing.Color.White
        Me.btnYes.BaseColor1 = System.Drawing.Color.Black
        Me.btnYes.BaseColor2 = System.Drawing.Color.DimGray
        Me.btnYes.BorderColor = System.Drawing.Color.Black
        Me.btnYes.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnYes.FocusedColor = System.Drawing.Color.Empty
        Me.btnYes.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnYes.ForeColor = System.Drawing.Color.White
        Me.btnYes.Image = CType(resources.GetObject("btnYes.Image"), System.Drawing.Image)
        Me.btnYes.ImageSize = New System.Drawing.Size(20, 20)
        Me.btnYes.Location = New System.Drawing.Point(394, 7)
        Me.btnYes.Name = "btnYes"
        Me.btnYes.OnHoverBaseColor1 = System.Drawing.Color.FromArgb(CType(CType(155, Byte), Integer), CType(CType(145, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.btnYes.OnHoverBaseColor2 = System.Drawing.Color.Silver
        Me.btnYes.OnHoverBorderColor = System.Drawing.Color.Black
        Me.btnYes.OnHoverForeColor = System.Drawing.Color.White
        Me.btnYes.OnHoverImage = Nothing
        Me.btnYes.OnPressedColor = System.Drawing.Color.Black
        Me.btnYes.Size = New System.Drawing.Size(91, 30)
        Me.btnYes.TabIndex = 13
        Me.btnYes.Text = "نعم"
        '
        'btnNo
        '
        Me.btnNo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnNo.AnimationHoverSpeed = 0.07!
        Me.btnNo.AnimationSpeed = 0.03!
        Me.btnNo.BackColor = System.Drawing.Color.White
        Me.btnNo.BaseColor1 = System.Drawing.Color.Black
        Me.btnNo.BaseColor2 = System.Drawing.Color.DimGray
        Me.btnNo.BorderColor = System.Drawing.Color.Black
        Me.btnNo.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnNo.FocusedColor = System.Drawing.Color.Empty
        Me.btnNo.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNo.ForeColor = System.Drawing.Color.White
        Me.btnNo.Image = CType(resources.GetObject("btnNo.Image"), System.Drawing.Image)
        Me.btnNo.ImageSize = New System.Drawing.Size(20, 20)
        Me.btnNo.Location = New System.Drawing.Point(287, 7)
        Me.btnNo.Name = "btnNo"
        Me.btnNo.OnHoverBaseColor1 = System.Drawing.Color.FromArgb(CType(CType(155, Byte), Integer), CType(CType(145, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.btnNo.OnHoverBaseColor2 = System.Drawing.Color.Silver
        Me.btnNo.OnHoverBorderColor = System.Drawing.Color.Black
        Me.btnNo.OnHoverForeColor = System.Drawing.Color.White
        Me.btnNo.OnHoverImage = Nothing
        Me.btnNo.OnPressedColor = System.Drawing.Color.Black
        Me.btnNo.Size = New System.Drawing.Size(91, 30)
        Me.btnNo.TabIndex = 13
        Me.btnNo.Text = "لا"
        '
        'btnOk
        '
        Me.btnOk.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOk.AnimationHoverSpeed = 0.07!
        Me.btnOk.AnimationSpeed = 0.03!
        Me.btnOk.BackColor = System.Drawing.Color.White
        Me.btnOk.BaseColor1 = System.Drawing.Color.Black
        Me.btnOk.BaseColor2 = System.Drawing.Color.DimGray
        Me.btnOk.BorderColor = System.Drawing.Color.Black
        Me.btnOk.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnOk.FocusedColor = System.Drawing.Color.Empty
        Me.btnOk.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOk.ForeColor = System.Drawing.Color.White
        Me.btnOk.Image = CType(resources.GetObject("btnOk.Image"), System.Drawing.Image)
        Me.btnOk.ImageSize = New System.Drawing.Size(20, 20)
        Me.btnOk.Location = New System.Drawing.Point(180, 7)
        Me.btnOk.Name = "btnOk"
        Me.btnOk.OnHoverBaseColor1 = System.Drawing.Color.FromArgb(CType(CType(155, Byte), Integer), CType(CType(145, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.btnOk.OnHoverBaseColor2 = System.Drawing.Color.Silver
        Me.btnOk.OnHoverBorderColor = System.Drawing.Color.Black
        Me.btnOk.OnHoverForeColor = System.Drawing.Color.White
        Me.btnOk.OnHoverImage = Nothing
        Me.btnOk.OnPressedColor = System.Drawing.Color.Black
        Me.btnOk.Size = New System.Drawing.Size(91, 30)
        Me.btnOk.TabIndex = 13
        Me.btnOk.Text = "موافق"
        '
        'frmMessageBox
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.ClientSize = New System.Drawing.Size(497, 208)
        Me.ControlBox = False
        Me.Controls.Add(Me.pnlTop)
        Me.Controls.Add(Me.pnlButtom)
        Me.Controls.Add(Me.tblMessage)
        Me.Controls.Add(Me.PicBoxMessageType)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "frmMessageBox"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.RightToLeftLayout = True
        Me.pnlButtom.ResumeLayout(False)
        CType(Me.PicBoxMessageType, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tblMessage.ResumeLayout(False)
        Me.tblMessage.PerformLayout()
        Me.pnlTop.ResumeLayout(False)
        Me.pnlTop.PerformLayout()
        CType(Me.PicLogo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pnlButtom As System.Windows.Forms.Panel
    Friend WithEvents PicBoxMessageType As System.Windows.Forms.PictureBox
    Friend WithEvents tblMessage As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents lblMessage As System.Windows.Forms.Label
    Friend WithEvents imglstImages As ImageList
    Friend WithEvents lblCaption As System.Windows.Forms.Label
    Public WithEvents pnlTop As System.Windows.Forms.Panel
    Public WithEvents lblFormIdentity As System.Windows.Forms.Label
    Public WithEvents lblBaseHeader As System.Windows.Forms.Label
    Public WithEvents PicLogo As System.Windows.Forms.PictureBox
    Friend WithEvents btnStackTrace As Button
    Friend WithEvents btnOk As Guna.UI.WinForms.GunaGradientButton
    Friend WithEvents btnNo As Guna.UI.WinForms.GunaGradientButton
    Friend WithEvents btnYes As Guna.UI.WinForms.GunaGradientButton
End Class
