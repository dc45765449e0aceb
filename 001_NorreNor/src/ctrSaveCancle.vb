' A user control with save, cancel and search buttons that raises its own events when save or
' cancel is clicked, so the hosting form never handles the inner buttons directly. While a save
' runs, blnShowAsynchronousImage puts a progress image in place of the save button, and a later
' False call removes it and restores the button. Affirm asks the user to confirm a cancel.
' CreateDesc records the last add or update of the top-level form in a shared log list that holds
' at most ten entries.
Imports Common

Public Class ctrSaveCancle

    'Attr Declareation
    Private objctrProgressImage As ctrProgressImage

    Private intWidth As Integer = 67
    Private blnBtnSaveVisible As Boolean = True
    Private blnBtnSaveEnable As Boolean = True
    Private blnBtnSearchVisible As Boolean = True
    Private blnBtnCancelVisible As Boolean = True

#Region "Property"

    ''' <summary>
    ''' Stores the flag and also applies it to the save button's Enabled at once.
    ''' </summary>
    Public Property btnSaveEnable() As Boolean
        Get
            Return blnBtnSaveEnable
        End Get
        Set(value As Boolean)
            blnBtnSaveEnable = value
            btnSave.Enabled = value
        End Set
    End Property

    ''' <summary>
    ''' The setter only stores the flag; the save button's Visible is changed only by the
    ''' progress-image methods.
    ''' </summary>
    Public Property btnSaveVisible() As Boolean
        Get
            Return blnBtnSaveVisible
        End Get
        Set(value As Boolean)
            blnBtnSaveVisible = value
        End Set
    End Property

#End Region

#Region "Events"


    ''' <summary>
    ''' Hosts subscribe to these events; the save and cancel click handlers below raise the first
    ''' two.
    ''' </summary>
    Public Event btnSaveClick(sender As Object, e As EventArgs)
    Public Event btnCancelClick(sender As Object, e As EventArgs)
    Public Event btnSearchClick(sender As Object, e As EventArgs)


#End Region

#Region "Methodes"
    ''' <summary>
    ''' Each call creates a new frmAlertSide and passes it the message and type.
    ''' </summary>
    Public Sub Alert(ByVal msg As String, ByVal type As Globals.alertTypeEnum)
        Dim ofrm As New frmAlertSide
        ofrm.setAlert(msg, type)
    End Sub
    Private Sub InitaiteThread()
        objctrProgressImage = New ctrProgressImage
        Controls.Add(objctrProgressImage)
        objctrProgressImage.Visible = True
        objctrProgressImage.Location = pntCalculateProgressImageLocation(Me.btnSave)
        objctrProgressImage.BringToFront()
        Me.btnSave.Visible = False
        Me.Refresh()
    End Sub

    ''' <summary>
    ''' Each True call creates and adds a new image and overwrites the reference, so True and False
    ''' calls must alternate to remove every image that was added.
    ''' </summary>
    Public Sub blnShowAsynchronousImage(iblnFlag As Boolean, Optional iblnIsSearch As Boolean = False)
        If iblnFlag Then
            objctrProgressImage = New ctrProgressImage
            Controls.Add(objctrProgressImage)
            objctrProgressImage.Visible = True
            ' The image takes the save button's top-left corner, so it appears where the hidden
            ' button was.
            objctrProgressImage.Location = pntCalculateProgressImageLocation(Me.btnSave)
            objctrProgressImage.BringToFront()
            Me.btnSave.Visible = False
            Me.Refresh()
        Else

            ' The hide branch expects an earlier call with True, and it also shows the
            ' save-success message unless the search flag is set.
            Controls.Remove(objctrProgressImage)
            ' Setting the reference to Nothing after disposal lets the next True call start with a
            ' fresh image.
            objctrProgressImage.Dispose()
            objctrProgressImage = Nothing
            Me.btnSave.Visible = True
            If Not iblnIsSearch Then
                MessageShowCls.ShowStandard_Messeges(Dalvatra.SaveSucessfully, frmAlertSide.StatusEnum.Success)
            End If
            Me.Refresh()
        End If
    End Sub

    Public Function Affirm() As Boolean
        ' Only a Yes answer returns True; any other dialog result returns False.
        If MessageShowCls.ShowDialog(Dalvatra.ConfirmCancle, "") = Windows.Forms.DialogResult.Yes Then
            Return True
        Else
            Return False
        End If

    End Function

    Private Function pntCalculateProgressImageLocation(ictrBaseControl As Control) As Point
        ' Returns the base control's current Location, so callers read it after any layout change.
        Return New Point(ictrBaseControl.Location)
    End Function

#End Region

    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        Try


            ' Any exception thrown by a subscriber's handler is caught here and goes no further.
            RaiseEvent btnSaveClick(sender, e)

        Catch ex As Exception

        End Try
    End Sub

    Private Sub ctrSaveCancel_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancle.Click
        RaiseEvent btnCancelClick(sender, e)
    End Sub
    ''' <summary>
    ''' objdata is untyped, so every member below is resolved by late binding at run time.
    ''' </summary>
    Private Sub CreateDesc(objdata)

        Dim strdesc2 As String = ""
        If objdata.TopLevelControl.Name.ToString = "Main" Then
            Return
        End If
        Dim strdesc1 As String = ""
        Try
            ' If the active control lacks objEnumSelectedOperation, late binding throws and the
            ' catch reads the same member from the form itself.
            If objdata.TopLevelControl.ActiveControl.objEnumSelectedOperation = Globals.LookUpOperationEnm.AddNew Then
                strdesc1 = "  تم اضافة سجل جديد في قاعدة البيانات "
            ElseIf objdata.TopLevelControl.ActiveControl.objEnumSelectedOperation = Globals.LookUpOperationEnm.Update Then
                strdesc1 = " تم تعديل سجل في قاعدة البيانات "
            End If
            ' An operation other than AddNew or Update leaves strdesc1 empty and nothing is
            ' logged.
            If strdesc1 <> "" Then
                strdesc2 = objdata.TopLevelControl.ActiveControl.Text & " :"
            Else
                Return
            End If
        Catch ex As Exception
            If objdata.TopLevelControl.objEnumSelectedOperation = Globals.LookUpOperationEnm.AddNew Then
                strdesc1 = "  تم اضافة سجل جديد في قاعدة البيانات "
            ElseIf objdata.TopLevelControl.objEnumSelectedOperation = Globals.LookUpOperationEnm.Update Then
                strdesc1 = " تم تعديل سجل في قاعدة البيانات "
            Else
                Return
            End If
            strdesc2 = objdata.TopLevelControl.Text & " :"
        End Try


        Dim objTips As TipsAdsData = New TipsAdsData()

        ' When the log already holds 10 entries, the oldest entry (index 0) is dropped and this
        ' call adds an entry with code 10.
        If GlobalCls.LstLogStatusData.Count = 10 Then
            GlobalCls.LstLogStatusData.RemoveAt(0)
            objTips.intTACode = GlobalCls.LstLogStatusData.Count + 1
        Else
            ' Both branches use the count after any removal, so codes stay between 1 and 10; with
            ' 4 entries the new entry gets code 5.
            objTips.intTACode = GlobalCls.LstLogStatusData.Count + 1
        End If
        objTips.strTAName = ""
        ' The caption of the control or form comes first, then " :", then the operation text.
        objTips.strTADesc = strdesc2 + strdesc1
        GlobalCls.LstLogStatusData.Add(objTips)

    End Sub

End Class
