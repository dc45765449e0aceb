' Runs the payment-voucher screen for one invoice. Toolbar handlers record the chosen operation in
' objEnumSelectedOperation, and Save or Post then calls an Add, Update or Post method. That method
' fills objExecutionMethodData from the controls through FillDataObject and passes it to
' VoucherCls.Sql_PaymentMaster_Trans. The list that call returns replaces lstPaymentData, and an
' After*Complete method rebinds the grid and resets the form. validateAllControls keeps the total
' of non-deleted payments within the invoice's dblAmountATD. intInvoiceType is read in Load and
' FormClosed, so it must be set before the form loads; it picks the captions, the toolbar's form
' kind and which open flag is cleared.
Option Strict Off
Imports Common
Imports DAL
Imports Common.Globals


Partial Public Class frmPayments
    Inherits BaseForm

#Region "PaymentMember"
    ''' <summary>
    ''' Builds objExecutionMethodData for the given operation. Insert and Update copy every value
    ''' from the controls into the fresh object the caller just created. PostUpdate and Delete
    ''' instead take the lstPaymentData entry for the selected grid row and change only its flags
    ''' and audit fields. Update, PostUpdate and Delete read SelectedRows(0), so a row must be
    ''' selected.
    ''' </summary>
    Public Sub FillDataObject(ByVal LookUpOperationEnum As LookUpOperationEnm, Optional ByVal post As Boolean = False)


        Select Case LookUpOperationEnum

            Case LookUpOperationEnm.Insert
                ' strOpr carries the operation name with the data to Sql_PaymentMaster_Trans; each
                ' case sets its own value.
                objExecutionMethodData.strOpr = "Add"
                objExecutionMethodData.blnPosted = post
                objExecutionMethodData.strVoucherNo = txtInvNo.Text
                objExecutionMethodData.strNote = txtExpNote.Text
                objExecutionMethodData.strRefNo = txtRefNo.Text
                objExecutionMethodData.dtmPayDate = dtpPayDate.Value
                objExecutionMethodData.dblAmount = Convert.ToDouble(txtAmount.Text)
                ' With Option Strict Off these SelectedValue objects are converted to the field
                ' types at run time.
                objExecutionMethodData.intPaymentType = cboPaymentType.SelectedValue
                objExecutionMethodData.intPayeeCode = cboUserID.SelectedValue
                objExecutionMethodData.intAcc_Code = cboAccount.SelectedValue
                ' The voucher type comes from the first row of lstVoucherMasterData, the invoice
                ' loaded in Load, so that list must not be empty here.
                objExecutionMethodData.intVoucherType = lstVoucherMasterData(0).intVoucherType
                ' Maps the invoice type to intIs_DR_CR: a purchase invoice or a bill gives CR, a sales
                ' invoice DR and an invoice note None. Any other type leaves the value the new object
                ' was created with. Only Insert sets this field.
                If intInvoiceType = VoucherTypes.PurchaseInv Then
                    objExecutionMethodData.intIs_DR_CR = VoucherDebitCredit.CR
                ElseIf intInvoiceType = VoucherTypes.SalesInvoice Then
                    objExecutionMethodData.intIs_DR_CR = VoucherDebitCredit.DR
                ElseIf intInvoiceType = VoucherTypes.InvoiceNote Then
                    objExecutionMethodData.intIs_DR_CR = VoucherDebitCredit.None
                ElseIf intInvoiceType = VoucherTypes.Bills Then
                    objExecutionMethodData.intIs_DR_CR = VoucherDebitCredit.CR
                End If
                ' On insert the creator and the last updater are both the logged-in user; no
                ' update date is set in this case.
                objExecutionMethodData.intCreatedBy = GlobalCls.lstLoginInfo(0).intUserCode
                objExecutionMethodData.intLastUpdatedBy = GlobalCls.lstLoginInfo(0).intUserCode

            Case LookUpOperationEnm.Update
                objExecutionMethodData.strOpr = "Update"
                objExecutionMethodData.blnPosted = post
                ' The selected row's strPaymentNo is kept, so the edit targets that existing
                ' payment while the other values come from the controls.
                objExecutionMethodData.strPaymentNo = lstPaymentData(dgvExecutionMethod.SelectedRows(0).Index).strPaymentNo
                objExecutionMethodData.strVoucherNo = txtInvNo.Text
                objExecutionMethodData.strNote = txtExpNote.Text
                objExecutionMethodData.strRefNo = txtRefNo.Text
                objExecutionMethodData.dtmPayDate = dtpPayDate.Value
                objExecutionMethodData.dblAmount = Convert.ToDouble(txtAmount.Text)
                objExecutionMethodData.intPaymentType = cboPaymentType.SelectedValue
                objExecutionMethodData.intPayeeCode = cboUserID.SelectedValue
                objExecutionMethodData.intAcc_Code = cboAccount.SelectedValue
                objExecutionMethodData.intVoucherType = lstVoucherMasterData(0).intVoucherType
                objExecutionMethodData.intLastUpdatedBy = GlobalCls.lstLoginInfo(0).intUserCode
                objExecutionMethodData.dtmLastUpdateDate = DateTime.Now

            Case LookUpOperationEnm.PostUpdate
                ' The selected item is reused as it is; only the posted flag and the audit fields
                ' change.
                objExecutionMethodData = lstPaymentData(dgvExecutionMethod.SelectedRows(0).Index)
                objExecutionMethodData.strOpr = "PostUpdate"
                objExecutionMethodData.blnPosted = post
                objExecutionMethodData.intLastUpdatedBy = GlobalCls.lstLoginInfo(0).intUserCode
                objExecutionMethodData.dtmLastUpdateDate = DateTime.Now
            Case LookUpOperationEnm.Delete
                objExecutionMethodData = lstPaymentData(dgvExecutionMethod.SelectedRows(0).Index)
                objExecutionMethodData.strOpr = "Delete"
                ' Delete marks the payment with intPStatus 1 instead of removing it.
                ' validateAllControls and the grid click handler both treat 1 as deleted.
                objExecutionMethodData.intPStatus = 1
                objExecutionMethodData.intLastUpdatedBy = GlobalCls.lstLoginInfo(0).intUserCode
                objExecutionMethodData.dtmLastUpdateDate = DateTime.Now
        End Select
    End Sub
    ''' <summary>
    ''' Inserts a new payment: validate, fill, send, then take the returned list as lstPaymentData
    ''' and let AfterInsertComplete rebind and reset the screen. blnSucessOperation is set before
    ''' the database call, so it is True even if that call throws.
    ''' </summary>
    Private Sub AddExecutionMethod(Optional ByVal post As Boolean = False)
        objExecutionMethodData = New VoucherMasterPaymentData
        Try

            ' Validated first: an empty amount would fail its conversion in FillDataObject.
            If validateAllControls() Then
                FillDataObject(LookUpOperationEnm.Insert, post)
                blnSucessOperation = True
                CtrSaveCancle1.blnShowAsynchronousImage(True)
                ' The returned list replaces the whole of lstPaymentData, and AfterInsertComplete
                ' binds it to the grid.
                lstPaymentData = VoucherCls.Sql_PaymentMaster_Trans(objExecutionMethodData)
                Me.Refresh()
                Call AfterInsertComplete()
            End If
        Catch ex As Exception
            ErrorHandlercls.WriteError(ex)
        End Try

    End Sub
    ''' <summary>
    ''' Saves an edited payment. The object is filled with the Update case and post left at False.
    ''' If it matches the row being edited, the form is reset and nothing is sent.
    ''' </summary>
    Private Sub UpdateExecutionMethod(Optional ByVal post As Boolean = False)
        objExecutionMethodData = New VoucherMasterPaymentData
        Try
            FillDataObject(LookUpOperationEnm.Update)
            If lstPaymentData(dgvExecutionMethod.CurrentRow.Index).blnCompareTwoObjects(objExecutionMethodData) Then
                Call EnableDisableUpdateDelete(False)
                Call EnableDisableFormObjects(True)
                Call ClearForm()
                Exit Sub
            End If

            ' Passing the row's stored amount lets validateAllControls subtract it, so the edited
            ' payment is not counted twice. With live payments 300 and 200, editing the 200 to 250
            ' gives 500 + 250 - 200 = 550 to check against dblAmountATD.
            If validateAllControls(lstPaymentData(dgvExecutionMethod.CurrentRow.Index).dblAmount.Value) Then
                CtrSaveCancle1.blnShowAsynchronousImage(True)
                Me.Refresh()
                lstPaymentData = VoucherCls.Sql_PaymentMaster_Trans(objExecutionMethodData)
                Call AfterUpdateComplete()

            End If

        Catch ex As Exception
            ErrorHandlercls.WriteError(ex)
        End Try

    End Sub
    ''' <summary>
    ''' Used by the Post/UnPost button. The object is filled with the Update case, so strOpr is
    ''' "Update", the values come from the controls and blnPosted takes post.
    ''' </summary>
    Private Sub UpdateExecutionMethodPost(Optional ByVal post As Boolean = False)
        objExecutionMethodData = New VoucherMasterPaymentData
        Try
            FillDataObject(LookUpOperationEnm.Update, post)
            ' When the Select button set PostUpdate, the record is sent at once, with no change
            ' check and no amount validation.
            If objEnumSelectedOperation = LookUpOperationEnm.PostUpdate Then
                CtrSaveCancle1.blnShowAsynchronousImage(True)
                Me.Refresh()
                lstPaymentData = VoucherCls.Sql_PaymentMaster_Trans(objExecutionMethodData)
                Call AfterUpdateComplete()
            Else
                ' Otherwise this runs the same compare, validate and save steps as
                ' UpdateExecutionMethod.
                If lstPaymentData(dgvExecutionMethod.CurrentRow.Index).blnCompareTwoObjects(objExecutionMethodData) Then
                    Call EnableDisableUpdateDelete(False)
                    Call EnableDisableFormObjects(True)
                    Call ClearForm()
                    Exit Sub
                End If

                If validateAllControls(lstPaymentData(dgvExecutionMethod.CurrentRow.Index).dblAmount.Value) Then
                    CtrSaveCancle1.blnShowAsynchronousImage(True)
                    Me.Refresh()
                    lstPaymentData = VoucherCls.Sql_PaymentMaster_Trans(objExecutionMethodData)
                    Call AfterUpdateComplete()

                End If
            End If

        Catch ex As Exception
            ErrorHandlercls.WriteError(ex)
        End Try

    End Sub
    ''' <summary>
    ''' Asks for confirmation, then soft-deletes the selected payment.
    ''' </summary>
    Private Sub DeleteExecutedMethod()

        If MessageShowCls.ShowDialog(Dalvatra.ConfirmDelete) = Windows.Forms.DialogResult.Yes Then
            objExecutionMethodData = New VoucherMasterPaymentData
            Try
                Dim lstLoclObj As New Common.SerializableList(Of VoucherMasterPaymentData)
                CtrEditDeleteAdd1.blnShowAsynchronousImage(True, True)
                Me.Refresh()
                Call FillDataObject(LookUpOperationEnm.Delete)
                ' The list returned here goes to a local variable and not to lstPaymentData.
                lstLoclObj = VoucherCls.Sql_PaymentMaster_Trans(objExecutionMethodData)
                ' The marked object is written back into its grid slot, so the row stays in the
                ' list with intPStatus 1. AfterDeleteComplete and CalculateBalance then work from
                ' that list.
                lstPaymentData(dgvExecutionMethod.SelectedRows(0).Index) = objExecutionMethodData
                Call AfterDeleteComplete()
                Call CalculateBalance()
            Catch ex As Exception
                ErrorHandlercls.WriteError(ex)
            End Try
        End If
    End Sub
#End Region

#Region "Buttons State"
    ''' <summary>
    ''' The Update, Delete and Select (Post) buttons are always switched together.
    ''' </summary>
    Private Sub EnableDisableUpdateDelete(ByVal iblnFlag As Boolean)
        CtrEditDeleteAdd1.btnUpdateEnabled = iblnFlag
        CtrEditDeleteAdd1.btnDeleteEnabled = iblnFlag
        CtrEditDeleteAdd1.btnSelectEnabled = iblnFlag
    End Sub
