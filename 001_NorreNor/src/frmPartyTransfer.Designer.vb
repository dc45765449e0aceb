<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPartyTransfer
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
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.UC_PartyTransfer1 = New NorreNor.UC_PartyTransfer()
        Me.Guna2Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Guna2Panel1
        '
        Me.Guna2Panel1.Controls.Add(Me.UC_PartyTransfer1)
        Me.Guna2Panel1.ShadowDecoration.Parent = Me.Guna2Panel1
        Me.Guna2Panel1.Size = New System.Drawing.Size(962, 466)
        '
        'UC_PartyTransfer1
        '
        Me.UC_PartyTransfer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UC_PartyTransfer1.intRelatedCategory = Nothing
        Me.UC_PartyTransfer1.intRelatedCode = Nothing
        Me.UC_PartyTransfer1.Location = New System.Drawing.Point(1, 1)
        Me.UC_PartyTransfer1.lstInheritsData = Nothing
        Me.UC_PartyTransfer1.lstOrginalParentData = Nothing
        Me.UC_PartyTransfer1.Name = "UC_PartyTransfer1"
        Me.UC_PartyTransfer1.ShowRelatedParty = False
        Me.UC_PartyTransfer1.Size = New System.Drawing.Size(960, 464)
        Me.UC_PartyTransfer1.TabIndex = 0
        '
        'frmPartyTransfer
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(962, 508)
        Me.Name = "frmPartyTransfer"
        Me.Controls.SetChildIndex(Me.Guna2Panel1, 0)
        Me.Guna2Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents UC_PartyTransfer1 As UC_PartyTransfer
End Class
