' Lets the user enter a case number (court type, city, serial and year), look the case up, and,
' after confirming, unlink it from the cases linked to it. btnGetCase_Click calls ValidateCaseNew,
' which builds objCaseData from the case-number control; the lookup then fills lstCaseData, which
' the save handler later reads. The save/cancel panel is hidden on load and shown only after a
' successful lookup, so unlinking always needs a found case first. Each unlink also adds a line to
' the shared LstLogStatusData list, which is kept to at most ten entries.
Imports Guna.UI.WinForms
Imports Bunifu.UI.WinForms
Imports Common

Public Class frmCaseUnlink
#Region "Main Function"
    ''' <summary>
    ''' Built by ValidateCaseNew and passed to the existence check; it is replaced on every
    ''' validation.
    ''' </summary>
    Dim objCaseData As Common.CaseData
    ''' <summary>
    ''' Result of the last lookup; only its first item is read, both for the sentinel checks and for
    ''' the unlink.
    ''' </summary>
    Dim lstCaseData As SerializableList(Of Common.CaseData)
    ''' <summary>
    ''' Defaults to View.
    ''' </summary>
    Public objEnumSelectedOperation As Global.Common.Globals.LookUpOperationEnm = Global.Common.Globals.LookUpOperationEnm.View

    Private _blnSucessOperation As Boolean
    Public Event btnOpenLookupClosed(ByVal sender As System.Object, ByVal e As System.EventArgs)

    Public Property blnSucessOperation() As Boolean
        Get
            Return _blnSucessOperation
        End Get
        Set(ByVal Value As Boolean)
            _blnSucessOperation = Value
        End Set
    End Property
    Private _intLocation As Long?
    Public Property intLocation() As Long?
        Get
            Return _intLocation
        End Get
        Set(ByVal Value As Long?)
            _intLocation = Value
        End Set
    End Property
    Private _intCourtType As Long?
    Public Property intCourtType() As Long?
        Get
            Return _intCourtType
        End Get
        Set(ByVal Value As Long?)
            _intCourtType = Value
        End Set
    End Property
    Private _intSerial As Long?
    Public Property intSerial() As Long?
        Get
            Return _intSerial
        End Get
        Set(ByVal Value As Long?)
            _intSerial = Value
        End Set
    End Property
    Private _intYear As Long?
    Public Property intYear() As Long?
        Get
            Return _intYear
        End Get
        Set(ByVal Value As Long?)
            _intYear = Value
        End Set
    End Property
    ''' <summary>
    ''' Passing True hides the save/cancel panel, the reverse of EnableDisableTabs.
    ''' </summary>
    Private Sub EnableDisableFormObjects(ByVal iblnBool As Boolean)
        CtrSaveCancle1.Visible = Not iblnBool
    End Sub
    ''' <summary>
    ''' Empties the location box and puts its background back to the normal control colour.
    ''' </summary>
    Overloads Sub ClearForm()
        txtClocation.Text = ""
        Call SetRequiredColor(False)
    End Sub
    ''' <summary>
    ''' Shows the busy image only after the user confirms; AfterDeleteComplete hides it again.
    ''' Errors in the outer block end the method without any message.
    ''' </summary>
    Private Sub DeleteExecutedMethod()
        Try
            If MessageShowCls.ShowDialog(Dalvatra.ConfirmDelete, "") = DialogResult.Yes Then
                Try
                    CtrSaveCancle1.blnShowAsynchronousImage(True, False)
                    Call AfterDeleteComplete()
                Catch ex As Exception
                    Call ErrorHandlercls.WriteError(ex)
                End Try
            End If
        Catch ex As Exception
            Exit Sub
        End Try
    End Sub
    Private Function validateAllControls() As Boolean
        Try
            validateAllControls = True
        Catch ex As Exception
            Exit Function
        End Try
    End Function
    ''' <summary>
    ''' Light yellow marks the location box as required; False restores the system control colour.
    ''' Refresh repaints at once.
    ''' </summary>
    Private Sub SetRequiredColor(ByVal blnYellow As Boolean)
        If blnYellow = True Then
            txtClocation.BackColor = Color.LightYellow
        Else
            txtClocation.BackColor = System.Drawing.SystemColors.Control
        End If
        Me.Refresh()
    End Sub
    Private Sub ViewOnly()
        grpLocationInfo.Enabled = False
    End Sub
    Private Sub EnableDisableTabs(ByVal ibool As Boolean)
        CtrSaveCancle1.Visible = ibool
    End Sub

    ''' <summary>
    ''' Checks the fields in a fixed order and stops at the first empty one, putting focus on it. A
    ''' combo value of -1 counts as nothing selected, and a serial or year made only of spaces
    ''' counts as empty. objCaseData is filled only when all four checks pass, with the current
    ''' user's code taken from the first login entry.
    ''' </summary>
    Private Function ValidateCaseNew() As Boolean
        objCaseData = New Common.CaseData
        If ctrCaseNoCreate.cboCourtType.SelectedValue = -1 Then
            MessageShowCls.ShowError(Dalvatra.RequiredField)
            ctrCaseNoCreate.cboCourtType.Focus()
            Return False
        ElseIf ctrCaseNoCreate.cboCity.SelectedValue = -1 Then
            MessageShowCls.ShowError(Dalvatra.RequiredField)
            ctrCaseNoCreate.cboCity.Focus()
            Return False
        ElseIf ctrCaseNoCreate.txtSerial.Text.Trim = "" Then
            MessageShowCls.ShowError(Dalvatra.RequiredField)
            ctrCaseNoCreate.txtSerial.Focus()
            Return False
        ElseIf ctrCaseNoCreate.txtYear.Text.Trim = "" Then
            MessageShowCls.ShowError(Dalvatra.RequiredField)
            ctrCaseNoCreate.txtYear.Focus()
            Return False
        Else
            objCaseData.intCourtType = ctrCaseNoCreate.cboCourtType.SelectedValue
            objCaseData.intLocation = ctrCaseNoCreate.cboCity.SelectedValue
            objCaseData.intSerial = ctrCaseNoCreate.txtSerial.Text
            objCaseData.intYear = ctrCaseNoCreate.txtYear.Text
            objCaseData.loginLUserID = lstLoginInfo.Item(0).intUserCode
            Return True
        End If

    End Function

    Private Sub ClearControl()
        ctrCaseNoCreate.Reset()
    End Sub
    Private Sub EnableDisableUpdateDelete(ByVal iblnFlag As Boolean)
    End Sub
#End Region

    ''' <summary>
    ''' Clears the shared flag that marks this form as open.
    ''' </summary>
    Private Sub frmCaseUnlink_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        GlobalCls.IsOpenUnlinkCase = False
    End Sub

    ''' <summary>
    ''' Starts with no success recorded and the save/cancel panel hidden, then sets up the
    ''' case-number control.
    ''' </summary>
    Private Sub frmCaseUnlink_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        blnSucessOperation = False
        Call EnableDisableFormObjects(True)
        Call EnableDisableUpdateDelete(False)
        Call ManagePrevilige()

        ctrCaseNoCreate.Initiate()
    End Sub

    Private Sub lsbExecutionMethod_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub CtrHelpExitExecutionMethod_btnExitClick(ByVal sender As Object, ByVal e As EventArgs)
        Me.Close()
    End Sub

    Private Sub CtrSaveCancelExecutionMethod_btnCancelClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CtrSaveCancle1.btnCancelClick
        ' Cancelling resets the form only when the user confirms through Affirm.
        If CtrSaveCancle1.Affirm = True Then
            ClearForm()
            EnableDisableFormObjects(True)
            EnableDisableUpdateDelete(False)
        End If
    End Sub

    Private Sub AfterDeleteComplete()
        Me.Refresh()
        MessageShowCls.ShowSuccess(Dalvatra.SaveSucessfully)
        ClearForm()
        EnableDisableFormObjects(True)
        EnableDisableUpdateDelete(False)
        CtrSaveCancle1.blnShowAsynchronousImage(False, False)
    End Sub

    ''' <summary>
    ''' The button's caption also records its mode: with the fetch caption it runs a lookup, and
    ''' with any other caption it resets the form for a new lookup.
    ''' </summary>
    Private Sub btnGetCase_Click(sender As Object, e As EventArgs) Handles btnGetCase.Click

        If btnGetCase.Text = "إحضار" Then
            If ValidateCaseNew() Then
                lstCaseData = DAL.CaseCls.CheckcaseIsExists(objCaseData)
                ' A first-item case code of -100 means the case is exclusive and cannot be opened,
                ' so the method stops here.
                If lstCaseData IsNot Nothing AndAlso lstCaseData.Item(0).intCaseCode.Value = -100 Then
                    MessageShowCls.ShowError(Dalvatra.CantAccessExculsiveCase)
                    Exit Sub
                End If
                If lstCaseData IsNot Nothing Then
                    ' Any code other than -1 is a found case. The input is locked, the save panel
                    ' appears and the captions switch to re-fetch and unlink.
                    If lstCaseData.Item(0).intCaseCode.Value <> -1 Then
                        EnableDisableTabs(True)
                        ctrCaseNoCreate.Enabled = False
                        btnGetCase.Text = "اعادة إحضار"
                        CtrSaveCancle1.btnSave.Text = "فك"
                        Exit Sub
                    End If
                End If

                ' Reached when the list is Nothing or the code is -1.
                MessageShowCls.ShowError(Dalvatra.NotExists)
                EnableDisableTabs(False)
                ctrCaseNoCreate.Enabled = True
                Return
            End If

        Else
            btnGetCase.Text = "إحضار"
            EnableDisableTabs(False)
            ' Marks the four fields as required again before the control is reset.
            ctrCaseNoCreate.cboCourtType.Required = True
            ctrCaseNoCreate.cboCity.Required = True
            ctrCaseNoCreate.txtSerial.Required = True
            ctrCaseNoCreate.txtYear.Required = True
            ctrCaseNoCreate.Enabled = True
            ClearControl()
        End If
    End Sub

    Private Sub CtrSaveCancle1_btnSaveClick(ByVal sender As Object, ByVal e As EventArgs) Handles CtrSaveCancle1.btnSaveClick
        Dim strInserteHistory As String
        Dim LogData As Common.TipsAdsData

        ' Uses the case found by the last lookup. The save button is visible only after a
        ' successful lookup, so lstCaseData is set by then.
        If MessageShowCls.ShowDialog(Dalvatra.ConfirmCaseUnlink, "") = DialogResult.Yes Then
            DAL.CaseCls.Unlink(lstCaseData.Item(0))
            ' Hides the save panel again after the unlink, so a second unlink needs a fresh
            ' lookup.
            EnableDisableFormObjects(True)

            strInserteHistory = ""
            strInserteHistory = " تم فك ربط القضية " & lstCaseData.Item(0).strCaseName & " مع القضايا المرتبطة بها "
            LogData = New TipsAdsData
            ' Keeps the list at ten entries by replacing the tenth one. With 10 entries,
            ' RemoveAt(9) leaves 9, the new entry gets code 10, and the count is back to 10.
            If LstLogStatusData.Count = 10 Then
                LstLogStatusData.RemoveAt(9)
            End If
            LogData.intTACode = LstLogStatusData.Count + 1
            LogData.strTAName = ""
            LogData.strTADesc = strInserteHistory
            LstLogStatusData.Add(LogData)

            MessageShowCls.ShowSuccess(Dalvatra.SaveSucessfully)

        End If
    End Sub

    Private Sub ManagePrevilige()

    End Sub

End Class
