' Builds and resets axes on LiveCharts WinForms Cartesian charts. generateXY adds an X axis
' labelled either with month names or with years taken from a dashboard list, then a Y axis whose
' labels can be formatted as money. ResetGraph restores automatic axis ranges.
Imports Common
Imports Common.Globals
Imports Guna
Imports Google.Apis.Calendar.v3.Data
Imports LiveCharts.Wpf

Public Class UC_LiveChart
    Property chrtEnum As MyChartType
    Public Sub ResetGraph(myChart As LiveCharts.WinForms.CartesianChart)
        ' NaN tells LiveCharts to fit the range to the data again, undoing any zoom or pan on the
        ' first axes.
        myChart.AxisX(0).MinValue = Double.NaN
        myChart.AxisX(0).MaxValue = Double.NaN
        myChart.AxisY(0).MinValue = Double.NaN
        myChart.AxisY(0).MaxValue = Double.NaN
    End Sub
    Private Sub generateXY(MyList As SerializableList(Of DashBoardData), IsYearly As Integer, xName As String, yName As String, myChart As LiveCharts.WinForms.CartesianChart, IsY_Money As Integer)
        Dim ArrString As New List(Of String)()
        Dim strYear As String
        xName = ""
        yName = ""
        If IsYearly = 0 Then
            myChart.AxisX.Add(New Axis() With {.Title = xName, .Labels = New String() {"Jan", "Feb", "Mar", "Apr", "May", "Jun", "Jul", "Aug", "Sep", "Oct", "Nov", "Dec"}, .LabelsRotation = 3.0R})
        ElseIf IsYearly = 1 Then
            For index As Integer = 0 To MyList.Count - 1
                ' The nullable year must be present and non-zero, so a null or 0 year gets no
                ' label.
                If MyList(index).intTheYear IsNot Nothing AndAlso MyList(index).intTheYear Then
                    strYear = CStr(MyList(index).intTheYear)
                    ArrString.Add(strYear)
                End If
            Next
        ElseIf IsYearly = 2 Then
            ' This mode starts at the second entry and has no null check.
            For index As Integer = 1 To MyList.Count - 1
                strYear = CStr(MyList(index).intTheYear)
                ArrString.Add(strYear)
            Next
        End If
        ' Any mode other than 0 adds an axis here; a mode outside 0 to 2 gets no labels.
        If IsYearly <> 0 Then myChart.AxisX.Add(New Axis() With {.Title = xName, .Labels = ArrString.ToArray()})
        If IsY_Money = 1 Then
            myChart.AxisY.Add(New Axis() With {.Title = yName, .LabelFormatter = Function(value) CStr(ConvertMoney_By_Culture_XY(value))})
        Else
            myChart.AxisY.Add(New Axis() With {.Title = yName})
        End If
    End Sub

    Private Sub Reset_Home_Summary_Click(sender As Object, e As EventArgs) Handles Reset_Home_Summary.Click
        ResetGraph(CC_Home_Summary)
    End Sub
End Class