#End Region

#Region "Refetch Data Grid"
    Private Function blnRefetchExecMethod(ByVal iintExecMethodId As Integer) As Boolean

        Return False
    End Function
#End Region

#Region "Validate Controls"
    ''' <summary>
    ''' Returns False and shows a message when the amount is blank, when the new total would exceed
    ''' the invoice's dblAmountATD, or when no payment type is chosen. If an exception is caught and
    ''' logged, the function falls through and returns the default False. updateAmount is the old
    ''' value of a payment being edited; it is 0 for an insert.
    ''' </summary>
    Private Function validateAllControls(Optional ByVal updateAmount As Decimal = 0) As Boolean
        Try

            Dim totalPaymentAmount As Double = 0

            If txtAmount.Text.Trim = "" Then
                MessageShowCls.ShowInfo(Dalvatra.RequiredField)
                txtAmount.Focus()
                Return False
            End If

            'Total Payment Amount----------------
            For i = 0 To lstPaymentData.Count - 1
                ' Only rows with intPStatus 0 count toward the total, so soft-deleted payments
                ' free up their amount.
                If lstPaymentData(i).intPStatus = 0 Then
                    totalPaymentAmount = totalPaymentAmount + lstPaymentData(i).dblAmount
                End If
            Next
            ' For an insert with live payments of 600, typing 300 gives 600 + 300 - 0 = 900.
            totalPaymentAmount = totalPaymentAmount + Convert.ToDouble(txtAmount.Text) - Convert.ToDouble(updateAmount)


            ' The check uses a strict greater-than, so a total equal to the limit passes. With
            ' dblAmountATD 1000 and 600 already paid, 400 is accepted and 401 is rejected.
            If (totalPaymentAmount > lstVoucherMasterData(0).dblAmountATD) Then
                MessageShowCls.ShowInfo(Dalvatra.TotalPaymentLager & " " & lstVoucherMasterData(0).dblAmountATD.ToString)
                txtAmount.Focus()
                Return False
            End If

            ' "-1" is the unselected payment type; with Option Strict Off the comparison is
            ' late-bound. Focus goes to txtAmount even for this error.
            If cboPaymentType.SelectedValue = "-1" Then
                MessageShowCls.ShowInfo(Dalvatra.RequiredField)
                txtAmount.Focus()
                Return False
            End If

            Return True
        Catch ex As Exception
            ErrorHandlercls.WriteError(ex)
        End Try

    End Function
