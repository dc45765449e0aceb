''' <summary>
''' Opening the dashboard: the header and every page are filled from the dashboard procedures,
''' through the page fills and the year-combo handlers (the loader, charts and flows they call are
''' in MajorDashBoard.Missing.vb).
''' </summary>
Partial Public Class MajorDashBoard

#Region "Opening"

    ''' <summary>
    ''' Shows the user and today's date and fills every page as its button and year combo do: the
    ''' home page for this month, the others for all years, where the page fills read the totals
    ''' row (each year combo lists its years and stands on its all-years row: 0, or -1 in the office
    ''' and balance combos, whose rows are offsets from this year). One page that fails is logged
    ''' and leaves the others filled.
    ''' </summary>
    Private Sub MajorDashBoard_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If GlobalCls.lstLoginInfo IsNot Nothing AndAlso GlobalCls.lstLoginInfo.Count > 0 Then
            lblUserName.Text = GlobalCls.lstLoginInfo(0).strUserName
        End If
        lblDateTodayValue.Text = Date.Today.ToShortDateString

        Dim SelectYear = Sub(cbo As ctrComboBox, lngYear As Long)
                             cbo.Fill()
                             cbo.SelectedValue = lngYear
                         End Sub
        Dim pages As Action() = {
            Sub() FilldataHome(0, 0),
            Sub()
                SelectYear(cboDashBoard_Case_Yers, 0L)
                LoadDashBoard_By_years(cboDashBoard_Case_Yers.SelectedValue, RequestDashBoard_Data.DBCase, 1)
                FilldataCases()
            End Sub,
            Sub()
                SelectYear(cboDashBoard_Work_Yers, 0L)
                cboDashBoard_Work_Yers_cboLookUpIndexChanged(cboDashBoard_Work_Yers, EventArgs.Empty)
            End Sub,
            Sub()
                SelectYear(cboDashBoard_Party_Yers, 0L)
                cboDashBoard_Party_Yers_cboLookUpIndexChanged(cboDashBoard_Party_Yers, EventArgs.Empty)
            End Sub,
            Sub()
                SelectYear(cboDashBoard_office_Yers, -1L)
                cboDashBoard_office_Yers_cboLookUpIndexChanged(cboDashBoard_office_Yers, EventArgs.Empty)
            End Sub,
            Sub()
                cboDashBoard_Money_Type.Fill()
                SelectYear(cboDashBoard_Money_Yers, 0L)
            End Sub,
            Sub()
                SelectYear(cboDashBoard_Balance_Yers, -1L)
                cboDashBoard_Balance_Yers_cboLookUpIndexChanged(cboDashBoard_Balance_Yers, EventArgs.Empty)
            End Sub}
        For Each fillPage In pages
            Try
                fillPage()
            Catch ex As Exception
                Common.ErrorHandlercls.WriteError(ex)
            End Try
        Next
    End Sub

#End Region

End Class
