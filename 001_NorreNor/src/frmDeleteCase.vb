' Lets a user enter a case number (court type, city, serial, year) in ctrCaseNoCreate, look it up
' with DAL.CaseCls.CheckcaseIsExists, and then delete the first matching record with
' DAL.CaseCls.Delete. ValidateCaseNew fills objCaseData, the lookup in btnGetCase_Click stores its
' result in lstCaseData, and the save handler reads lstCaseData(0), so a lookup has to come before
' a save. btnGetCase changes role according to its caption: one caption runs the lookup, the other
' resets the inputs. The save/cancel control is hidden on load and shown when a lookup finds a
' case.
Imports System.Windows.Forms
Imports Common


Public Class frmDeleteCase

    ''' <summary>
    ''' Built again on each ValidateCaseNew call and filled only after all four case-number fields
    ''' pass; the lookup sends it to CheckcaseIsExists.
    ''' </summary>
    Private objCaseData As CaseData
    ''' <summary>
    ''' Result of the latest lookup; the save handler deletes its first element.
    ''' </summary>
    Private lstCaseData As SerializableList(Of CaseData)

    ''' <summary>
    ''' Starts as LookupNonInitiated; the add, update and delete handlers each set it to their own
    ''' Initiated value.
    ''' </summary>
    Public objEnumSelectedOperation As Globals.LookUpOperationEnm = Globals.LookUpOperationEnm.LookupNonInitiated
    Public Event btnOpenLookupClosed(ByVal sender As Object, ByVal e As EventArgs)

    Public Property blnSucessOperation As Boolean


    Public Property intLocation As Long?


    Public Property intCourtType As Long?


    Public Property intSerial As Long?


    Public Property intYear As Long?


    ''' <summary>
    ''' The flag works in reverse: True hides CtrSaveCancle1 and False shows it, the opposite of
    ''' EnableDisableTabs.
    ''' </summary>
    Private Sub EnableDisableFormObjects(ByVal iblnBool As Boolean)
        CtrSaveCancle1.Visible = Not iblnBool
    End Sub

    Public Sub ClearForm()
        txtClocation.Text = ""
        SetRequiredColor(False)
    End Sub


    Private Sub DeleteExecutedMethod()
        Try
            If MessageShowCls.ShowDialog(Dalvatra.ConfirmDelete, "") = DialogResult.Yes Then
                Try
                    ' Turns the progress image on; AfterDeleteComplete turns it off again as its
                    ' last step.
                    Call CtrSaveCancle1.blnShowAsynchronousImage(True, False)
                    Call AfterDeleteComplete()

                Catch _Ex As Exception
                    ErrorHandlercls.WriteError(_Ex)
                End Try
            End If
        Catch ex As Exception
        End Try
    End Sub


    Private Function validateAllControls() As Boolean
        Try
            Return True
        Catch ex As Exception
        End Try
    End Function


    ''' <summary>
    ''' Yellow marks txtClocation as required during add or update; Refresh repaints the form at
    ''' once.
    ''' </summary>
    Private Sub SetRequiredColor(ByVal blnYellow As Boolean)
        If blnYellow Then
            Me.txtClocation.BackColor = Color.LightYellow
        Else
            Me.txtClocation.BackColor = SystemColors.Control
        End If
        Refresh()
    End Sub

    Private Sub ViewOnly()
        grpLocationInfo.Enabled = False
    End Sub

    ''' <summary>
    ''' True shows CtrSaveCancle1, the opposite sense of EnableDisableFormObjects.
    ''' </summary>
    Private Sub EnableDisableTabs(ByVal ibool As Boolean)
        CtrSaveCancle1.Visible = ibool
    End Sub


    ''' <summary>
    ''' Checks court type, city, serial and year in that order and stops at the first failure,
    ''' showing RequiredField and focusing that control. For example, a serial of "12a" fails
    ''' IsNumeric and focuses txtSerial even when the year is also blank; objCaseData then stays an
    ''' empty new instance.
    ''' </summary>
    Private Function ValidateCaseNew() As Boolean
        objCaseData = New CaseData

        ' A SelectedValue of -1 counts as no selection.
        If ctrCaseNoCreate.cboCourtType.SelectedValue = -1 Then
            MessageShowCls.ShowError(Dalvatra.RequiredField)
            ctrCaseNoCreate.cboCourtType.Focus()
            Return False
        ElseIf ctrCaseNoCreate.cboCity.SelectedValue = -1 Then
            MessageShowCls.ShowError(Dalvatra.RequiredField)
            ctrCaseNoCreate.cboCity.Focus()
            Return False
        ElseIf ctrCaseNoCreate.txtSerial.Text.Trim = "" OrElse Not IsNumeric(ctrCaseNoCreate.txtSerial.Text) Then
            MessageShowCls.ShowError(Dalvatra.RequiredField)
            ctrCaseNoCreate.txtSerial.Focus()
            Return False
        ElseIf ctrCaseNoCreate.txtYear.Text.Trim = "" OrElse Not IsNumeric(ctrCaseNoCreate.txtYear.Text) Then
            MessageShowCls.ShowError(Dalvatra.RequiredField)
            ctrCaseNoCreate.txtYear.Focus()
            Return False
        End If


        objCaseData.intCourtType = DirectCast(ctrCaseNoCreate.cboCourtType.SelectedValue, Long?)
        objCaseData.intLocation = DirectCast(ctrCaseNoCreate.cboCity.SelectedValue, Long?)
        ' Blank and non-numeric text are rejected above.
        objCaseData.intSerial = CLng(ctrCaseNoCreate.txtSerial.Text)
        objCaseData.intYear = CLng(ctrCaseNoCreate.txtYear.Text)
        ' Reads the user code from the first login entry, so lstLoginInfo must not be empty.
        objCaseData.loginLUserID = GlobalCls.lstLoginInfo(0).intUserCode

        Return True
    End Function

    Private Sub ClearControl()
        ctrCaseNoCreate.Reset()
    End Sub

    Private Sub EnableDisableUpdateDelete(ByVal iblnFlag As Boolean)
    End Sub

    ''' <summary>
    ''' Resets GlobalCls.IsOpenDeleteCase however the form is closed.
    ''' </summary>
    Private Sub frmDeleteCase_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) _
        Handles Me.FormClosed
        GlobalCls.IsOpenDeleteCase = False
    End Sub

    ''' <summary>
    ''' Starts with the save/cancel control hidden and the case-number control initialised.
    ''' </summary>
    Private Sub frmDeleteCase_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        blnSucessOperation = False
        EnableDisableFormObjects(True)
        EnableDisableUpdateDelete(False)
        Me.ctrCaseNoCreate.Initiate()

    End Sub


    Private Sub lsbExecutionMethod_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs)
        CtrEditSearchExecutionMethod_btnSelectClick(Nothing, Nothing)
    End Sub


    Private Sub CtrHelpExitExecutionMethod_btnExitClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If IsMdiChild Then
        End If
        Me.Close()
    End Sub


    Private Sub CtrEditSearchExecutionMethod_btnAddClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ClearForm()
        SetRequiredColor(True)
        objEnumSelectedOperation = Globals.LookUpOperationEnm.LookupInitiated
        EnableDisableFormObjects(False)
        txtClocation.Text = ""
        txtClocation.Focus()

    End Sub


    Private Sub CtrEditSearchExecutionMethod_btnUpdateClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        objEnumSelectedOperation = Globals.LookUpOperationEnm.LookupUpdateInitiated
        EnableDisableFormObjects(False)
        txtClocation.Focus()
        SetRequiredColor(True)
    End Sub


    Private Sub CtrEditSearchExecutionMethod_btnDeleteClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        objEnumSelectedOperation = Globals.LookUpOperationEnm.LookupDeleteInitiated
        DeleteExecutedMethod()
    End Sub
    Private Sub CtrEditSearchExecutionMethod_btnSelectClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Exit Sub
    End Sub


    ''' <summary>
    ''' Does nothing unless CtrSaveCancle1.Affirm is True; otherwise it clears the form and hides
    ''' the save/cancel control again.
    ''' </summary>
    Private Sub CtrSaveCancelExecutionMethod_btnCancelClick(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles CtrSaveCancle1.btnCancelClick
        If CtrSaveCancle1.Affirm Then
            ClearForm()
            EnableDisableFormObjects(True)
            EnableDisableUpdateDelete(False)
        End If

    End Sub

    Private Sub frmDeleteCase_Shown(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles Me.Shown
    End Sub


    ''' <summary>
    ''' Shows the success message, clears the form, hides the save/cancel control and finally hides
    ''' the progress image.
    ''' </summary>
    Private Sub AfterDeleteComplete()
        Me.Refresh()
        MessageShowCls.ShowSuccess(Dalvatra.SaveSucessfully)
        ClearForm()
        EnableDisableFormObjects(True)
        EnableDisableUpdateDelete(False)
        Call CtrSaveCancle1.blnShowAsynchronousImage(False, False)
    End Sub

    Private Sub CtrExitHelp1_btnHelpClick(ByVal sender As Object, ByVal e As EventArgs)
    End Sub

    ''' <summary>
    ''' The initial caption means validate and look up; any other caption means reset for a new
    ''' lookup.
    ''' </summary>
    Private Sub btnGetCase_Click(sender As Object, e As EventArgs) Handles btnGetCase.Click
        If btnGetCase.Text = "إحضار" Then
            If ValidateCaseNew() Then
                lstCaseData = DAL.CaseCls.CheckcaseIsExists(objCaseData)
                ' This check runs before the existence check, so a first record with code -100
                ' shows CantAccessExculsiveCase and ends the click.
                If Not lstCaseData Is Nothing AndAlso lstCaseData.Count > 0 AndAlso lstCaseData(0).intCaseCode.Value = -100 Then
                    MessageShowCls.ShowError(Dalvatra.CantAccessExculsiveCase)
                    Return
                End If
                ' Any first-record code other than -1 counts as found: the inputs are locked and
                ' the caption switches so that the next click resets. Suppose the code is 57: the
                ' case is found. A code of -1, a null list or an empty list shows NotExists and
                ' leaves the inputs editable.
                If Not lstCaseData Is Nothing AndAlso lstCaseData.Count > 0 AndAlso lstCaseData(0).intCaseCode.Value <> -1 Then
                    EnableDisableTabs(True)
                    ctrCaseNoCreate.Enabled = False
                    btnGetCase.Text = "اعادة إحضار"

                Else
                    MessageShowCls.ShowError(Dalvatra.NotExists)
                    EnableDisableTabs(False)
                    ctrCaseNoCreate.Enabled = True
                End If
            End If
        Else
            ' Restores the lookup caption, hides the save control, marks all four inputs required
            ' again, re-enables them and clears them through Reset.
            btnGetCase.Text = "إحضار"
            EnableDisableTabs(False)
            ctrCaseNoCreate.cboCourtType.Required = True
            ctrCaseNoCreate.cboCity.Required = True
            ctrCaseNoCreate.txtSerial.Required = True
            ctrCaseNoCreate.txtYear.Required = True
            ctrCaseNoCreate.Enabled = True
            ClearControl()
        End If
    End Sub

    Private Sub CtrSaveCancle1_btnSaveClick(sender As Object, e As EventArgs) Handles CtrSaveCancle1.btnSaveClick

        ' Uses lstCaseData from the preceding lookup and sends its first record to Delete.
        DAL.CaseCls.Delete(lstCaseData(0))
        MessageShowCls.ShowSuccess(Dalvatra.SaveSucessfully)

    End Sub


    Private Sub Panel4_Paint(sender As Object, e As PaintEventArgs) Handles Panel4.Paint

    End Sub

    Private Sub CtrSaveCancle1_Load(sender As Object, e As EventArgs) Handles CtrSaveCancle1.Load

    End Sub
End Class
