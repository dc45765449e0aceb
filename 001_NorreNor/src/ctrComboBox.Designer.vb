<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ctrComboBox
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
        tblCboPanl = New TableLayoutPanel()
        ctrScreenOpeners = New ctrScreenOpener()
        cboLookupData = New Guna.UI2.WinForms.Guna2ComboBox()
        Guna2HtmlToolTip1 = New Guna.UI2.WinForms.Guna2HtmlToolTip()
        tblCboPanl.SuspendLayout()
        SuspendLayout()
        ' 
        ' tblCboPanl
        ' 
        tblCboPanl.ColumnCount = 2
        tblCboPanl.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 100F))
        tblCboPanl.ColumnStyles.Add(New ColumnStyle(SizeType.Absolute, 36F))
        tblCboPanl.Controls.Add(ctrScreenOpeners, 1, 0)
        tblCboPanl.Controls.Add(cboLookupData, 0, 0)
        tblCboPanl.Dock = DockStyle.Fill
        tblCboPanl.Location = New Point(0, 0)
        tblCboPanl.Margin = New Padding(1)
        tblCboPanl.Name = "tblCboPanl"
        tblCboPanl.RowCount = 1
        tblCboPanl.RowStyles.Add(New RowStyle(SizeType.Percent, 100F))
        tblCboPanl.Size = New Size(263, 31)
        tblCboPanl.TabIndex = 1
        ' 
        ' ctrScreenOpeners
        ' 
        ctrScreenOpeners.BackColor = Color.White
        ctrScreenOpeners.BackgroundImageLayout = ImageLayout.Zoom
        ctrScreenOpeners.Dock = DockStyle.Fill
        ctrScreenOpeners.intCaseID = Nothing
        ctrScreenOpeners.intCourtType = Nothing
        ctrScreenOpeners.intLocation = Nothing
        ctrScreenOpeners.intPartyCode = Nothing
        ctrScreenOpeners.intRegBook = Nothing
        ctrScreenOpeners.intRelatedCategory = Nothing
        ctrScreenOpeners.intRelatedCode = Nothing
        ctrScreenOpeners.Location = New Point(1, 1)
        ctrScreenOpeners.lstBaseData = Nothing
        ctrScreenOpeners.lstBaseDataThree = Nothing
        ctrScreenOpeners.lstBaseDataTwo = Nothing
        ctrScreenOpeners.Margin = New Padding(1)
        ctrScreenOpeners.MyObjData = Nothing
        ctrScreenOpeners.Name = "ctrScreenOpeners"
        ctrScreenOpeners.ScreenLookupType = ctrScreenOpener.LookupEnum.NONE
        ctrScreenOpeners.ScreenParticipantType = Common.Globals.ParticipantType.None
        ctrScreenOpeners.ShowRelatedParty = False
        ctrScreenOpeners.Size = New Size(34, 29)
        ctrScreenOpeners.strButtonText = ""
        ctrScreenOpeners.TabIndex = 1
        ctrScreenOpeners.TabStop = False
        ' 
        ' cboLookupData
        ' 
        cboLookupData.BackColor = Color.White
        cboLookupData.BorderColor = Color.DodgerBlue
        cboLookupData.BorderRadius = 2
        cboLookupData.Dock = DockStyle.Fill
        cboLookupData.DrawMode = DrawMode.OwnerDrawFixed
        cboLookupData.DropDownStyle = ComboBoxStyle.DropDownList
        cboLookupData.FocusedColor = Color.Empty
        cboLookupData.FocusedState.Parent = cboLookupData
        cboLookupData.Font = New Font("Segoe UI", 10F)
        cboLookupData.ForeColor = Color.FromArgb(CByte(68), CByte(88), CByte(112))
        cboLookupData.FormattingEnabled = True
        cboLookupData.HoverState.FillColor = Color.PaleGreen
        cboLookupData.HoverState.Parent = cboLookupData
        cboLookupData.IntegralHeight = False
        cboLookupData.ItemHeight = 20
        cboLookupData.ItemsAppearance.BackColor = Color.WhiteSmoke
        cboLookupData.ItemsAppearance.Parent = cboLookupData
        cboLookupData.ItemsAppearance.SelectedBackColor = Color.PaleGreen
        cboLookupData.Location = New Point(39, 3)
        cboLookupData.MaxDropDownItems = 12
        cboLookupData.Name = "cboLookupData"
        cboLookupData.ShadowDecoration.Parent = cboLookupData
        cboLookupData.Size = New Size(221, 26)
        cboLookupData.TabIndex = 0
        cboLookupData.TextAlign = HorizontalAlignment.Right
        ' 
        ' Guna2HtmlToolTip1
        ' 
        Guna2HtmlToolTip1.AllowLinksHandling = True
        Guna2HtmlToolTip1.ForeColor = Color.Black
        Guna2HtmlToolTip1.MaximumSize = New Size(0, 0)
        Guna2HtmlToolTip1.ToolTipIcon = ToolTipIcon.Info
        Guna2HtmlToolTip1.ToolTipTitle = "Help"
        ' 
        ' ctrComboBox
        ' 
        AutoScaleDimensions = New SizeF(5F, 11F)
        AutoScaleMode = AutoScaleMode.Font
        BackColor = Color.FromArgb(CByte(242), CByte(242), CByte(249))
        Controls.Add(tblCboPanl)
        Font = New Font("Tahoma", 7F)
        Margin = New Padding(2, 3, 2, 3)
        Name = "ctrComboBox"
        RightToLeft = RightToLeft.Yes
        Size = New Size(263, 31)
        tblCboPanl.ResumeLayout(False)
        ResumeLayout(False)
    End Sub

    Friend WithEvents tblCboPanl As TableLayoutPanel
    Friend WithEvents ctrScreenOpeners As ctrScreenOpener
    Friend WithEvents cboLookupData As Guna.UI2.WinForms.Guna2ComboBox
    Friend WithEvents Guna2HtmlToolTip1 As Guna.UI2.WinForms.Guna2HtmlToolTip
End Class