#End Region

#Region "Special Controls"
    ''' <summary>
    ''' Marks the payment number and amount boxes as required with yellow while editing, and returns
    ''' them to the form's grey otherwise. The form is refreshed so the colour change appears at
    ''' once.
    ''' </summary>
    Private Sub SetRequiredColor(ByVal blnYellow As Boolean)

        If blnYellow Then
            txtPaymentNO.BackColor = Color.LightYellow
            txtAmount.BackColor = Color.LightYellow
        Else
            txtPaymentNO.BackColor = Color.FromArgb(224, 223, 227)
            txtAmount.BackColor = Color.FromArgb(224, 223, 227)
        End If
        Me.Refresh()
    End Sub
    ''' <summary>
    ''' Makes the screen read-only by disabling the edit group and the add/edit/delete toolbar.
    ''' </summary>
    Private Sub ViewOnly()
        grpLocationInfo.Enabled = False
        CtrEditDeleteAdd1.Enabled = False
    End Sub
#End Region


#Region "Form Events"

    Private Sub frmPayments_FormClosed(ByVal sender As System.Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
        ' Payments, ReturnPurchase and PurchaseInv clear IsOpenPayments (as their openers set it).
        ' Receivables, SalesInvoice and InvoiceNote clear IsOpenReceives.
        If intInvoiceType.Value = VoucherTypes.payments Then
            GlobalCls.IsOpenPayments = False
        ElseIf intInvoiceType.Value = VoucherTypes.Receivables Then
            GlobalCls.IsOpenReceives = False 'لانو فتح فاتورة شراء في فتح فاتورة مبيعات لانو افتراضي
        ElseIf intInvoiceType.Value = VoucherTypes.SalesInvoice OrElse intInvoiceType.Value = VoucherTypes.InvoiceNote Then
            GlobalCls.IsOpenReceives = False 'لانو فتح فاتورة شراء في فتح فاتورة مبيعات لانو افتراضي
        ElseIf intInvoiceType.Value = VoucherTypes.ReturnPurchase Then
            GlobalCls.IsOpenPayments = False 'لانو فتح فاتورة شراء في فتح فاتورة مبيعات لانو افتراضي
        ElseIf intInvoiceType.Value = VoucherTypes.PurchaseInv Then
            GlobalCls.IsOpenPayments = False
        End If
    End Sub

    ''' <summary>
    ''' Sets up the screen. intInvoiceType chooses the captions and the toolbar's form kind. In
    ''' lookup mode the invoice is loaded from strSendVoucherNo and Add is enabled; without lookup
    ''' mode Add stays disabled.
    ''' </summary>
    Private Sub frmPayments_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            CtrEditDeleteAdd1.btnSelect.Text = " Post"
            CtrOpenReport1.Enabled = False
            blnSucessOperation = False
            Call EnableDisableFormObjects(True)
            intPageNo = 0
            cboPaymentType.Fill()
            cboUserID.Fill()

            ' Payments and ReturnPurchase share one set of captions and the payments kind.
            ' SalesInvoice and InvoiceNote share the other captions but use different kinds. Any
            ' other type keeps the designer text.
            If intInvoiceType.Value = Common.Globals.VoucherTypes.payments Then


                strSetScreenName = " شاشة اصدار الدفعات "


                grpLocation.Text = "سندات الصرف"
                grpLocationInfo.Text = "معلومات الصرف"

                Me.CtrEditDeleteAdd1.MajorFourmEnmType = MajorFourmEnm.payments

            ElseIf intInvoiceType.Value = VoucherTypes.SalesInvoice Then
                CtrEditDeleteAdd1.MajorFourmEnmType = MajorFourmEnm.receives
                strSetScreenName = " شاشة اصدار المقبوضات "
                grpLocation.Text = "سندات القبض"
                grpLocationInfo.Text = "معلومات القبض"

            ElseIf intInvoiceType.Value = VoucherTypes.ReturnPurchase Then
                Me.CtrEditDeleteAdd1.MajorFourmEnmType = MajorFourmEnm.payments
                strSetScreenName = " شاشة اصدار الدفعات "
                grpLocation.Text = "سندات الصرف"
                grpLocationInfo.Text = "معلومات الصرف"

            ElseIf intInvoiceType.Value = VoucherTypes.InvoiceNote Then
                Me.CtrEditDeleteAdd1.MajorFourmEnmType = MajorFourmEnm.CSales
                strSetScreenName = " شاشة اصدار المقبوضات "
                grpLocation.Text = "سندات القبض"
                grpLocationInfo.Text = "معلومات القبض"

            End If

            EnableDisableUpdateDelete(False)
            CtrRowCounter1.CountableGrid = dgvExecutionMethod

            CtrEditDeleteAdd1.btnAddEnabled = False


            If BlnIsLookUp = True Then
                txtInvNo.Text = strSendVoucherNo

                CtrEditDeleteAdd1.btnAddEnabled = True
                ' Loads lstVoucherMasterData for the voucher number. FillDataObject and
                ' validateAllControls later read its first row.
                FillExecutionMethod_Get_VOC_NO(strSendVoucherNo)
                If lstVoucherMasterData IsNot Nothing Then

                    If lstVoucherMasterData.Count > 0 Then
                        lblPartyName.Text = lstVoucherMasterData(0).strPartyName
                    Else
                        lblPartyName.Text = lstVoucherMasterData(0).strPartyName

                    End If
                End If
                ' For a full payment, the insert starts at once. The amount is set only after the
                ' Add handler has cleared txtAmount; in the other order the balance would be
                ' wiped.
                If strPaymentBehav = "FullPayment" Then
                    CtrEditSearchExecutionMethod_btnAddClick(Nothing, Nothing)
                    txtAmount.Text = lblInvBalanceAmount.Text
                End If

            Else
                CtrEditDeleteAdd1.btnAddEnabled = False
            End If
            CtrOpenReport1.MajorFourmEnmType = MajorFourmEnm.VouchersPayment
        Catch ex As Exception
            ErrorHandlercls.WriteError(ex)
        End Try
    End Sub

    ''' <summary>
    ''' A double-click takes the same path as the Post/UnPost button.
    ''' </summary>
    Private Sub lsbExecutionMethod_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs)
        CtrEditSearchExecutionMethod_btnSelectClick(Nothing, Nothing)
    End Sub
    Private Sub CtrHelpExitExecutionMethod_btnExitClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Close()
    End Sub
    Private Sub CtrEditDeleteAdd1_BackgroundImageLayoutChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CtrEditDeleteAdd1.BackgroundImageLayoutChanged

    End Sub
