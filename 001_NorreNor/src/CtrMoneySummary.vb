' Fills a money-summary panel from one DashBoardData_V2 record. Callers set objDBData and the
' option properties first, then call FillControlData. It hides the totals table, shows the year
' table, shows or hides the month labels by Isyearly, writes the year, count and culture-formatted
' total, and passes the percentage difference to the up/down indicator.
Imports Common
Imports Common.Globals


Public Class CtrMoneySummary
    Private _objDBData As DashBoardData_V2
    ''' <summary>
    ''' Defaults to Yearly, so the month labels stay hidden unless a caller sets another value.
    ''' </summary>
    Private _Isyearly As enmIsYealyData = enmIsYealyData.Yearly
    Private _thisYear As Integer
    Private _IsFirstRow As Integer
    ''' <summary>
    ''' Handed unchanged to the indicator, with Negativ as its default.
    ''' </summary>
    Private _IsNegativGood As enmIsNegativeValueGood = enmIsNegativeValueGood.Negativ

    Public Property IsNegativGood As enmIsNegativeValueGood
        Get
            Return _IsNegativGood
        End Get
        Set(value As enmIsNegativeValueGood)
            _IsNegativGood = value
        End Set
    End Property
    Public Property Isyearly As enmIsYealyData
        Get
            Return _Isyearly
        End Get
        Set(value As enmIsYealyData)
            _Isyearly = value
        End Set
    End Property
    Public Property ThisYear As Integer
        Get
            Return _thisYear
        End Get
        Set(value As Integer)
            _thisYear = value
        End Set
    End Property

    Public Property IsFirstRow As Integer
        Get
            Return _IsFirstRow
        End Get
        Set(value As Integer)
            _IsFirstRow = value
        End Set
    End Property

    Public Property objDBData As DashBoardData_V2
        Get
            Return _objDBData
        End Get
        Set(value As DashBoardData_V2)
            _objDBData = value
        End Set
    End Property

    ''' <summary>
    ''' Needs objDBData set beforehand; any exception is caught and ignored, so labels written
    ''' before the failure keep their new values.
    ''' </summary>
    Public Sub FillControlData()
        Try

            Me.tblTotal.Visible = False
            Me.tblYear.Visible = True

            If Isyearly = enmIsYealyData.Yearly Then
                lblMonthName.Visible = False
                lblMonth.Visible = False
            Else
                lblMonthName.Visible = True
                lblMonth.Visible = True
                lblMonthName.Text = objDBData.strMonthName
            End If
            ' A value with none (the totals row has no year) shows empty, or 0 for the total.
            lblYear.Text = objDBData.intTheYear.ToString()
            lblCount.Text = objDBData.intTotal_noof.ToString()

            lblValue.Text = ConvertMoney_By_Culture(objDBData.dblTotal.GetValueOrDefault())
            ' The indicator always gets Monthly and Actual here, whatever Isyearly holds.
            IndicatorUpDown1.LoadIndicater(objDBData.dblPrecintage_Diff, IsNegativGood,
                                           enmIsYealyData.Monthly, enmIsPlannedData.Actual)
        Catch ex As Exception

        End Try

    End Sub

End Class
