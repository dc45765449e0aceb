' Shows modal message boxes through a fresh frmMessageBox per call, and for the OK-only kinds also
' passes the same text to frmAlertSide.setAlert with a matching Globals.alertTypeEnum value. The
' four OK-only methods share one sequence: set buttons and picture, substitute \\n\\ tokens with
' strReplaceParams, set text and an empty caption, centre, call setAlert, block in ShowDialog,
' then dispose. The two ShowDialog overloads ask a yes/no or agree question and return the
' DialogResult without disposing the form. The shared fields keep only the forms from the latest
' call.
Imports System
Imports System.Windows.Forms
Imports Common
Public Class MessageShowCls
    ''' <summary>
    ''' Each call replaces these, and once an OK-only method returns, _objFrmMessageBox refers to a
    ''' disposed form.
    ''' </summary>
    Private Shared _objFrmMessageBox As frmMessageBox
    Private Shared _frmalt As frmAlertSide
    ''' <summary>
    ''' Only calls setAlert on a new local frmAlertSide: it shows no modal box, leaves the shared
    ''' fields untouched, and takes frmAlertSide.StatusEnum rather than Globals.alertTypeEnum.
    ''' </summary>
    Public Shared Sub ShowStandard_Messeges(istrMessage As String, iarrParams As frmAlertSide.StatusEnum)
        Dim frmalt = New frmAlertSide()
        frmalt.setAlert(istrMessage, iarrParams)
    End Sub

    Public Shared Sub ShowError(ByVal istrMessage As String, ByVal ParamArray iarrParams() As String)
        _objFrmMessageBox = New frmMessageBox
        _frmalt = New frmAlertSide
        _objFrmMessageBox.ObjEnumButtons = frmMessageBox.EnumButtons.Ok
        _objFrmMessageBox.ObjEnumDefaultButton = frmMessageBox.EnumDefaultButton.Button1
        _objFrmMessageBox.DisplayPic(frmMessageBox.PicEnm.ErrorPic)

        Dim strStackTrace As String = ""
        ' Example: "Save failed$$$at Module.Run" has "$$$" at index 11 and splits on '$', empties
        ' dropped, into two parts, so the box shows "Save failed" and strStackTrace gets "at
        ' Module.Run". A message starting with "$$$" (index 0), or one giving more than two
        ' non-empty parts, is shown whole with an empty stack trace.
        If istrMessage.IndexOf("$$$") > 0 AndAlso istrMessage.Split(New Char() {"$"c}, StringSplitOptions.RemoveEmptyEntries).Length = 2 Then
            strStackTrace = istrMessage.Split(New Char() {"$"c}, StringSplitOptions.RemoveEmptyEntries)(1)
            istrMessage = istrMessage.Split(New Char() {"$"c}, StringSplitOptions.RemoveEmptyEntries)(0)
        End If

        ' Runs after the split, so tokens in the stack-trace part stay unreplaced. A ParamArray
        ' called with no extra arguments receives an empty array, so this test fails only when
        ' Nothing is passed explicitly.
        If iarrParams IsNot Nothing Then istrMessage = strReplaceParams(istrMessage, iarrParams)
        _objFrmMessageBox.strStackTrace = strStackTrace
        _objFrmMessageBox.DisplayText(istrMessage)
        _objFrmMessageBox.DisplayCaption("")
        _objFrmMessageBox.DisplayButton(frmMessageBox.EnumButtons.Ok)
        _objFrmMessageBox.StartPosition = FormStartPosition.CenterScreen
        ' setAlert is called before ShowDialog, so it runs before the user closes the box.
        _frmalt.setAlert(istrMessage, Globals.alertTypeEnum.Error)
        _objFrmMessageBox.ShowDialog()
        ' A form shown with ShowDialog is hidden, not disposed, when closed, so it is disposed
        ' here.
        _objFrmMessageBox.Dispose()
    End Sub
    Public Shared Sub ShowInfo(ByVal istrMessage As String, ByVal ParamArray iarrParams() As String)
        _objFrmMessageBox = New frmMessageBox
        _frmalt = New frmAlertSide
        _objFrmMessageBox.ObjEnumButtons = frmMessageBox.EnumButtons.Ok
        _objFrmMessageBox.ObjEnumDefaultButton = frmMessageBox.EnumDefaultButton.Button1
        ' Uses the warning picture, as ShowWarrning does; the two differ only in alert type and in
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
        _objFrmMessageBox = New frmMessageBox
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
        ' Warning and success boxes are set TopMost; error and info boxes are not.
        _objFrmMessageBox.TopMost = True
        _objFrmMessageBox.ShowDialog()
        _objFrmMessageBox.Dispose()
    End Sub

    Public Shared Sub ShowSuccess(ByVal istrMessage As String, ByVal ParamArray iarrParams() As String)
        _objFrmMessageBox = New frmMessageBox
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
        _objFrmMessageBox = New frmMessageBox
        _objFrmMessageBox.ObjEnumButtons = frmMessageBox.EnumButtons.YesNo
        ' Button2 is the default here, whereas the Agree overload defaults to Button1; in both
        ' overloads the form stays undisposed after its result is returned.
        _objFrmMessageBox.ObjEnumDefaultButton = frmMessageBox.EnumDefaultButton.Button2
        _objFrmMessageBox.DisplayPic(frmMessageBox.PicEnm.AffirmationPic)
        _objFrmMessageBox.DisplayText(istrmessage)
        _objFrmMessageBox.DisplayCaption("")
        _objFrmMessageBox.DisplayButton(frmMessageBox.EnumButtons.YesNo)
        _objFrmMessageBox.TopMost = True
        _objFrmMessageBox.StartPosition = FormStartPosition.CenterScreen
        Return _objFrmMessageBox.ShowDialog()
    End Function

    Public Shared Function ShowDialog(ByVal istrmessage As String, Optional Agree As String = "") As DialogResult
        _objFrmMessageBox = New frmMessageBox
        _objFrmMessageBox.ObjEnumButtons = frmMessageBox.EnumButtons.YesNo
        _objFrmMessageBox.ObjEnumDefaultButton = frmMessageBox.EnumDefaultButton.Button1
        _objFrmMessageBox.DisplayPic(frmMessageBox.PicEnm.AffirmationPic)
        _objFrmMessageBox.DisplayText(istrmessage)
        _objFrmMessageBox.DisplayCaption("")
        ' Only whether Agree is blank matters, and its text is never shown; Nothing would make
        ' Trim throw a NullReferenceException. A non-blank value swaps in the Agree button and a
        ' box 30 pixels taller.
        If Agree.Trim() = "" Then
            _objFrmMessageBox.DisplayButton(frmMessageBox.EnumButtons.YesNo)
            _objFrmMessageBox.Size = New Size(450, 220)
        Else
            _objFrmMessageBox.DisplayButton(frmMessageBox.EnumButtons.Agree)
            _objFrmMessageBox.Size = New Size(450, 250)
        End If

        _objFrmMessageBox.StartPosition = FormStartPosition.CenterScreen
        _objFrmMessageBox.TopMost = True
        Return _objFrmMessageBox.ShowDialog()
    End Function

    Public Shared Function strReplaceParams(ByVal istrmessage As String, ByVal iarrParams() As String) As String

        Dim intCounter As Integer = 0
        For Each istrparam As String In iarrParams
            intCounter = intCounter + 1
            ' "\\" is two literal backslashes in VB, so the first token is \\1\\. Example: "File
            ' \\1\\ in \\2\\" with {"a.txt", "D:"} becomes "File a.txt in D:". Tokens are replaced
            ' in order, so a value that itself contains a later token such as \\2\\ is replaced
            ' again. A Nothing value removes its token, and an iarrParams of Nothing makes For
            ' Each throw.
            istrmessage = istrmessage.Replace("\\" & intCounter & "\\", istrparam)
        Next
        Return istrmessage
    End Function
    Public Shared Function strReplaceForMediation(ByVal strMessage As String) As String
        ' Returns its argument unchanged.
        Return strMessage
    End Function

End Class
