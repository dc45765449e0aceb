''' <summary>
''' The handler type of the btnOpenLookupClosed events the lookup screens raise when a lookup they
''' opened has closed (frmAllAlerts and frmCInvoiceMaster declare their own copy).
''' </summary>
Public Delegate Sub btnOpenLookupClosedEventHandler(ByVal sender As Object, ByVal e As EventArgs)