#End Region


#Region "New,Update,Delete Methods of Class"

#Region "New"
    ''' <summary>
    ''' Starts an insert: records Insert as the pending operation, unlocks the inputs, blanks the
    ''' text fields and sets the pay date to today. The Save handler acts on this mode.
    ''' </summary>
    Private Sub CtrEditSearchExecutionMethod_btnAddClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CtrEditDeleteAdd1.btnAddClick
        Call SetRequiredColor(True)
        objEnumSelectedOperation = LookUpOperationEnm.Insert
        EnableDisableFormObjects(False)
        txtRefNo.Text = ""
        txtPaymentNO.Text = ""
        txtExpNote.Text = ""
        txtAmount.Text = ""

        dtpPayDate.Value = Date.Today

        txtAmount.Focus()
    End Sub
#End Region

#Region "Update"
    ''' <summary>
    ''' Only switches to Update mode and unlocks the inputs. The fields keep the values bound from
    ''' the selected row until Save.
    ''' </summary>
    Private Sub CtrEditSearchExecutionMethod_btnUpdateClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CtrEditDeleteAdd1.btnUpdateClick

        objEnumSelectedOperation = LookUpOperationEnm.Update
        EnableDisableFormObjects(False)
        SetRequiredColor(True)
    End Sub
