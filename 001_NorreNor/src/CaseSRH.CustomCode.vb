' CaseSRH's mode, its custom case-code box and the locking of the number's parts, as frmCase uses
' them.
Partial Class CaseSRH

    ''' <summary>What the case number is being used for: NONE while it is typed, GetMode once a
    ''' case is fetched by it.</summary>
    Public Enum OprEnum
        NONE = 0
        GetMode = 1
    End Enum

    Public Property enmMode As OprEnum

    ''' <summary>The office's own code for a case, typed instead of the court number.</summary>
    Public WithEvents txtCaseCodeCustomNO As ctrTextBox

    Public Sub New()
        InitializeComponent()
        txtCaseCodeCustomNO = New ctrTextBox()
        txtCaseCodeCustomNO.Name = "txtCaseCodeCustomNO"
        txtCaseCodeCustomNO.Dock = DockStyle.Right
        txtCaseCodeCustomNO.Width = 100
        tblCaseNo.Controls.Add(txtCaseCodeCustomNO)
    End Sub

    ''' <summary>Opens or locks the number's parts (court, city, serial, year) and the custom code.</summary>
    Public Sub EnableDisableCaseNO(ByVal iblnEnable As Boolean, ByVal iblnCustomEnable As Boolean)
        cboCourtType.Enabled = iblnEnable
        cboCity.Enabled = iblnEnable
        txtSerial.Enabled = iblnEnable
        txtYear.Enabled = iblnEnable
        txtCaseCodeCustomNO.Enabled = iblnCustomEnable
    End Sub

End Class
