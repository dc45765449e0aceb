''' <summary>
''' The parties part of the alerts screen; the screen only enables and disables it so far (it keeps
''' the alert's parties itself, in lstAlertPartyData).
''' </summary>
Public Class ctrAlertParties
    Inherits UserControl
End Class
