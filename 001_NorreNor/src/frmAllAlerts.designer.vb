Imports Common
Imports Common.Classes
Partial Class frmAllAlerts
    Inherits BaseForm

    Friend WithEvents CtrSaveCancle1 As ctrSaveCancle
    Friend WithEvents txtAlertNote As NorreNor.ctrTextBox
    Friend WithEvents txtAlertReason As NorreNor.ctrTextBox
    Friend WithEvents cboTEMCategory As NorreNor.ctrComboBox
    Friend WithEvents TableLayoutPanel1 As TableLayoutPanel
    Friend WithEvents CtrComboBox1 As ctrComboBox
    Friend WithEvents Label3 As Label
    Friend WithEvents CtrAlertParties1 As ctrAlertParties
    Friend WithEvents Panel2 As Guna.UI2.WinForms.Guna2Panel
    Friend WithEvents CtrMyLabel1 As NorreNor.ctrMyLabel
    Friend WithEvents CtrMyLabel3 As NorreNor.ctrMyLabel
    Friend WithEvents dtpDueDate As Guna.UI.WinForms.GunaDateTimePicker
    Friend WithEvents CtrMyLabel4 As NorreNor.ctrMyLabel
    Friend WithEvents CtrMyLabel6 As NorreNor.ctrMyLabel
    Friend WithEvents CtrMyLabel5 As NorreNor.ctrMyLabel
    Friend WithEvents CtrMyLabel8 As NorreNor.ctrMyLabel
    Friend WithEvents btnEvent As Guna.UI.WinForms.GunaAdvenceButton
    Friend WithEvents pnlCompleted As System.Windows.Forms.Panel
    Friend WithEvents btnCompleted As Guna.UI.WinForms.GunaAdvenceButton
    Friend WithEvents tblEventHours As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents CtrMyLabel11 As NorreNor.ctrMyLabel
    Friend WithEvents cboUserID As NorreNor.ctrComboBox
    Friend WithEvents swAllDay As Guna.UI2.WinForms.Guna2ToggleSwitch
    Friend WithEvents CtrMyLabel9 As NorreNor.ctrMyLabel
    Friend WithEvents CtrMyLabel12 As NorreNor.ctrMyLabel
    Friend WithEvents cboLabelColored As Guna.UI2.WinForms.Guna2ComboBox
    Friend WithEvents cboReminderDuration As NorreNor.ctrComboBox
    Friend WithEvents BunifuPages1 As Bunifu.UI.WinForms.BunifuPages
    Friend WithEvents TP_Main As TabPage
    Friend WithEvents pnlInProgress As System.Windows.Forms.Panel
    Friend WithEvents btnInProgress As Guna.UI.WinForms.GunaAdvenceButton
    Friend WithEvents pnlNew As System.Windows.Forms.Panel
    Friend WithEvents btnNew As Guna.UI.WinForms.GunaAdvenceButton
    Friend WithEvents TP_SendTo_Custom As System.Windows.Forms.TabPage
    Friend WithEvents TP_Files As TabPage
    Friend WithEvents pnlRightMenue As Guna.UI2.WinForms.Guna2Panel
    Friend WithEvents btnSendTo_Custom As Guna.UI2.WinForms.Guna2CircleButton
    Friend WithEvents dtpTimeTo As DateTimePicker
    Friend WithEvents dtpTimeFrom As DateTimePicker
    Friend WithEvents btnOpen As Guna.UI.WinForms.GunaTileButton
    Friend WithEvents TEMSelectedFormDesc As NorreNor.ctrTextBox
    Friend WithEvents cboRelatedCategory As NorreNor.ctrComboBox
    Friend WithEvents CtrMyLabel2 As NorreNor.ctrMyLabel
    Friend WithEvents pnlRelatedCode As System.Windows.Forms.Panel
    Friend WithEvents btnUP_Folder As Bunifu.Framework.UI.BunifuImageButton
    Friend WithEvents btn_C_File As Guna.UI2.WinForms.Guna2CircleButton
    Friend WithEvents btn_A_SendEMail As Guna.UI2.WinForms.Guna2CircleButton
    Friend WithEvents btnSendToGoogle As Guna.UI2.WinForms.Guna2CircleButton
    Friend WithEvents txtSubCategory As ctrTextBox
    Friend WithEvents MultiSelectionComboBox1 As Syncfusion.Windows.Forms.Tools.MultiSelectionComboBox
    Friend WithEvents Panel1 As Panel
    Friend WithEvents CtrScreenOpener2 As NorreNor.ctrScreenOpener
    Friend WithEvents GradientLabel3 As Syncfusion.Windows.Forms.Tools.GradientLabel
    Friend WithEvents CtrScreenOpener1 As ctrScreenOpener
End Class
