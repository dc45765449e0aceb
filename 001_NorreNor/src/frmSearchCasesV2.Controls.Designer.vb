Partial Class frmSearchCasesV2
    Inherits BaseForm

    Private WithEvents tblNames As System.Windows.Forms.TableLayoutPanel
    Private WithEvents Label3 As System.Windows.Forms.Label
    Private WithEvents TableLayoutPanel3 As System.Windows.Forms.TableLayoutPanel
    Private WithEvents Label1 As System.Windows.Forms.Label
    Private WithEvents Label2 As System.Windows.Forms.Label
    Private WithEvents Label11 As System.Windows.Forms.Label
End Class