#End Region

#Region "Delete"
    ''' <summary>
    ''' A posted payment is refused before any confirmation, so it must be unposted before it can be
    ''' deleted.
    ''' </summary>
    Private Sub CtrEditSearchExecutionMethod_btnDeleteClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CtrEditDeleteAdd1.btnDeleteClick
        If lstPaymentData(dgvExecutionMethod.CurrentRow.Index).blnPosted Then
            MessageShowCls.ShowError(Dalvatra.CantDeletePostedPayment)
            Exit Sub
        End If
        objEnumSelectedOperation = LookUpOperationEnm.Delete
        Call DeleteExecutedMethod()
    End Sub
#End Region

#Region "Select"
    ''' <summary>
    ''' Toggles posting on the selected row: a posted row is sent with post False, which unposts it;
    ''' an unposted row is sent with post True.
    ''' </summary>
    Private Sub CtrEditSearchExecutionMethod_btnSelectClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CtrEditDeleteAdd1.btnSelectClick

        objEnumSelectedOperation = LookUpOperationEnm.PostUpdate
        If lstPaymentData(dgvExecutionMethod.CurrentRow.Index).blnPosted Then
            Call UpdateExecutionMethodPost()
        Else
            Call UpdateExecutionMethodPost(True)
        End If
    End Sub
