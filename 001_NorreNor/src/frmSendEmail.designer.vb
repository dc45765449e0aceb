<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSendEmail
    Inherits BaseForm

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
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Friend WithEvents CtrMyLabel1 As NorreNor.ctrMyLabel
    Friend WithEvents CtrMyLabel2 As NorreNor.ctrMyLabel
    Friend WithEvents CtrMyLabel3 As NorreNor.ctrMyLabel
    Friend WithEvents CtrMyLabel4 As NorreNor.ctrMyLabel
    Friend WithEvents txtFrom As NorreNor.ctrTextBox
    Friend WithEvents txtTo As NorreNor.ctrTextBox
    Friend WithEvents txtSubject As NorreNor.ctrTextBox
    Friend WithEvents txtBody As NorreNor.ctrTextBox
    Friend WithEvents btnSend As Guna.UI2.WinForms.Guna2Button

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        components = New ComponentModel.Container()
        Me.CtrMyLabel1 = New NorreNor.ctrMyLabel()
        Me.CtrMyLabel2 = New NorreNor.ctrMyLabel()
        Me.CtrMyLabel3 = New NorreNor.ctrMyLabel()
        Me.CtrMyLabel4 = New NorreNor.ctrMyLabel()
        Me.txtFrom = New NorreNor.ctrTextBox()
        Me.txtTo = New NorreNor.ctrTextBox()
        Me.txtSubject = New NorreNor.ctrTextBox()
        Me.txtBody = New NorreNor.ctrTextBox()
        Me.btnSend = New Guna.UI2.WinForms.Guna2Button()
        Me.SuspendLayout()
        '
        'labels (after frmAllAlerts' captions)
        '
        Me.CtrMyLabel1.Location = New System.Drawing.Point(580, 16)
        Me.CtrMyLabel1.Name = "CtrMyLabel1"
        Me.CtrMyLabel1.Size = New System.Drawing.Size(110, 22)
        Me.CtrMyLabel1.strSetLabelText = "من:"
        Me.CtrMyLabel2.Location = New System.Drawing.Point(580, 54)
        Me.CtrMyLabel2.Name = "CtrMyLabel2"
        Me.CtrMyLabel2.Size = New System.Drawing.Size(110, 22)
        Me.CtrMyLabel2.strSetLabelText = "إلى:"
        Me.CtrMyLabel3.Location = New System.Drawing.Point(580, 92)
        Me.CtrMyLabel3.Name = "CtrMyLabel3"
        Me.CtrMyLabel3.Size = New System.Drawing.Size(110, 22)
        Me.CtrMyLabel3.strSetLabelText = "الموضوع:"
        Me.CtrMyLabel4.Location = New System.Drawing.Point(580, 130)
        Me.CtrMyLabel4.Name = "CtrMyLabel4"
        Me.CtrMyLabel4.Size = New System.Drawing.Size(110, 22)
        Me.CtrMyLabel4.strSetLabelText = "نص الرسالة:"
        '
        'txtFrom, txtTo (addresses separated by ;), txtSubject, txtBody
        '
        Me.txtFrom.Location = New System.Drawing.Point(20, 12)
        Me.txtFrom.Name = "txtFrom"
        Me.txtFrom.Size = New System.Drawing.Size(550, 30)
        Me.txtFrom.TabIndex = 0
        Me.txtTo.Location = New System.Drawing.Point(20, 50)
        Me.txtTo.Name = "txtTo"
        Me.txtTo.Size = New System.Drawing.Size(550, 30)
        Me.txtTo.TabIndex = 1
        Me.txtSubject.Location = New System.Drawing.Point(20, 88)
        Me.txtSubject.Name = "txtSubject"
        Me.txtSubject.Size = New System.Drawing.Size(550, 30)
        Me.txtSubject.TabIndex = 2
        Me.txtBody.Location = New System.Drawing.Point(20, 126)
        Me.txtBody.Multiline = True
        Me.txtBody.Name = "txtBody"
        Me.txtBody.Size = New System.Drawing.Size(550, 200)
        Me.txtBody.TabIndex = 3
        '
        'btnSend
        '
        Me.btnSend.Location = New System.Drawing.Point(20, 336)
        Me.btnSend.Name = "btnSend"
        Me.btnSend.Size = New System.Drawing.Size(120, 34)
        Me.btnSend.TabIndex = 4
        Me.btnSend.Text = "إرسال"
        '
        'frmSendEmail
        '
        Me.ClientSize = New System.Drawing.Size(700, 499)
        Me.Guna2Panel1.Controls.Add(Me.CtrMyLabel1)
        Me.Guna2Panel1.Controls.Add(Me.CtrMyLabel2)
        Me.Guna2Panel1.Controls.Add(Me.CtrMyLabel3)
        Me.Guna2Panel1.Controls.Add(Me.CtrMyLabel4)
        Me.Guna2Panel1.Controls.Add(Me.txtFrom)
        Me.Guna2Panel1.Controls.Add(Me.txtTo)
        Me.Guna2Panel1.Controls.Add(Me.txtSubject)
        Me.Guna2Panel1.Controls.Add(Me.txtBody)
        Me.Guna2Panel1.Controls.Add(Me.btnSend)
        Me.Name = "frmSendEmail"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "إرسال بريد"
        Me.ResumeLayout(False)
    End Sub

End Class
