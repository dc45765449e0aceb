<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmOffice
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
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.grpLocationInfo = New Guna.UI2.WinForms.Guna2GroupBox()
        Me.tblFields = New System.Windows.Forms.TableLayoutPanel()
        Me.CtrMyLabel1 = New NorreNor.ctrMyLabel()
        Me.txtOfficeName = New NorreNor.ctrTextBox()
        Me.CtrMyLabel2 = New NorreNor.ctrMyLabel()
        Me.txtOfficeNameTwo = New NorreNor.ctrTextBox()
        Me.CtrMyLabel3 = New NorreNor.ctrMyLabel()
        Me.txtLawerName = New NorreNor.ctrTextBox()
        Me.CtrMyLabel4 = New NorreNor.ctrMyLabel()
        Me.txtAddress = New NorreNor.ctrTextBox()
        Me.CtrMyLabel5 = New NorreNor.ctrMyLabel()
        Me.txtOfficeNo = New NorreNor.ctrTextBox()
        Me.CtrMyLabel6 = New NorreNor.ctrMyLabel()
        Me.txtOfficeNo2 = New NorreNor.ctrTextBox()
        Me.CtrMyLabel7 = New NorreNor.ctrMyLabel()
        Me.txtOfficeNo3 = New NorreNor.ctrTextBox()
        Me.CtrMyLabel8 = New NorreNor.ctrMyLabel()
        Me.txtOfficeMobile = New NorreNor.ctrTextBox()
        Me.CtrMyLabel9 = New NorreNor.ctrMyLabel()
        Me.txtOfficeMobile2 = New NorreNor.ctrTextBox()
        Me.CtrMyLabel10 = New NorreNor.ctrMyLabel()
        Me.txtOfficeFax = New NorreNor.ctrTextBox()
        Me.CtrMyLabel11 = New NorreNor.ctrMyLabel()
        Me.txtEmail = New NorreNor.ctrTextBox()
        Me.CtrMyLabel12 = New NorreNor.ctrMyLabel()
        Me.txtWebSite = New NorreNor.ctrTextBox()
        Me.CtrMyLabel13 = New NorreNor.ctrMyLabel()
        Me.txtPBox = New NorreNor.ctrTextBox()
        Me.CtrMyLabel14 = New NorreNor.ctrMyLabel()
        Me.txtPBoxCode = New NorreNor.ctrTextBox()
        Me.CtrSaveCancle1 = New NorreNor.ctrSaveCancle()
        Me.Guna2Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'grpLocationInfo
        '
        Me.grpLocationInfo.CustomBorderColor = System.Drawing.Color.DodgerBlue
        Me.grpLocationInfo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grpLocationInfo.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.grpLocationInfo.Text = "معلومات المكتب"
        Me.grpLocationInfo.Name = "grpLocationInfo"
        Me.Guna2Panel1.Controls.Add(Me.grpLocationInfo)
        '
        'tblFields
        '
        Me.tblFields.ColumnCount = 4
        Me.tblFields.Dock = System.Windows.Forms.DockStyle.Top
        Me.tblFields.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.tblFields.RowCount = 7
        Me.tblFields.Size = New System.Drawing.Size(700, 242)
        Me.tblFields.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 15!))
        Me.tblFields.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 35!))
        Me.tblFields.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 15!))
        Me.tblFields.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 35!))
        Me.tblFields.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 34.0!))
        Me.tblFields.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 34.0!))
        Me.tblFields.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 34.0!))
        Me.tblFields.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 34.0!))
        Me.tblFields.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 34.0!))
        Me.tblFields.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 34.0!))
        Me.tblFields.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 34.0!))
        Me.tblFields.Name = "tblFields"
        '
        'CtrMyLabel1
        '
        Me.CtrMyLabel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtrMyLabel1.strSetLabelText = "اسم المكتب:"
        Me.CtrMyLabel1.Size = New System.Drawing.Size(120, 28)
        Me.CtrMyLabel1.Name = "CtrMyLabel1"
        Me.tblFields.Controls.Add(Me.CtrMyLabel1, 0, 0)
        '
        'txtOfficeName
        '
        Me.txtOfficeName.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtOfficeName.Size = New System.Drawing.Size(200, 28)
        Me.txtOfficeName.Required = True
        Me.txtOfficeName.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtOfficeName.Name = "txtOfficeName"
        Me.tblFields.Controls.Add(Me.txtOfficeName, 1, 0)
        '
        'CtrMyLabel2
        '
        Me.CtrMyLabel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtrMyLabel2.strSetLabelText = "الاسم الثاني:"
        Me.CtrMyLabel2.Size = New System.Drawing.Size(120, 28)
        Me.CtrMyLabel2.Name = "CtrMyLabel2"
        Me.tblFields.Controls.Add(Me.CtrMyLabel2, 2, 0)
        '
        'txtOfficeNameTwo
        '
        Me.txtOfficeNameTwo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtOfficeNameTwo.Size = New System.Drawing.Size(200, 28)
        Me.txtOfficeNameTwo.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtOfficeNameTwo.Name = "txtOfficeNameTwo"
        Me.tblFields.Controls.Add(Me.txtOfficeNameTwo, 3, 0)
        '
        'CtrMyLabel3
        '
        Me.CtrMyLabel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtrMyLabel3.strSetLabelText = "المحامي:"
        Me.CtrMyLabel3.Size = New System.Drawing.Size(120, 28)
        Me.CtrMyLabel3.Name = "CtrMyLabel3"
        Me.tblFields.Controls.Add(Me.CtrMyLabel3, 0, 1)
        '
        'txtLawerName
        '
        Me.txtLawerName.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtLawerName.Size = New System.Drawing.Size(200, 28)
        Me.txtLawerName.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtLawerName.Name = "txtLawerName"
        Me.tblFields.Controls.Add(Me.txtLawerName, 1, 1)
        '
        'CtrMyLabel4
        '
        Me.CtrMyLabel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtrMyLabel4.strSetLabelText = "العنوان:"
        Me.CtrMyLabel4.Size = New System.Drawing.Size(120, 28)
        Me.CtrMyLabel4.Name = "CtrMyLabel4"
        Me.tblFields.Controls.Add(Me.CtrMyLabel4, 2, 1)
        '
        'txtAddress
        '
        Me.txtAddress.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtAddress.Size = New System.Drawing.Size(200, 28)
        Me.txtAddress.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtAddress.Name = "txtAddress"
        Me.tblFields.Controls.Add(Me.txtAddress, 3, 1)
        '
        'CtrMyLabel5
        '
        Me.CtrMyLabel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtrMyLabel5.strSetLabelText = "هاتف 1:"
        Me.CtrMyLabel5.Size = New System.Drawing.Size(120, 28)
        Me.CtrMyLabel5.Name = "CtrMyLabel5"
        Me.tblFields.Controls.Add(Me.CtrMyLabel5, 0, 2)
        '
        'txtOfficeNo
        '
        Me.txtOfficeNo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtOfficeNo.Size = New System.Drawing.Size(200, 28)
        Me.txtOfficeNo.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtOfficeNo.Name = "txtOfficeNo"
        Me.tblFields.Controls.Add(Me.txtOfficeNo, 1, 2)
        '
        'CtrMyLabel6
        '
        Me.CtrMyLabel6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtrMyLabel6.strSetLabelText = "هاتف 2:"
        Me.CtrMyLabel6.Size = New System.Drawing.Size(120, 28)
        Me.CtrMyLabel6.Name = "CtrMyLabel6"
        Me.tblFields.Controls.Add(Me.CtrMyLabel6, 2, 2)
        '
        'txtOfficeNo2
        '
        Me.txtOfficeNo2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtOfficeNo2.Size = New System.Drawing.Size(200, 28)
        Me.txtOfficeNo2.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtOfficeNo2.Name = "txtOfficeNo2"
        Me.tblFields.Controls.Add(Me.txtOfficeNo2, 3, 2)
        '
        'CtrMyLabel7
        '
        Me.CtrMyLabel7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtrMyLabel7.strSetLabelText = "هاتف 3:"
        Me.CtrMyLabel7.Size = New System.Drawing.Size(120, 28)
        Me.CtrMyLabel7.Name = "CtrMyLabel7"
        Me.tblFields.Controls.Add(Me.CtrMyLabel7, 0, 3)
        '
        'txtOfficeNo3
        '
        Me.txtOfficeNo3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtOfficeNo3.Size = New System.Drawing.Size(200, 28)
        Me.txtOfficeNo3.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtOfficeNo3.Name = "txtOfficeNo3"
        Me.tblFields.Controls.Add(Me.txtOfficeNo3, 1, 3)
        '
        'CtrMyLabel8
        '
        Me.CtrMyLabel8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtrMyLabel8.strSetLabelText = "خلوي 1:"
        Me.CtrMyLabel8.Size = New System.Drawing.Size(120, 28)
        Me.CtrMyLabel8.Name = "CtrMyLabel8"
        Me.tblFields.Controls.Add(Me.CtrMyLabel8, 2, 3)
        '
        'txtOfficeMobile
        '
        Me.txtOfficeMobile.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtOfficeMobile.Size = New System.Drawing.Size(200, 28)
        Me.txtOfficeMobile.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtOfficeMobile.Name = "txtOfficeMobile"
        Me.tblFields.Controls.Add(Me.txtOfficeMobile, 3, 3)
        '
        'CtrMyLabel9
        '
        Me.CtrMyLabel9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtrMyLabel9.strSetLabelText = "خلوي 2:"
        Me.CtrMyLabel9.Size = New System.Drawing.Size(120, 28)
        Me.CtrMyLabel9.Name = "CtrMyLabel9"
        Me.tblFields.Controls.Add(Me.CtrMyLabel9, 0, 4)
        '
        'txtOfficeMobile2
        '
        Me.txtOfficeMobile2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtOfficeMobile2.Size = New System.Drawing.Size(200, 28)
        Me.txtOfficeMobile2.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtOfficeMobile2.Name = "txtOfficeMobile2"
        Me.tblFields.Controls.Add(Me.txtOfficeMobile2, 1, 4)
        '
        'CtrMyLabel10
        '
        Me.CtrMyLabel10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtrMyLabel10.strSetLabelText = "فاكس:"
        Me.CtrMyLabel10.Size = New System.Drawing.Size(120, 28)
        Me.CtrMyLabel10.Name = "CtrMyLabel10"
        Me.tblFields.Controls.Add(Me.CtrMyLabel10, 2, 4)
        '
        'txtOfficeFax
        '
        Me.txtOfficeFax.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtOfficeFax.Size = New System.Drawing.Size(200, 28)
        Me.txtOfficeFax.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtOfficeFax.Name = "txtOfficeFax"
        Me.tblFields.Controls.Add(Me.txtOfficeFax, 3, 4)
        '
        'CtrMyLabel11
        '
        Me.CtrMyLabel11.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtrMyLabel11.strSetLabelText = "البريد الالكتروني:"
        Me.CtrMyLabel11.Size = New System.Drawing.Size(120, 28)
        Me.CtrMyLabel11.Name = "CtrMyLabel11"
        Me.tblFields.Controls.Add(Me.CtrMyLabel11, 0, 5)
        '
        'txtEmail
        '
        Me.txtEmail.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtEmail.Size = New System.Drawing.Size(200, 28)
        Me.txtEmail.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtEmail.Name = "txtEmail"
        Me.tblFields.Controls.Add(Me.txtEmail, 1, 5)
        '
        'CtrMyLabel12
        '
        Me.CtrMyLabel12.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtrMyLabel12.strSetLabelText = "الموقع الالكتروني:"
        Me.CtrMyLabel12.Size = New System.Drawing.Size(120, 28)
        Me.CtrMyLabel12.Name = "CtrMyLabel12"
        Me.tblFields.Controls.Add(Me.CtrMyLabel12, 2, 5)
        '
        'txtWebSite
        '
        Me.txtWebSite.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtWebSite.Size = New System.Drawing.Size(200, 28)
        Me.txtWebSite.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtWebSite.Name = "txtWebSite"
        Me.tblFields.Controls.Add(Me.txtWebSite, 3, 5)
        '
        'CtrMyLabel13
        '
        Me.CtrMyLabel13.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtrMyLabel13.strSetLabelText = "صندوق البريد:"
        Me.CtrMyLabel13.Size = New System.Drawing.Size(120, 28)
        Me.CtrMyLabel13.Name = "CtrMyLabel13"
        Me.tblFields.Controls.Add(Me.CtrMyLabel13, 0, 6)
        '
        'txtPBox
        '
        Me.txtPBox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtPBox.Size = New System.Drawing.Size(200, 28)
        Me.txtPBox.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtPBox.Name = "txtPBox"
        Me.tblFields.Controls.Add(Me.txtPBox, 1, 6)
        '
        'CtrMyLabel14
        '
        Me.CtrMyLabel14.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtrMyLabel14.strSetLabelText = "الرمز البريدي:"
        Me.CtrMyLabel14.Size = New System.Drawing.Size(120, 28)
        Me.CtrMyLabel14.Name = "CtrMyLabel14"
        Me.tblFields.Controls.Add(Me.CtrMyLabel14, 2, 6)
        '
        'txtPBoxCode
        '
        Me.txtPBoxCode.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtPBoxCode.Size = New System.Drawing.Size(200, 28)
        Me.txtPBoxCode.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtPBoxCode.Name = "txtPBoxCode"
        Me.tblFields.Controls.Add(Me.txtPBoxCode, 3, 6)
        Me.grpLocationInfo.Controls.Add(Me.tblFields)
        '
        'CtrSaveCancle1
        '
        Me.CtrSaveCancle1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.CtrSaveCancle1.Size = New System.Drawing.Size(150, 36)
        Me.CtrSaveCancle1.Name = "CtrSaveCancle1"
        Me.grpLocationInfo.Controls.Add(Me.CtrSaveCancle1)
        '
        'frmOffice
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(820, 400)
        Me.Name = "frmOffice"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.strSetScreenName = "معلومات المكتب"
        Me.Text = "معلومات المكتب"
        Me.Guna2Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents grpLocationInfo As Guna.UI2.WinForms.Guna2GroupBox
    Friend WithEvents tblFields As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents CtrMyLabel1 As NorreNor.ctrMyLabel
    Friend WithEvents txtOfficeName As NorreNor.ctrTextBox
    Friend WithEvents CtrMyLabel2 As NorreNor.ctrMyLabel
    Friend WithEvents txtOfficeNameTwo As NorreNor.ctrTextBox
    Friend WithEvents CtrMyLabel3 As NorreNor.ctrMyLabel
    Friend WithEvents txtLawerName As NorreNor.ctrTextBox
    Friend WithEvents CtrMyLabel4 As NorreNor.ctrMyLabel
    Friend WithEvents txtAddress As NorreNor.ctrTextBox
    Friend WithEvents CtrMyLabel5 As NorreNor.ctrMyLabel
    Friend WithEvents txtOfficeNo As NorreNor.ctrTextBox
    Friend WithEvents CtrMyLabel6 As NorreNor.ctrMyLabel
    Friend WithEvents txtOfficeNo2 As NorreNor.ctrTextBox
    Friend WithEvents CtrMyLabel7 As NorreNor.ctrMyLabel
    Friend WithEvents txtOfficeNo3 As NorreNor.ctrTextBox
    Friend WithEvents CtrMyLabel8 As NorreNor.ctrMyLabel
    Friend WithEvents txtOfficeMobile As NorreNor.ctrTextBox
    Friend WithEvents CtrMyLabel9 As NorreNor.ctrMyLabel
    Friend WithEvents txtOfficeMobile2 As NorreNor.ctrTextBox
    Friend WithEvents CtrMyLabel10 As NorreNor.ctrMyLabel
    Friend WithEvents txtOfficeFax As NorreNor.ctrTextBox
    Friend WithEvents CtrMyLabel11 As NorreNor.ctrMyLabel
    Friend WithEvents txtEmail As NorreNor.ctrTextBox
    Friend WithEvents CtrMyLabel12 As NorreNor.ctrMyLabel
    Friend WithEvents txtWebSite As NorreNor.ctrTextBox
    Friend WithEvents CtrMyLabel13 As NorreNor.ctrMyLabel
    Friend WithEvents txtPBox As NorreNor.ctrTextBox
    Friend WithEvents CtrMyLabel14 As NorreNor.ctrMyLabel
    Friend WithEvents txtPBoxCode As NorreNor.ctrTextBox
    Friend WithEvents CtrSaveCancle1 As NorreNor.ctrSaveCancle
End Class
