''' <summary>
''' Shows one dashboard entry's name, update date and a category icon, and opens the matching case
''' or voucher form when its button is clicked. A caller sets objDBData first and then calls
''' FillControlData; the click handler reads the same object again. Flags on Common.GlobalCls are
''' set just before each form kind opens, so later clicks skip creating that kind while its flag
''' stays set.
''' </summary>
Public Class ctrLastClientUpdated
    Public Property objDBData As Common.DashBoardData_V2
    Public Sub FillControlData()
        Try
            ' All three icons are hidden first so that only the category test below decides which
            ' one shows; a category matching neither known string falls through to PBWork.
            PBCase.Visible = False
            PBWork.Visible = False
            PBVoc.Visible = False
            lblTheNameDesc.Text = objDBData.strTheName
            ' The Value of dtmTheDate is converted implicitly to text for the label.
            lbl_UpdateDate.Text = objDBData.dtmTheDate.Value
            If objDBData.strTheCategory = "قضايا" Then
                PBCase.Visible = True
            ElseIf objDBData.strTheCategory = "فواتير" Then
                PBVoc.Visible = True
            Else
                PBWork.Visible = True
            End If
        Catch ex As Exception

        End Try
    End Sub


    Private Sub btnMsgType_Click(sender As Object, e As EventArgs) Handles btnMsgType.Click
        Dim f As frmCase
        If objDBData.strTheCategory = "قضايا" Then
            ' The flag is set before the form is created, so a further click while it remains set
            ' takes the Else branch instead of building another case form.
            If Not Common.GlobalCls.IsOpenCase Then
                Common.GlobalCls.IsOpenCase = True
                Me.Enabled = False
                f = New frmCase
                f.enmFormType = frmCase.FormType.Add
                f.intCaseCode_Sened = objDBData.intTheCode
                Me.Enabled = True
                f.ShowDialog()

            Else
                Common.GlobalCls.IsFormOpend(f)
            End If
        ElseIf objDBData.strTheCategory = "فواتير" Then

            ' intVocType picks the form: 2 opens frmVoucherMaster as Sales, 6 opens frmExpense as
            ' Bill, 1 opens frmVoucherMaster as Purchases; any other value opens nothing.
            If objDBData.intVocType = 2 Then
                If Not Common.GlobalCls.IsOpenInvoiceMaster_INV Then
                    Common.GlobalCls.IsOpenInvoiceMaster_INV = True
                    ' The entry's name is passed as the voucher number, with BlnIsLookUp set on
                    ' the form.
                    Dim frmVoucherMaster As New frmVoucherMaster With {.BlnIsLookUp = True, .strSendVoucherNo = objDBData.strTheName, .intInvoiceType = Common.Globals.VoucherTypes.Sales}
                    frmVoucherMaster.ShowDialog()

                End If
            ElseIf objDBData.intVocType = 6 Then

                If Not Common.GlobalCls.IsOpenInvoiceMaster_Bill Then
                    Common.GlobalCls.IsOpenInvoiceMaster_Bill = True
                    Dim frmInvoiceMaster As New frmExpense With {.BlnIsLookUp = True, .strSendVoucherNo = objDBData.strTheName, .intInvoiceType = Common.Globals.VoucherTypes.Bill}
                    frmInvoiceMaster.ShowDialog()

                End If
            ElseIf objDBData.intVocType = 1 Then

                If Not Common.GlobalCls.IsOpenInvoiceMaster_Buy Then
                    Common.GlobalCls.IsOpenInvoiceMaster_Buy = True
                    Dim frmVoucherMaster As New frmVoucherMaster With {.BlnIsLookUp = True, .strSendVoucherNo = objDBData.strTheName, .intInvoiceType = Common.Globals.VoucherTypes.Purchases}
                    frmVoucherMaster.ShowDialog()

                End If
            End If

        Else
            ' An entry outside both known categories opens no form; the click only shows PBWork.
            PBWork.Visible = True
        End If
    End Sub
End Class