#End Region

#Region "Cancel"
    ''' <summary>
    ''' The form is reset only when CtrSaveCancle1.Affirm is True; otherwise the edit stays open.
    ''' </summary>
    Private Sub CtrSaveCancelExecutionMethod_btnCancelClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CtrSaveCancle1.btnCancelClick
        If CtrSaveCancle1.Affirm Then
            ClearForm()
            EnableDisableFormObjects(True)
            EnableDisableUpdateDelete(False)
        End If
    End Sub
#End Region

#Region "Save"
    ''' <summary>
    ''' Save handles only Insert and Update. PostUpdate and Delete run straight from their own
    ''' buttons.
    ''' </summary>
    Private Sub CtrSaveCancelExecutionMethod_btnSaveClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CtrSaveCancle1.btnSaveClick
        Select Case objEnumSelectedOperation
            Case LookUpOperationEnm.Insert

                Call AddExecutionMethod()
            Case LookUpOperationEnm.Update

                Call UpdateExecutionMethod()
        End Select
    End Sub
#End Region

#End Region

#Region "ListBox Selection"
    ''' <summary>
    ''' A row click binds that row to the inputs and sets the Post or UnPost caption. For a
    ''' soft-deleted row it disables Delete and Post while Update stays enabled. A header click
    ''' sorts by that column and keeps the same payment selected.
    ''' </summary>
    Private Sub dgvExecutionMethod_CellMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles dgvExecutionMethod.CellMouseClick
        Try

            If e.RowIndex <> -1 Then
                If dgvExecutionMethod.SelectedCells.Count > 0 Then
                    Call EnableDisableUpdateDelete(True)
                    BindingData(BaseData.EnumOperator.CurrentRow)
                    CtrOpenReport1.Enabled = True
                    If lstPaymentData(dgvExecutionMethod.SelectedRows(0).Index).blnPosted Then
                        CtrEditDeleteAdd1.btnSelect.Text = "UnPost"
                    Else
                        CtrEditDeleteAdd1.btnSelect.Text = " Post"
                    End If
                    If lstPaymentData(dgvExecutionMethod.SelectedRows(0).Index).intPStatus = 1 Then
                        CtrEditDeleteAdd1.btnDeleteEnabled = False
                        CtrEditDeleteAdd1.btnSelectEnabled = False
                    Else
                        CtrEditDeleteAdd1.btnDeleteEnabled = True
                        CtrEditDeleteAdd1.btnSelectEnabled = True
                    End If
                Else
                    Call EnableDisableUpdateDelete(False)
                    CtrOpenReport1.Enabled = False
                End If
            ElseIf e.RowIndex = -1 AndAlso e.ColumnIndex > -1 Then
                'هان عملية ترتيب داتا جريد فيو من خلال الضغط على العامود   
                Dim order As System.ComponentModel.ListSortDirection = GridUtilCls.objGetInvertColumnOrder(dgvExecutionMethod, e.ColumnIndex)

                Dim pobjitem As VoucherMasterPaymentData = Nothing
                If dgvExecutionMethod.SelectedRows IsNot Nothing AndAlso dgvExecutionMethod.SelectedRows.Count <> 0 Then
                    ' اذا كن هناك سطر مختارر
                    pobjitem = CType(dgvExecutionMethod.SelectedRows(0).DataBoundItem, VoucherMasterPaymentData)

                End If

                GridUtilCls.SortGrid(dgvExecutionMethod, dgvExecutionMethod.Columns(e.ColumnIndex), order)

                ' After sorting, the previously selected item is found again by its position in
                ' lstPaymentData. If it is not found, the selection is cleared.
                If pobjitem IsNot Nothing AndAlso lstPaymentData.IndexOf(pobjitem) > -1 Then
                    GridUtilCls.SelectForDisplay(dgvExecutionMethod, lstPaymentData.IndexOf(pobjitem), True)
                Else
                    dgvExecutionMethod.ClearSelection()
                End If
            End If

        Catch ex As Exception
            ErrorHandlercls.WriteError(ex)
        End Try

    End Sub
    Private Sub dgvExecutionMethod_CellMouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles dgvExecutionMethod.CellMouseDoubleClick
        ' Double-click posting runs only when the form is not an MDI child.
        If Not Me.IsMdiChild Then CtrEditSearchExecutionMethod_btnSelectClick(Nothing, Nothing)
    End Sub


    ''' <summary>
    ''' Clears the selection and resets paging. intPageNo is assigned first, so its label uses the
    ''' old page count; setting intPageCount does not refresh lblPageNo.
    ''' </summary>
    Private Sub frmPayments_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Shown
        dgvExecutionMethod.ClearSelection()
        intPageNo = 0
        intPageCount = 1
    End Sub
