' Shows one expense record from objDBData on this control's labels and icons, so objDBData must be
' set before FillControlData is called.
Imports Common
Public Class ctrOfficeLastTen
    Public Property objDBData As OfficeExpensData
    Public Sub FillControlData()
        Try
            ' If any step throws, the Catch skips every assignment after it.
            lblDate.Text = objDBData.dtmExpDate.Value.ToShortDateString()
            lblName.Text = objDBData.strExp
            lblValue.Text = Globals.ConvertMoney_By_Culture(objDBData.dblExpAmount)
            ' A missing receive date shows "---".
            lblPaidDate.Text = If(objDBData.dtmExpReceiveDate.HasValue, objDBData.dtmExpReceiveDate.Value.ToShortDateString(), "---")

            'Cash = 0, Cheque = 1
            If objDBData.intExpPaidType = 0 Then
                PBCash.Visible = True
                PBCheque.Visible = False
            Else
                PBCash.Visible = False
                PBCheque.Visible = True
            End If
            ' Only 1 counts as paid.
            If objDBData.blnIsPaid = 1 Then
                PBPaid.Visible = True
                PBNotPaid.Visible = False
            Else
                PBPaid.Visible = False
                PBNotPaid.Visible = True
            End If
        Catch ex As Exception

        End Try
    End Sub
End Class
