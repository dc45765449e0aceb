''' <summary>
''' A lawyer's agenda: the hearings in a date range (HearingCls.Sql_Hearing_Search), of the lawyer chosen
''' (none: every lawyer). Islookup (the unposted-hearings notices) lists the hearings not posted yet.
''' As a lookup (BlnIsLookUp) a double click hands the hearing back in objSelectedBaseData.
''' </summary>
Partial Public Class frmLawyerSchedule

    ' Set on the unposted-hearings notices; not the same as BlnIsLookUp.
    Public Property Islookup As Boolean
    Public lstHearingData As SerializableList(Of HearingData)

    Private Sub frmLawyerSchedule_Load(sender As Object, e As EventArgs) Handles Me.Load
        strSetScreenName = "جدول أعمال المحامي"
        cboUserID.Fill()
        dtpFrom.Value = Date.Today
        dtpTo.Value = Date.Today.AddDays(7)
        btnSearch_Click(btnSearch, EventArgs.Empty)
    End Sub

    Private Sub btnSearch_Click(sender As Object, e As EventArgs) Handles btnSearch.Click
        Dim objHearing As New HearingData With {.intUserID = GlobalCls.lstLoginInfo(0).intUserCode}
        If Islookup Then
            objHearing.intHearingNoticeCode = 1
            objHearing.intHearingType = 1
        Else
            objHearing.dtmFromDate = dtpFrom.Value.Date
            objHearing.dtmToDate = dtpTo.Value.Date
        End If
        lstHearingData = New SerializableList(Of HearingData)
        Dim lngLawyer As Long = If(cboUserID.SelectedValue, -1)
        For Each objRow In If(DAL.HearingCls.Sql_Hearing_Search(objHearing), New SerializableList(Of HearingData))
            If lngLawyer <= 0 OrElse objRow.intUserID = lngLawyer Then lstHearingData.Add(objRow)
        Next
        dgvExecutionMethod.DataSource = Nothing
        dgvExecutionMethod.DataSource = lstHearingData
    End Sub

    Private Sub dgvExecutionMethod_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgvExecutionMethod.CellDoubleClick
        If e.RowIndex < 0 OrElse Not BlnIsLookUp Then Return
        objSelectedBaseData = lstHearingData(e.RowIndex)
        Me.Close()
    End Sub

    Private Sub frmLawyerSchedule_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        GlobalCls.IsOpenLawyerSchedule = False
    End Sub
End Class
