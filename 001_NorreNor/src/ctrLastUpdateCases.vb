Imports Common

''' <summary>
''' Dashboard card of a recently updated case: its name, status and type, and the update date.
''' </summary>
Public Class ctrLastUpdateCases
    Inherits UserControl

    Public Property objDBData As CaseData

    Private lblName As New Label With {.Dock = DockStyle.Top, .Height = 22, .Font = New Font("Tahoma", 9.0!, FontStyle.Bold)}
    Private lblDetail As New Label With {.Dock = DockStyle.Top, .Height = 20}
    Private lblDate As New Label With {.Dock = DockStyle.Top, .Height = 20, .ForeColor = Color.DimGray}

    Public Sub New()
        Size = New Size(260, 66)
        Margin = New Padding(3)
        BackColor = Color.White
        RightToLeft = RightToLeft.Yes
        Controls.AddRange(New Control() {lblDate, lblDetail, lblName})
    End Sub

    ''' <summary>Shows objDBData, which must be set first; a missing date shows "---".</summary>
    Public Sub FillControlData()
        lblName.Text = objDBData.strCaseName
        lblDetail.Text = objDBData.strCaseStatusName & " - " & objDBData.strCaseTypeName
        lblDate.Text = If(objDBData.dtmLastUpdateDate.HasValue, objDBData.dtmLastUpdateDate.Value.ToShortDateString(), "---")
    End Sub
End Class
