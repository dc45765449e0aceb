' Fills a dashboard summary tile from a DashBoardData record, using either a totals layout or a
' per-year or per-month row layout. Callers set objDBData, Isyearly, ThisYear and IsFirstRow, then
' call FillControlData, which reads them all.
Imports Common

Public Class ctrOffice_Summary
    Dim _objDBData As DashBoardData
    Property objDBData() As DashBoardData
        Get
            Return _objDBData
        End Get
        Set(ByVal value As DashBoardData)
            _objDBData = value
        End Set
    End Property
    Public Property Isyearly As Globals.enmIsYealyData = Globals.enmIsYealyData.Yearly
    Public Property ThisYear As Integer
    ''' <summary>
    ''' Used as a flag: zero selects the totals layout, and any other value selects the year or
    ''' month row layout.
    ''' </summary>
    Public Property IsFirstRow As Integer

    Public Sub FillControlData()

        Try
            ' Totals row: the year table and month labels are hidden, and the heading text depends
            ' on Isyearly.
            If Me.IsFirstRow = 0 Then
                Me.tblTotal.Visible = True
                Me.tblYear.Visible = False
                Me.lblMonthName.Visible = False
                Me.lblMonth.Visible = False
                If Me.Isyearly = Globals.enmIsYealyData.Yearly Then 'it is Yearly values
                    Me.lblYearSummary.Text = "مجاميع أخر 5 سنوات"
                    ' The up/down indicator is hidden for the multi-year total and shown with
                    ' dblPrecintage_Diff for a single year.
                    Me.IndicatorUpDown1.Visible = False
                Else
                    Me.lblYearSummary.Text = " مجاميع سنة" & Me.ThisYear.ToString
                    Me.IndicatorUpDown1.LoadIndicater(Me.objDBData.dblPrecintage_Diff, Globals.enmIsNegativeValueGood.Yes, Globals.enmIsYealyData.Yearly, Globals.enmIsPlannedData.Yes)

                End If
                Me.PBNotPaid.BackColor = Color.Gold
                Me.lblCount.Text = Me.objDBData.intTotal_No_Of_Items
                Me.lblValue.Text = Common.Globals.ConvertMoney_By_Culture(Me.objDBData.dblTotal)

            Else 'year or month data
                Me.tblTotal.Visible = False
                Me.tblYear.Visible = True

                ' Month labels show only for monthly data, while year, count, value and indicator
                ' are filled in both cases, with the indicator passed Isyearly instead of a fixed
                ' Yearly.
                If Me.Isyearly = Globals.enmIsYealyData.Yearly Then  'it is a year data
                    Me.lblMonthName.Visible = False
                    Me.lblMonth.Visible = False

                Else 'it is monthly data
                    Me.lblMonthName.Visible = True
                    Me.lblMonth.Visible = True
                    Me.lblMonthName.Text = Me.objDBData.strMonthName
                End If
                Me.lblYear.Text = Me.objDBData.intTheYear
                Me.lblCount.Text = Me.objDBData.intTotal_No_Of_Items
                Me.lblValue.Text = Common.Globals.ConvertMoney_By_Culture(Me.objDBData.dblTotal)
                Me.IndicatorUpDown1.LoadIndicater(Me.objDBData.dblPrecintage_Diff, Globals.enmIsNegativeValueGood.Yes, Me.Isyearly, Globals.enmIsPlannedData.Yes)

            End If
        Catch ex As Exception

        End Try

    End Sub

End Class
