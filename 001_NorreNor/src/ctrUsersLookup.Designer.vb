<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class ctrUsersLookup
    Inherits NorreNor.UC_Base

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ctrUsersLookup))
        Dim StateProperties1 As Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties = New Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties()
        Dim StateProperties2 As Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties = New Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties()
        Dim StateProperties3 As Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties = New Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties()
        Dim StateProperties4 As Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties = New Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox.StateProperties()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.CtrScreenOpener1 = New NorreNor.ctrScreenOpener()
        Me.txtUserFullName = New NorreNor.ctrTextBox()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.BackColor = System.Drawing.Color.White
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 35.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.CtrScreenOpener1, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.txtUserFullName, 0, 0)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 51.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(282, 33)
        Me.TableLayoutPanel1.TabIndex = 3
        '
        'CtrScreenOpener1
        '
        Me.CtrScreenOpener1.BackColor = System.Drawing.Color.Black
        Me.CtrScreenOpener1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.CtrScreenOpener1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtrScreenOpener1.intCaseID = Nothing
        Me.CtrScreenOpener1.intCourtType = Nothing
        Me.CtrScreenOpener1.intLocation = Nothing
        Me.CtrScreenOpener1.intPartyCode = Nothing
        Me.CtrScreenOpener1.intRegBook = Nothing
        Me.CtrScreenOpener1.intRelatedCategory = Nothing
        Me.CtrScreenOpener1.intRelatedCode = Nothing
        Me.CtrScreenOpener1.Location = New System.Drawing.Point(2, 2)
        Me.CtrScreenOpener1.lstBaseData = Nothing
        Me.CtrScreenOpener1.lstBaseDataThree = Nothing
        Me.CtrScreenOpener1.lstBaseDataTwo = Nothing
        Me.CtrScreenOpener1.Margin = New System.Windows.Forms.Padding(2)
        Me.CtrScreenOpener1.MyObjData = Nothing
        Me.CtrScreenOpener1.Name = "CtrScreenOpener1"
        Me.CtrScreenOpener1.ScreenLookupType = NorreNor.ctrScreenOpener.LookupEnum.NONE
        Me.CtrScreenOpener1.ScreenParticipantType = Common.Globals.ParticipantType.None
        Me.CtrScreenOpener1.ShowRelatedParty = False
        Me.CtrScreenOpener1.Size = New System.Drawing.Size(31, 29)
        Me.CtrScreenOpener1.strButtonText = Nothing
        Me.CtrScreenOpener1.TabIndex = 4
        '
        'txtUserFullName
        '
        Me.txtUserFullName.AcceptsReturn = False
        Me.txtUserFullName.AcceptsTab = False
        Me.txtUserFullName.AnimationSpeed = 200
        Me.txtUserFullName.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.None
        Me.txtUserFullName.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.None
        Me.txtUserFullName.BackColor = System.Drawing.Color.White
        Me.txtUserFullName.BackgroundImage = CType(resources.GetObject("txtUserFullName.BackgroundImage"), System.Drawing.Image)
        Me.txtUserFullName.blnApplyLanguageOnFocus = True
        Me.txtUserFullName.blnInputParmeter = False
        Me.txtUserFullName.blnSkipEnter = False
        Me.txtUserFullName.blnUseArabicLanguage = True
        Me.txtUserFullName.BorderColorActive = System.Drawing.Color.DodgerBlue
        Me.txtUserFullName.BorderColorDisabled = System.Drawing.Color.FromArgb(CType(CType(161, Byte), Integer), CType(CType(161, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.txtUserFullName.BorderColorHover = System.Drawing.Color.FromArgb(CType(CType(105, Byte), Integer), CType(CType(181, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtUserFullName.BorderColorIdle = System.Drawing.Color.Silver
        Me.txtUserFullName.BorderRadius = 1
        Me.txtUserFullName.BorderThickness = 1
        Me.txtUserFullName.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.txtUserFullName.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtUserFullName.dblRangeEnd = Nothing
        Me.txtUserFullName.dblRangeStart = Nothing
        Me.txtUserFullName.DefaultFont = New System.Drawing.Font("Tahoma", 8.0!)
        Me.txtUserFullName.DefaultText = ""
        Me.txtUserFullName.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtUserFullName.enmValidationPattern = NorreNor.ctrTextBox.CustomRegularExpressions.RegExTypesEnm.Text
        Me.txtUserFullName.FillColor = System.Drawing.Color.White
        Me.txtUserFullName.ForeColor = System.Drawing.Color.Black
        Me.txtUserFullName.HideSelection = True
        Me.txtUserFullName.IconLeft = Nothing
        Me.txtUserFullName.IconLeftCursor = System.Windows.Forms.Cursors.IBeam
        Me.txtUserFullName.IconPadding = 10
        Me.txtUserFullName.IconRight = Nothing
        Me.txtUserFullName.IconRightCursor = System.Windows.Forms.Cursors.IBeam
        Me.txtUserFullName.Lines = New String(-1) {}
        Me.txtUserFullName.Location = New System.Drawing.Point(38, 3)
        Me.txtUserFullName.MaxLength = 32767
        Me.txtUserFullName.MinimumSize = New System.Drawing.Size(100, 25)
        Me.txtUserFullName.Modified = False
        Me.txtUserFullName.Multiline = False
        Me.txtUserFullName.Name = "txtUserFullName"
        StateProperties1.BorderColor = System.Drawing.Color.DodgerBlue
        StateProperties1.FillColor = System.Drawing.Color.Empty
        StateProperties1.ForeColor = System.Drawing.Color.Empty
        StateProperties1.PlaceholderForeColor = System.Drawing.Color.Empty
        Me.txtUserFullName.OnActiveState = StateProperties1
        StateProperties2.BorderColor = System.Drawing.Color.Empty
        StateProperties2.FillColor = System.Drawing.Color.White
        StateProperties2.ForeColor = System.Drawing.Color.Empty
        StateProperties2.PlaceholderForeColor = System.Drawing.Color.Silver
        Me.txtUserFullName.OnDisabledState = StateProperties2
        StateProperties3.BorderColor = System.Drawing.Color.FromArgb(CType(CType(105, Byte), Integer), CType(CType(181, Byte), Integer), CType(CType(255, Byte), Integer))
        StateProperties3.FillColor = System.Drawing.Color.Empty
        StateProperties3.ForeColor = System.Drawing.Color.Empty
        StateProperties3.PlaceholderForeColor = System.Drawing.Color.Empty
        Me.txtUserFullName.OnHoverState = StateProperties3
        StateProperties4.BorderColor = System.Drawing.Color.Silver
        StateProperties4.FillColor = System.Drawing.Color.White
        StateProperties4.ForeColor = System.Drawing.Color.Black
        StateProperties4.PlaceholderForeColor = System.Drawing.Color.Empty
        Me.txtUserFullName.OnIdleState = StateProperties4
        Me.txtUserFullName.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtUserFullName.PlaceholderForeColor = System.Drawing.Color.Silver
        Me.txtUserFullName.PlaceholderText = "قم بإختيار المعني"
        Me.txtUserFullName.ReadOnly = True
        Me.txtUserFullName.Required = False
        Me.txtUserFullName.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtUserFullName.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.txtUserFullName.SelectedText = ""
        Me.txtUserFullName.SelectionLength = 0
        Me.txtUserFullName.SelectionStart = 0
        Me.txtUserFullName.ShortcutsEnabled = True
        Me.txtUserFullName.Size = New System.Drawing.Size(241, 27)
        Me.txtUserFullName.Style = Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox._Style.Bunifu
        Me.txtUserFullName.TabIndex = 0
        Me.txtUserFullName.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.txtUserFullName.TextMarginBottom = 0
        Me.txtUserFullName.TextMarginLeft = 5
        Me.txtUserFullName.TextMarginTop = 0
        Me.txtUserFullName.TextPlaceholder = "قم بإختيار المعني"
        Me.txtUserFullName.UseSystemPasswordChar = False
        Me.txtUserFullName.WordWrap = True
        '
        'ctrUsersLookup
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Margin = New System.Windows.Forms.Padding(2)
        Me.Name = "ctrUsersLookup"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Size = New System.Drawing.Size(282, 33)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Public WithEvents txtUserFullName As ctrTextBox
    Friend WithEvents TableLayoutPanel1 As TableLayoutPanel
    Friend WithEvents CtrScreenOpener1 As ctrScreenOpener
End Class
