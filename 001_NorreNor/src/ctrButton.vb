''' <summary>
''' A flat, white-on-dark-blue button whose background follows its enabled state: dark blue when
''' enabled, a light system color when disabled. While the private enable flag is False, both the
''' enabled-change and paint handlers force the control back to disabled. Clicks reach Click
''' handlers only when the button type is Normal.
''' </summary>
Public Class ctrButton

    Dim clMyColor = Color.FromArgb(64, 64, 64)
    Private _objEnmButtonType As CtrButtonTypeEnm = CtrButtonTypeEnm.Normal
    Private _blnEnableDisableButton As Boolean = True
    Private _blnPrivilegeFetched As Boolean = False


    Public Enum CtrButtonTypeEnm
        Normal = 1
        AddUpdate = 2
        Delete = 3
        Opener = 4
    End Enum

    Public Sub New()
        InitializeComponent()
        Me.BackColor = Color.FromArgb(46, 72, 114)
        Me.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ForeColor = System.Drawing.Color.White

    End Sub


    ''' <summary>
    ''' Setting Enabled to False here raises this handler again, but the inner check stops a loop
    ''' because Enabled is already False by then.
    ''' </summary>
    Private Sub ctrButton_EnabledChanged(sender As System.Object, e As System.EventArgs) Handles Me.EnabledChanged
        Dim objCtr As Button = CType(sender, Button)
        If _blnEnableDisableButton = False Then
            objCtr.BackColor = System.Drawing.SystemColors.ControlLightLight
            If Me.Enabled = True Then
                Me.Enabled = False
            End If
            Me.Invalidate()
            Return
        End If

        If objCtr.Enabled = False Then
            objCtr.BackColor = System.Drawing.SystemColors.ControlLightLight
        Else
            objCtr.BackColor = Color.FromArgb(46, 72, 114)
        End If
        Me.Invalidate()
    End Sub

    Public Property objEnmButtonType() As CtrButtonTypeEnm
        Get
            Return _objEnmButtonType
        End Get
        Set(ByVal value As CtrButtonTypeEnm)
            _objEnmButtonType = value
        End Set
    End Property

    ''' <summary>
    ''' Clicks on AddUpdate, Delete and Opener buttons are dropped, because only Normal reaches the
    ''' base OnClick.
    ''' </summary>
    Protected Overrides Sub OnClick(ByVal e As System.EventArgs)
        Select Case _objEnmButtonType
            Case CtrButtonTypeEnm.Normal
                MyBase.OnClick(e)
        End Select
    End Sub


    ''' <summary>
    ''' Applies the flag-driven disable again on each repaint.
    ''' </summary>
    Private Sub ctrButton_Paint(sender As System.Object, e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        If _blnEnableDisableButton = False Then
            If Me.Enabled = True Then
                Me.Enabled = False
            End If
        End If
    End Sub
End Class
