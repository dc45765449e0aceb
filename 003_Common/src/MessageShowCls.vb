''' <summary>
''' Shows user messages as a modal frmMessageBox, often paired with a frmAlertSide side alert
''' carrying the same text. ShowError, ShowInfo, ShowWarrning and ShowSuccess each build a fresh box
''' with a single Ok button, pass the finished text to setAlert, then block in ShowDialog and
''' dispose the box. The ShowDialog overloads ask a Yes/No or Agree question and return the
''' DialogResult. Numbered placeholders in the text are filled by strReplaceParams before anything
''' is displayed.
''' </summary>
Public Class MessageShowCls

    ''' <summary>
    ''' Shared across every call and replaced by each one, so it only ever refers to the most recent
    ''' box or alert.
    ''' </summary>
    Private Shared _objFrmMessageBox As frmMessageBox
    Private Shared _frmalt As frmAlertSide

    ''' <summary>
    ''' Raises only the side alert, with no modal box, and returns at once.
    ''' </summary>
    Public Shared Sub ShowStandard_Messeges(ByVal istrMessage As String, ByVal ienmStatus As frmAlertSide.StatusEnum)
        _frmalt = New frmAlertSide
        _frmalt.setAlert(istrMessage, ienmStatus)
    End Sub

    Public Shared Sub ShowError(ByVal istrMessage As String, ByVal ParamArray iarrParams() As String)
        _objFrmMessageBox = New frmMessageBox()
        _frmalt = New frmAlertSide
        _objFrmMessageBox.ObjEnumButtons = frmMessageBox.EnumButtons.Ok
        _objFrmMessageBox.ObjEnumDefaultButton = frmMessageBox.EnumDefaultButton.Button1
        _objFrmMessageBox.DisplayPic(frmMessageBox.PicEnm.ErrorPic)
        ' An error text may carry a stack trace after a "$$$" marker; IndexOf > 0 requires at
        ' least one character before the marker.
        Dim StackTrace As String = ""
        If (istrMessage.IndexOf("$$$") > 0) Then
            ' Splitting on '$' with empty entries removed turns "Save failed$$$at Module.Save"
            ' into exactly two parts. If either part contains a further '$', there are more than
            ' two parts and the whole string is shown unsplit with an empty trace.
            If istrMessage.Split(New Char() {"$"c}, StringSplitOptions.RemoveEmptyEntries).Length = 2 Then
                StackTrace = istrMessage.Split(New Char() {"$"c}, StringSplitOptions.RemoveEmptyEntries)(1)
                istrMessage = istrMessage.Split(New Char() {"$"c}, StringSplitOptions.RemoveEmptyEntries)(0)
            End If
        End If
        ' Runs after the split, so placeholders are filled only in the message part. A ParamArray
        ' called with no extra arguments arrives as an empty array, not Nothing, so the call still
        ' happens and returns the text unchanged.
        If iarrParams IsNot Nothing Then istrMessage = strReplaceParams(istrMessage, iarrParams)
        _objFrmMessageBox.strStackTrace = StackTrace
        _objFrmMessageBox.DisplayText(istrMessage)
        _objFrmMessageBox.DisplayCaption("")
        _objFrmMessageBox.DisplayButton(frmMessageBox.EnumButtons.Ok)
        _objFrmMessageBox.StartPosition = FormStartPosition.CenterScreen
        ' The alert gets the final substituted text and is raised before ShowDialog, because
        ' ShowDialog blocks until the user closes the box.
        _frmalt.setAlert(istrMessage, Globals.alertTypeEnum.Error)
        _objFrmMessageBox.ShowDialog()
        ' Disposed only after ShowDialog returns, when the box is closed.
        _objFrmMessageBox.Dispose()
    End Sub

    Public Shared Sub ShowInfo(ByVal istrMessage As String, ByVal ParamArray iarrParams() As String)
        _objFrmMessageBox = New frmMessageBox()
        _frmalt = New frmAlertSide

        _objFrmMessageBox.ObjEnumButtons = frmMessageBox.EnumButtons.Ok
        _objFrmMessageBox.ObjEnumDefaultButton = frmMessageBox.EnumDefaultButton.Button1
        ' Uses the same picture as ShowWarrning; the two differ only in the alert type and in
        ' TopMost.
        _objFrmMessageBox.DisplayPic(frmMessageBox.PicEnm.WarningPic)
        If iarrParams IsNot Nothing Then istrMessage = strReplaceParams(istrMessage, iarrParams)
        _objFrmMessageBox.DisplayText(istrMessage)
        _objFrmMessageBox.DisplayCaption("")
        _objFrmMessageBox.DisplayButton(frmMessageBox.EnumButtons.Ok)
        _objFrmMessageBox.StartPosition = FormStartPosition.CenterScreen
        _frmalt.setAlert(istrMessage, Globals.alertTypeEnum.Info)
        _objFrmMessageBox.ShowDialog()
        _objFrmMessageBox.Dispose()
    End Sub

    Public Shared Sub ShowWarrning(ByVal istrMessage As String, ByVal ParamArray iarrParams() As String)
        _objFrmMessageBox = New frmMessageBox()
        _frmalt = New frmAlertSide
        _objFrmMessageBox.ObjEnumButtons = frmMessageBox.EnumButtons.Ok
        _objFrmMessageBox.ObjEnumDefaultButton = frmMessageBox.EnumDefaultButton.Button1
        _objFrmMessageBox.DisplayPic(frmMessageBox.PicEnm.WarningPic)
        If iarrParams IsNot Nothing Then istrMessage = strReplaceParams(istrMessage, iarrParams)
        _objFrmMessageBox.DisplayText(istrMessage)
        _objFrmMessageBox.DisplayCaption("")
        _objFrmMessageBox.DisplayButton(frmMessageBox.EnumButtons.Ok)
        _objFrmMessageBox.StartPosition = FormStartPosition.CenterScreen
        _frmalt.setAlert(istrMessage, Globals.alertTypeEnum.Warning)
        ' Set before ShowDialog so the box opens above other windows.
        _objFrmMessageBox.TopMost = True
        _objFrmMessageBox.ShowDialog()
        _objFrmMessageBox.Dispose()
    End Sub

    Public Shared Sub ShowSuccess(ByVal istrMessage As String, ByVal ParamArray iarrParams() As String)
        _objFrmMessageBox = New frmMessageBox()
        _frmalt = New frmAlertSide
        _objFrmMessageBox.ObjEnumButtons = frmMessageBox.EnumButtons.Ok
        _objFrmMessageBox.ObjEnumDefaultButton = frmMessageBox.EnumDefaultButton.Button1
        _objFrmMessageBox.DisplayPic(frmMessageBox.PicEnm.SuccessPic)
        If iarrParams IsNot Nothing Then istrMessage = strReplaceParams(istrMessage, iarrParams)
        _objFrmMessageBox.DisplayText(istrMessage)
        _objFrmMessageBox.DisplayCaption("")
        _objFrmMessageBox.DisplayButton(frmMessageBox.EnumButtons.Ok)
        _objFrmMessageBox.StartPosition = FormStartPosition.CenterScreen
        _frmalt.setAlert(istrMessage, Globals.alertTypeEnum.Success)
        _objFrmMessageBox.TopMost = True
        _objFrmMessageBox.ShowDialog()
        _objFrmMessageBox.Dispose()
    End Sub

    Public Shared Function ShowDialog(ByVal istrmessage As String, ByVal ParamArray iarrParams() As String) As DialogResult
        _objFrmMessageBox = New frmMessageBox()
        _objFrmMessageBox.ObjEnumButtons = frmMessageBox.EnumButtons.YesNo
        ' Button2 is the default here, while the Agree overload below uses Button1.
        _objFrmMessageBox.ObjEnumDefaultButton = frmMessageBox.EnumDefaultButton.Button2
        _objFrmMessageBox.DisplayPic(frmMessageBox.PicEnm.AffirmationPic)
        If iarrParams IsNot Nothing Then istrmessage = strReplaceParams(istrmessage, iarrParams)
        _objFrmMessageBox.DisplayText(istrmessage)
        _objFrmMessageBox.DisplayCaption("")
        _objFrmMessageBox.DisplayButton(frmMessageBox.EnumButtons.YesNo)
        _objFrmMessageBox.TopMost = True
        _objFrmMessageBox.StartPosition = FormStartPosition.CenterScreen
        ' Assigning to the function name sets the return value; the box is not disposed here.
        ShowDialog = _objFrmMessageBox.ShowDialog()
    End Function

    Public Shared Function ShowDialog(ByVal istrmessage As String, Optional ByVal Agree As String = "") As DialogResult
        _objFrmMessageBox = New frmMessageBox()
        _objFrmMessageBox.ObjEnumButtons = frmMessageBox.EnumButtons.YesNo
        _objFrmMessageBox.ObjEnumDefaultButton = frmMessageBox.EnumDefaultButton.Button1
        _objFrmMessageBox.DisplayPic(frmMessageBox.PicEnm.AffirmationPic)
        _objFrmMessageBox.DisplayText(istrmessage)
        _objFrmMessageBox.DisplayCaption("")
        ' The Agree text is only tested for being blank. Blank keeps Yes/No at a height of 220;
        ' any other value shows the Agree button set at a height of 250.
        If Agree.Trim = "" Then
            _objFrmMessageBox.DisplayButton(frmMessageBox.EnumButtons.YesNo)
            _objFrmMessageBox.Size = New System.Drawing.Size(450, 220)
        Else
            _objFrmMessageBox.DisplayButton(frmMessageBox.EnumButtons.Agree)
            _objFrmMessageBox.Size = New System.Drawing.Size(450, 250)
        End If

        _objFrmMessageBox.StartPosition = FormStartPosition.CenterScreen
        _objFrmMessageBox.TopMost = True
        ShowDialog = _objFrmMessageBox.ShowDialog()
    End Function

    ''' <summary>
    ''' Placeholders are numbered from 1 in argument order. VB strings have no escapes, so "\\" is
    ''' two literal backslashes. For example, "File \\1\\ in \\2\\" with ("a.txt", "Temp") becomes
    ''' "File a.txt in Temp". Replacements run in sequence, so a first parameter containing "\\2\\"
    ''' is itself replaced by the second.
    ''' </summary>
    Public Shared Function strReplaceParams(ByVal istrmessage As String, ByVal iarrParams() As String) As String
        Dim Nres As Integer = 0
        For Each lstrParam As String In iarrParams
            Nres += 1
            istrmessage = istrmessage.Replace("\\" & Nres & "\\", lstrParam)
        Next
        Return istrmessage
    End Function


    ''' <summary>
    ''' Returns the message unchanged.
    ''' </summary>
    Public Shared Function strReplaceForMediation(ByVal strMessage As String) As String
        Return strMessage
    End Function

End Class
