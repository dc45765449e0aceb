''' <summary>
''' Opening the dashboard: the header and every page are filled from the dashboard procedures,
''' through the page fills and the year-combo handlers (the loader, charts and flows they call are
''' in MajorDashBoard.Missing.vb).
''' </summary>
Partial Public Class MajorDashBoard

#Region "Opening"

    ''' <summary>
    ''' Shows the user and today's date, lists the years in the year combos and fills every page:
    ''' the home page for this month, the others for the first year of their combo, as their
    ''' buttons and combos do. One page that fails is logged and leaves the others filled.
    ''' </summary>
    Private Sub MajorDashBoard_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If GlobalCls.lstLoginInfo IsNot Nothing AndAlso GlobalCls.lstLoginInfo.Count > 0 Then
            lblUserName.Text = GlobalCls.lstLoginInfo(0).strUserName
        End If
        lblDateTodayValue.Text = Date.Today.ToShortDateString

        Dim pages As Action() = {
            Sub() FilldataHome(0, 0),
            Sub()
                cboDashBoard_Case_Yers.Fill()
                If cboDashBoard_Case_Yers.SelectedValue <> -1 Then
                    LoadDashBoard_By_years(cboDashBoard_Case_Yers.SelectedValue, RequestDashBoard_Data.DBCase, 1)
                    FilldataCases()
                End If
            End Sub,
            Sub()
                cboDashBoard_Work_Yers.Fill()
                cboDashBoard_Work_Yers_cboLookUpIndexChanged(cboDashBoard_Work_Yers, EventArgs.Empty)
            End Sub,
            Sub()
                cboDashBoard_Party_Yers.Fill()
                cboDashBoard_Party_Yers_cboLookUpIndexChanged(cboDashBoard_Party_Yers, EventArgs.Empty)
            End Sub,
            Sub()
                cboDashBoard_office_Yers.Fill()
                cboDashBoard_office_Yers_cboLookUpIndexChanged(cboDashBoard_office_Yers, EventArgs.Empty)
            End Sub,
            Sub()
                cboDashBoard_Money_Type.Fill()
                cboDashBoard_Money_Yers.Fill()
            End Sub,
            Sub()
                cboDashBoard_Balance_Yers.Fill()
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
