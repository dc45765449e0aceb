<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class ctrComboBox_autoComplete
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
        Me.tblCboPanl = New System.Windows.Forms.TableLayoutPanel()
        Me.ctrScreenOpeners = New NorreNor.ctrScreenOpener()
        Me.cboLookupData = New Guna.UI2.WinForms.Guna2ComboBox()
        Me.Guna2HtmlToolTip1 = New Guna.UI2.WinForms.Guna2HtmlToolTip()
        Me.tblCboPanl.SuspendLayout()
        Me.SuspendLayout()
        '
        'tblCboPanl
        '
        Me.tblCboPanl.ColumnCount = 2
        Me.tblCboPanl.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tblCboPanl.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 36.0!))
        Me.tblCboPanl.Controls.Add(Me.ctrScreenOpeners, 1, 0)
        Me.tblCboPanl.Controls.Add(Me.cboLookupData, 0, 0)
        Me.tblCboPanl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tblCboPanl.Location = New System.Drawing.Point(0, 0)
        Me.tblCboPanl.Margin = New System.Windows.Forms.Padding(1)
        Me.tblCboPanl.Name = "tblCboPanl"
        Me.tblCboPanl.RowCount = 1
        Me.tblCboPanl.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tblCboPanl.Size = New System.Drawing.Size(263, 31)
        Me.tblCboPanl.TabIndex = 1
        '
        'ctrScreenOpeners
        '
        Me.ctrScreenOpeners.BackColor = System.Drawing.Color.White
        Me.ctrScreenOpeners.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.ctrScreenOpeners.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ctrScreenOpeners.intCaseID = Nothing
        Me.ctrScreenOpeners.intCourtType = Nothing
        Me.ctrScreenOpeners.intLocation = Nothing
        Me.ctrScreenOpeners.intPartyCode = Nothing
        Me.ctrScreenOpeners.intRegBook = Nothing
        Me.ctrScreenOpeners.Location = New System.Drawing.Point(1, 1)
        Me.ctrScreenOpeners.lstBaseData = Nothing
        Me.ctrScreenOpeners.lstBaseDataThree = Nothing
        Me.ctrScreenOpeners.lstBaseDataTwo = Nothing
        Me.ctrScreenOpeners.Margin = New System.Windows.Forms.Padding(1)
        Me.ctrScreenOpeners.MyObjData = Nothing
        Me.ctrScreenOpeners.Name = "ctrScreenOpeners"
        Me.ctrScreenOpeners.ScreenLookupType = NorreNor.ctrScreenOpener.LookupEnum.NONE
        Me.ctrScreenOpeners.ScreenParticipantType = Common.Globals.ParticipantType.NONE
        Me.ctrScreenOpeners.Size = New System.Drawing.Size(34, 29)
        Me.ctrScreenOpeners.strButtonText = ""
        Me.ctrScreenOpeners.TabIndex = 1
        Me.ctrScreenOpeners.TabStop = False
        '
        'cboLookupData
        '
        Me.cboLookupData.BackColor = System.Drawing.Color.White
        Me.cboLookupData.BorderColor = System.Drawing.Color.DodgerBlue
        Me.cboLookupData.BorderRadius = 2
        Me.cboLookupData.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cboLookupData.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cboLookupData.FocusedColor = System.Drawing.Color.Empty
        Me.cboLookupData.FocusedState.Parent = Me.cboLookupData
        Me.cboLookupData.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.cboLookupData.ForeColor = System.Drawing.Color.FromArgb(CType(CType(68, Byte), Integer), CType(CType(88, Byte), Integer), CType(CType(112, Byte), Integer))
        Me.cboLookupData.FormattingEnabled = True
        Me.cboLookupData.HoverState.FillColor = System.Drawing.Color.PaleGreen
        Me.cboLookupData.HoverState.Parent = Me.cboLookupData
        Me.cboLookupData.IntegralHeight = False
        Me.cboLookupData.ItemHeight = 20
        Me.cboLookupData.ItemsAppearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cboLookupData.ItemsAppearance.Parent = Me.cboLookupData
        Me.cboLookupData.ItemsAppearance.SelectedBackColor = System.Drawing.Color.PaleGreen
        Me.cboLookupData.Location = New System.Drawing.Point(39, 3)
        Me.cboLookupData.MaxDropDownItems = 12
        Me.cboLookupData.Name = "cboLookupData"
        Me.cboLookupData.ShadowDecoration.Parent = Me.cboLookupData
        Me.cboLookupData.Size = New System.Drawing.Size(221, 26)
        Me.cboLookupData.TabIndex = 0
        Me.cboLookupData.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Guna2HtmlToolTip1
        '
        Me.Guna2HtmlToolTip1.AllowLinksHandling = True
        Me.Guna2HtmlToolTip1.ForeColor = System.Drawing.Color.Black
        Me.Guna2HtmlToolTip1.MaximumSize = New System.Drawing.Size(0, 0)
        Me.Guna2HtmlToolTip1.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.Guna2HtmlToolTip1.ToolTipTitle = "Help"
        '
        'ctrComboBox_autoComplete
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(5.0!, 11.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.Controls.Add(Me.tblCboPanl)
        Me.Font = New System.Drawing.Font("Tahoma", 7.0!)
        Me.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.Name = "ctrComboBox_autoComplete"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Size = New System.Drawing.Size(263, 31)
        Me.tblCboPanl.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents tblCboPanl As TableLayoutPanel
    Friend WithEvents ctrScreenOpeners As ctrScreenOpener
    Friend WithEvents cboLookupData As Guna.UI2.WinForms.Guna2ComboBox
    Friend WithEvents Guna2HtmlToolTip1 As Guna.UI2.WinForms.Guna2HtmlToolTip
End Class
