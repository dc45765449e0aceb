<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
<Global.System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Naming", "CA1726")>
Partial Class ctrJudgesAssign
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.chkActive = New System.Windows.Forms.CheckBox()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.lblAllJudges = New NorreNor.ctrLabel()
        Me.lsbAlljudges = New NorreNor.ctrListBox()
        Me.tblAssignedJudges = New System.Windows.Forms.TableLayoutPanel()
        Me.lsbAssignedJudges = New NorreNor.ctrListBox()
        Me.lblAssignedJudges = New NorreNor.ctrLabel()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel()
        Me.btnRemoveAssignedJudge2 = New Guna.UI2.WinForms.Guna2Button()
        Me.btnAssignJudge2 = New Guna.UI2.WinForms.Guna2Button()
        Me.TableLayoutPanel4 = New System.Windows.Forms.TableLayoutPanel()
        Me.CtrMyLabel2 = New NorreNor.ctrMyLabel()
        Me.ctrOpenJudges = New NorreNor.ctrScreenOpener()
        Me.TableLayoutPanel5 = New System.Windows.Forms.TableLayoutPanel()
        Me.chkPanelchief = New Guna.UI.WinForms.GunaCheckBox()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.tblAssignedJudges.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.TableLayoutPanel3.SuspendLayout()
        Me.TableLayoutPanel4.SuspendLayout()
        Me.TableLayoutPanel5.SuspendLayout()
        Me.SuspendLayout()
        '
        'chkActive
        '
        Me.chkActive.AutoSize = True
        Me.chkActive.Enabled = False
        Me.chkActive.Location = New System.Drawing.Point(35, 221)
        Me.chkActive.Name = "chkActive"
        Me.chkActive.Size = New System.Drawing.Size(52, 17)
        Me.chkActive.TabIndex = 9
        Me.chkActive.Text = "ÝÚÇá"
        Me.chkActive.UseVisualStyleBackColor = True
        Me.chkActive.Visible = False
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or (System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right)), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.ColumnCount = 1
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.lblAllJudges, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.lsbAlljudges, 0, 1)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(398, 3)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 2
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 7.305936!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 92.69406!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(308, 224)
        Me.TableLayoutPanel1.TabIndex = 8
        '
        'lblAllJudges
        '
        Me.lblAllJudges.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.lblAllJudges.AutoSize = True
        Me.lblAllJudges.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.lblAllJudges.Location = New System.Drawing.Point(86, 0)
        Me.lblAllJudges.Name = "lblAllJudges"
        Me.lblAllJudges.Required = False
        Me.lblAllJudges.Size = New System.Drawing.Size(136, 13)
        Me.lblAllJudges.TabIndex = 5
        Me.lblAllJudges.Text = "القضاة في المحكمة المختارة"
        '
        'lsbAlljudges
        '
        Me.lsbAlljudges.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or (System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right)), System.Windows.Forms.AnchorStyles)
        Me.lsbAlljudges.blnAllowSearch = True
        Me.lsbAlljudges.FormattingEnabled = True
        Me.lsbAlljudges.HorizontalScrollbar = True
        Me.lsbAlljudges.KeepYellowIfReadOnly = False
        Me.lsbAlljudges.Location = New System.Drawing.Point(3, 19)
        Me.lsbAlljudges.Name = "lsbAlljudges"
        Me.lsbAlljudges.RelatedToScreenOperation = True
        Me.lsbAlljudges.Required = True
        Me.lsbAlljudges.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lsbAlljudges.ScrollAlwaysVisible = True
        Me.lsbAlljudges.Size = New System.Drawing.Size(302, 199)
        Me.lsbAlljudges.TabIndex = 6
        '
        'tblAssignedJudges
        '
        Me.tblAssignedJudges.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or (System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right)), System.Windows.Forms.AnchorStyles)
        Me.tblAssignedJudges.ColumnCount = 1
        Me.tblAssignedJudges.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tblAssignedJudges.Controls.Add(Me.lsbAssignedJudges, 0, 1)
        Me.tblAssignedJudges.Controls.Add(Me.lblAssignedJudges, 0, 0)
        Me.tblAssignedJudges.Location = New System.Drawing.Point(5, 3)
        Me.tblAssignedJudges.Name = "tblAssignedJudges"
        Me.tblAssignedJudges.RowCount = 2
        Me.tblAssignedJudges.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 6.680162!))
        Me.tblAssignedJudges.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 93.31984!))
        Me.tblAssignedJudges.Size = New System.Drawing.Size(309, 224)
        Me.tblAssignedJudges.TabIndex = 7
        '
        'lsbAssignedJudges
        '
        Me.lsbAssignedJudges.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or (System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right)), System.Windows.Forms.AnchorStyles)
        Me.lsbAssignedJudges.blnAllowSearch = True
        Me.lsbAssignedJudges.FormattingEnabled = True
        Me.lsbAssignedJudges.HorizontalScrollbar = True
        Me.lsbAssignedJudges.KeepYellowIfReadOnly = False
        Me.lsbAssignedJudges.Location = New System.Drawing.Point(3, 17)
        Me.lsbAssignedJudges.Name = "lsbAssignedJudges"
        Me.lsbAssignedJudges.RelatedToScreenOperation = True
        Me.lsbAssignedJudges.Required = True
        Me.lsbAssignedJudges.ScrollAlwaysVisible = True
        Me.lsbAssignedJudges.Size = New System.Drawing.Size(303, 199)
        Me.lsbAssignedJudges.TabIndex = 0
        '
        'lblAssignedJudges
        '
        Me.lblAssignedJudges.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.lblAssignedJudges.AutoSize = True
        Me.lblAssignedJudges.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.lblAssignedJudges.Location = New System.Drawing.Point(74, 0)
        Me.lblAssignedJudges.Name = "lblAssignedJudges"
        Me.lblAssignedJudges.Required = False
        Me.lblAssignedJudges.Size = New System.Drawing.Size(162, 13)
        Me.lblAssignedJudges.TabIndex = 4
        Me.lblAssignedJudges.Text = "القضاة المعينين في الهيئة الجديدة"
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.White
        Me.GroupBox1.Controls.Add(Me.TableLayoutPanel2)
        Me.GroupBox1.Controls.Add(Me.chkActive)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(717, 280)
        Me.GroupBox1.TabIndex = 2
        Me.GroupBox1.TabStop = False
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or (System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right)), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel2.BackColor = System.Drawing.Color.White
        Me.TableLayoutPanel2.ColumnCount = 3
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 44.44444!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 11.11111!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 44.44444!))
        Me.TableLayoutPanel2.Controls.Add(Me.TableLayoutPanel1, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.tblAssignedJudges, 2, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.TableLayoutPanel3, 1, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.TableLayoutPanel4, 0, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.TableLayoutPanel5, 2, 1)
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(1, 8)
        Me.TableLayoutPanel2.Margin = New System.Windows.Forms.Padding(2)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.Padding = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.TableLayoutPanel2.RowCount = 2
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 86.36364!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 13.63636!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(711, 267)
        Me.TableLayoutPanel2.TabIndex = 15
        '
        'TableLayoutPanel3
        '
        Me.TableLayoutPanel3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel3.ColumnCount = 1
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel3.Controls.Add(Me.btnRemoveAssignedJudge2, 0, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.btnAssignJudge2, 0, 1)
        Me.TableLayoutPanel3.Location = New System.Drawing.Point(319, 2)
        Me.TableLayoutPanel3.Margin = New System.Windows.Forms.Padding(2)
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        Me.TableLayoutPanel3.Padding = New System.Windows.Forms.Padding(0, 5, 0, 0)
        Me.TableLayoutPanel3.RowCount = 2
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel3.Size = New System.Drawing.Size(74, 68)
        Me.TableLayoutPanel3.TabIndex = 15
        '
        'btnRemoveAssignedJudge2
        '
        Me.btnRemoveAssignedJudge2.BorderRadius = 5
        Me.btnRemoveAssignedJudge2.CheckedState.Parent = Me.btnRemoveAssignedJudge2
        Me.btnRemoveAssignedJudge2.CustomImages.Parent = Me.btnRemoveAssignedJudge2
        Me.btnRemoveAssignedJudge2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnRemoveAssignedJudge2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRemoveAssignedJudge2.ForeColor = System.Drawing.Color.White
        Me.btnRemoveAssignedJudge2.HoverState.FillColor = System.Drawing.Color.Khaki
        Me.btnRemoveAssignedJudge2.HoverState.ForeColor = System.Drawing.Color.Black
        Me.btnRemoveAssignedJudge2.HoverState.Parent = Me.btnRemoveAssignedJudge2
        Me.btnRemoveAssignedJudge2.Location = New System.Drawing.Point(3, 8)
        Me.btnRemoveAssignedJudge2.Name = "btnRemoveAssignedJudge2"
        Me.btnRemoveAssignedJudge2.ShadowDecoration.Parent = Me.btnRemoveAssignedJudge2
        Me.btnRemoveAssignedJudge2.Size = New System.Drawing.Size(68, 25)
        Me.btnRemoveAssignedJudge2.TabIndex = 20
        Me.btnRemoveAssignedJudge2.Text = ">>"
        '
        'btnAssignJudge2
        '
        Me.btnAssignJudge2.BorderRadius = 5
        Me.btnAssignJudge2.CheckedState.Parent = Me.btnAssignJudge2
        Me.btnAssignJudge2.CustomImages.Parent = Me.btnAssignJudge2
        Me.btnAssignJudge2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnAssignJudge2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAssignJudge2.ForeColor = System.Drawing.Color.White
        Me.btnAssignJudge2.HoverState.FillColor = System.Drawing.Color.Khaki
        Me.btnAssignJudge2.HoverState.ForeColor = System.Drawing.Color.Black
        Me.btnAssignJudge2.HoverState.Parent = Me.btnAssignJudge2
        Me.btnAssignJudge2.Location = New System.Drawing.Point(3, 39)
        Me.btnAssignJudge2.Name = "btnAssignJudge2"
        Me.btnAssignJudge2.ShadowDecoration.Parent = Me.btnAssignJudge2
        Me.btnAssignJudge2.Size = New System.Drawing.Size(68, 26)
        Me.btnAssignJudge2.TabIndex = 19
        Me.btnAssignJudge2.Text = "<<"
        '
        'TableLayoutPanel4
        '
        Me.TableLayoutPanel4.ColumnCount = 2
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 14.51613!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 85.48387!))
        Me.TableLayoutPanel4.Controls.Add(Me.CtrMyLabel2, 0, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.ctrOpenJudges, 0, 0)
        Me.TableLayoutPanel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel4.Location = New System.Drawing.Point(397, 232)
        Me.TableLayoutPanel4.Margin = New System.Windows.Forms.Padding(2)
        Me.TableLayoutPanel4.Name = "TableLayoutPanel4"
        Me.TableLayoutPanel4.RowCount = 1
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel4.Size = New System.Drawing.Size(310, 33)
        Me.TableLayoutPanel4.TabIndex = 16
        '
        'CtrMyLabel2
        '
        Me.CtrMyLabel2.BackColor = System.Drawing.Color.White
        Me.CtrMyLabel2.Location = New System.Drawing.Point(175, 1)
        Me.CtrMyLabel2.Margin = New System.Windows.Forms.Padding(1)
        Me.CtrMyLabel2.Name = "CtrMyLabel2"
        Me.CtrMyLabel2.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.CtrMyLabel2.Size = New System.Drawing.Size(89, 22)
        Me.CtrMyLabel2.strSetLabelName = Nothing
        Me.CtrMyLabel2.strSetLabelText = "اضافة قاضي"
        Me.CtrMyLabel2.TabIndex = 20
        '
        'ctrOpenJudges
        '
        Me.ctrOpenJudges.BackColor = System.Drawing.Color.Black
        Me.ctrOpenJudges.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.ctrOpenJudges.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ctrOpenJudges.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ctrOpenJudges.Font = New System.Drawing.Font("Tahoma", 7.0!)
        Me.ctrOpenJudges.intCaseID = Nothing
        Me.ctrOpenJudges.intCourtType = Nothing
        Me.ctrOpenJudges.intLocation = Nothing
        Me.ctrOpenJudges.intPartyCode = Nothing
        Me.ctrOpenJudges.intRegBook = Nothing
        Me.ctrOpenJudges.intRelatedCategory = Nothing
        Me.ctrOpenJudges.intRelatedCode = Nothing
        Me.ctrOpenJudges.Location = New System.Drawing.Point(267, 3)
        Me.ctrOpenJudges.lstBaseData = Nothing
        Me.ctrOpenJudges.lstBaseDataThree = Nothing
        Me.ctrOpenJudges.lstBaseDataTwo = Nothing
        Me.ctrOpenJudges.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.ctrOpenJudges.MyObjData = Nothing
        Me.ctrOpenJudges.Name = "ctrOpenJudges"
        Me.ctrOpenJudges.ScreenLookupType = NorreNor.ctrScreenOpener.LookupEnum.NONE
        Me.ctrOpenJudges.ScreenParticipantType =
    Global.Common.Globals.ParticipantType.Judges
        Me.ctrOpenJudges.ShowRelatedParty = False
        Me.ctrOpenJudges.Size = New System.Drawing.Size(41, 27)
        Me.ctrOpenJudges.strButtonText = ""
        Me.ctrOpenJudges.TabIndex = 10
        '
        'TableLayoutPanel5
        '
        Me.TableLayoutPanel5.ColumnCount = 1
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 9.061489!))
        Me.TableLayoutPanel5.Controls.Add(Me.chkPanelchief, 0, 0)
        Me.TableLayoutPanel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel5.Location = New System.Drawing.Point(5, 233)
        Me.TableLayoutPanel5.Name = "TableLayoutPanel5"
        Me.TableLayoutPanel5.RowCount = 1
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel5.Size = New System.Drawing.Size(309, 31)
        Me.TableLayoutPanel5.TabIndex = 18
        '
        'chkPanelchief
        '
        Me.chkPanelchief.BaseColor = System.Drawing.Color.White
        Me.chkPanelchief.CheckedOffColor = System.Drawing.Color.Gray
        Me.chkPanelchief.CheckedOnColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(88, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.chkPanelchief.Dock = System.Windows.Forms.DockStyle.Left
        Me.chkPanelchief.FillColor = System.Drawing.Color.White
        Me.chkPanelchief.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.chkPanelchief.ForeColor = System.Drawing.Color.DodgerBlue
        Me.chkPanelchief.Location = New System.Drawing.Point(220, 3)
        Me.chkPanelchief.Name = "chkPanelchief"
        Me.chkPanelchief.Size = New System.Drawing.Size(86, 20)
        Me.chkPanelchief.TabIndex = 19
        Me.chkPanelchief.Text = "رئيس هيئة"
        '
        'ctrJudgesAssign
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.GroupBox1)
        Me.Name = "ctrJudgesAssign"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Size = New System.Drawing.Size(717, 280)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.tblAssignedJudges.ResumeLayout(False)
        Me.tblAssignedJudges.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel3.ResumeLayout(False)
        Me.TableLayoutPanel4.ResumeLayout(False)
        Me.TableLayoutPanel5.ResumeLayout(False)
        Me.TableLayoutPanel5.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Public WithEvents lblAllJudges As ctrLabel
    Public WithEvents lblAssignedJudges As ctrLabel
    Public WithEvents lsbAssignedJudges As ctrListBox
    Friend WithEvents tblAssignedJudges As TableLayoutPanel
    Friend WithEvents TableLayoutPanel1 As TableLayoutPanel
    Friend WithEvents chkActive As CheckBox
    Friend WithEvents ctrOpenJudges As ctrScreenOpener
    Public WithEvents lsbAlljudges As ctrListBox
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents TableLayoutPanel2 As TableLayoutPanel
    Friend WithEvents TableLayoutPanel3 As TableLayoutPanel
    Friend WithEvents TableLayoutPanel4 As TableLayoutPanel
    Friend WithEvents TableLayoutPanel5 As TableLayoutPanel
    Friend WithEvents CtrMyLabel2 As ctrMyLabel
    Friend WithEvents btnRemoveAssignedJudge2 As Guna.UI2.WinForms.Guna2Button
    Friend WithEvents btnAssignJudge2 As Guna.UI2.WinForms.Guna2Button
    Friend WithEvents chkPanelchief As Guna.UI.WinForms.GunaCheckBox
End Class