#End Region

    ''' <summary>
    ''' Returns True only when the invoice number box holds something other than blanks.
    ''' </summary>
    Private Function CheckExists() As Boolean
        If Me.txtInvNo.Text.Trim = "" Then
            Return False
        Else
            Return True
        End If
    End Function

#Region "After Events"
    ''' <summary>
    ''' Rebinds the grid from the list the insert returned, hides the busy image, drops the working
    ''' object, and resets the inputs, buttons and field colours.
    ''' </summary>
    Private Sub AfterInsertComplete()
        FillExecutionMethod_No_DataBase(lstPaymentData)
        CtrSaveCancle1.blnShowAsynchronousImage(False)
        Me.Refresh()
        objExecutionMethodData = Nothing
        ClearForm()
        EnableDisableFormObjects(True)
        EnableDisableUpdateDelete(False)
        SetRequiredColor(False)
    End Sub
    ''' <summary>
    ''' Same as AfterInsertComplete except that it does not reset the required-field colours.
    ''' </summary>
    Private Sub AfterUpdateComplete()
        FillExecutionMethod_No_DataBase(lstPaymentData)
        CtrSaveCancle1.blnShowAsynchronousImage(False)
        Me.Refresh()
        objExecutionMethodData = Nothing
        ClearForm()
        EnableDisableFormObjects(True)
        EnableDisableUpdateDelete(False)
    End Sub
    ''' <summary>
    ''' If the list is now empty it steps back one page; the intPageNo setter clamps 0 - 1 to 0.
    ''' </summary>
    Private Sub AfterDeleteComplete()
        If lstPaymentData IsNot Nothing AndAlso lstPaymentData.Count = 0 Then
            intPageNo = intPageNo.Value - 1
        End If

        FillExecutionMethod_No_DataBase(lstPaymentData)
        CtrEditDeleteAdd1.blnShowAsynchronousImage(False, True)
        Me.Refresh()
        objExecutionMethodData = Nothing
        ClearForm()
        EnableDisableFormObjects(True)
        EnableDisableUpdateDelete(False)
    End Sub
#End Region

    ''' <summary>
    ''' When a row is selected, this enables the row buttons and binds the current row; with no
    ''' selection it disables them.
    ''' </summary>
    Private Sub dgvExecutionMethod_SelectionChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            If dgvExecutionMethod.SelectedRows.Count > 0 Then
                Call EnableDisableUpdateDelete(True)
                BindingData(BaseData.EnumOperator.CurrentRow)
            Else
                Call EnableDisableUpdateDelete(False)

            End If

        Catch ex As Exception
            ErrorHandlercls.WriteError(ex)
        End Try
    End Sub

    Private Sub CtrExitHelp1_btnHelpClick(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

#Region "Paging"
    ''' <summary>
    ''' The setter clamps negative pages to 0 and writes the label as "count / page+1". For example,
    ''' a count of 3 with page 1 shows "3 / 2"; with no count it shows only page+1. Assigning
    ''' Nothing throws, because value.Value is read.
    ''' </summary>
    Public Property intPageNo() As Nullable(Of Long)
        Get
            Return _intPageNo
        End Get
        Set(ByVal value As Nullable(Of Long))
            If value.Value < 0 Then
                _intPageNo = 0
            Else
                _intPageNo = value.Value
            End If
            If Not intPageCount.HasValue Then
                lblPageNo.Text = CStr(_intPageNo.Value + 1)
            ElseIf value.Value = 0 Then
                lblPageNo.Text = CStr(intPageCount.Value) & " / " & CStr(_intPageNo.Value + 1)
            Else
                lblPageNo.Text = CStr(intPageCount.Value) & " / " & CStr(_intPageNo.Value + 1)
            End If
        End Set
    End Property

    ''' <summary>
    ''' Plain wrapper over _intPageCount. It does not update lblPageNo.
    ''' </summary>
    Private Property intPageCount() As Nullable(Of Long)
        Get
            Return _intPageCount
        End Get
        Set(ByVal value As Nullable(Of Long))
            _intPageCount = value
        End Set
    End Property

    Private Sub Paging(ByVal objList As Object)

    End Sub
#End Region
End Class
