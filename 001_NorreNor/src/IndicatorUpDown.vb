Imports Common.Globals

''' <summary>
''' Up/down indicator of the dashboards: an arrow and the change in percent, green when the change
''' is good and red when it is bad (a fall is good where negative values are good, e.g. costs).
''' </summary>
Public Class IndicatorUpDown
    Inherits UserControl

    Friend lblIndicator As Label

    Public Sub New()
        lblIndicator = New Label With {.Dock = DockStyle.Fill, .TextAlign = ContentAlignment.MiddleCenter, .AutoSize = False}
        Controls.Add(lblIndicator)
    End Sub

    Public Sub LoadIndicater(ByVal dblValue As Double?, ByVal enmNegativeGood As enmIsNegativeValueGood,
                             Optional ByVal enmYearly As enmIsYealyData = enmIsYealyData.Yearly,
                             Optional ByVal enmPlanned As enmIsPlannedData = enmIsPlannedData.Actual)
        ' The value is already a percentage (the callers multiply by 100). Nothing counts as 0.
        Dim dblPerc As Double = If(dblValue, 0)
        Dim blnNegativeGood As Boolean = (enmNegativeGood = enmIsNegativeValueGood.Yes)
        If dblPerc = 0 Then
            lblIndicator.Text = "0%"
            lblIndicator.ForeColor = Color.Gray
        Else
            lblIndicator.Text = If(dblPerc > 0, "▲ ", "▼ ") & Math.Round(Math.Abs(dblPerc), 2).ToString() & "%"
            lblIndicator.ForeColor = If((dblPerc > 0) <> blnNegativeGood, Color.SeaGreen, Color.Crimson)
        End If
    End Sub
End Class
