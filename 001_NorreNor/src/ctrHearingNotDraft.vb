Imports Common

''' <summary>
''' Dashboard card of a hearing not moved on yet: the case, the hearing's reason and its date.
''' </summary>
Public Class ctrHearingNotDraft
    Inherits UserControl

    Public Property objDBData As HearingData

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
        lblDetail.Text = objDBData.strHearingReason
        lblDate.Text = If(objDBData.dtmFromDate.HasValue, objDBData.dtmFromDate.Value.ToShortDateString(), "---")
    End Sub
End Class
