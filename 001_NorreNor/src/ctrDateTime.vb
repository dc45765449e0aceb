' Extends the base date picker with an optional "no date" state: when Required is False a checkbox
' is shown, and unchecking it swaps the display format for a quoted placeholder while _blnIsNull
' records the empty state. The checkbox handlers and the Checked setter move between
' SetToDateTimeValue and SetToNullValue. The key, mouse and value-change handlers compare the
' current date with _dtmOriginalDate, and they raise evValueChanged only when the state or the
' date has moved. The value getter also pushes a typed, parseable date back into the base value.
Imports Syncfusion.WinForms.Controls
Imports Syncfusion.WinForms.DataGrid.Styles
Imports Syncfusion.WinForms.Schedule.Enums
Imports Syncfusion.Windows.Forms.Resources
Imports System.Windows.Forms.VisualStyles.VisualStyleElement
Imports System.Runtime.InteropServices
Imports Syncfusion.DataSource.Extensions
Imports Syncfusion.Windows.Forms.Tools
Partial Public Class ctrDateTime


    ''' <summary>
    ''' Last date reported through evValueChanged. It stays Nothing until the first report, and the
    ''' shown handlers never set it back to Nothing.
    ''' </summary>
    Private _dtmOriginalDate As Nullable(Of Date) = Nothing
    Private _Required As Boolean = True
    Public Property RelatedToScreenOperation As Boolean = True
    Private _blnIsNull As Boolean
    ''' <summary>
    ''' Placeholder text shown in place of a date while the picker is unchecked.
    ''' </summary>
    Private _strNullValue As String = "----"
    ''' <summary>
    ''' Date format restored when the picker leaves the null state; the constructor fills it.
    ''' </summary>
    Private _strCustomFormat As String = ""
    <DllImport("User32.dll", CharSet:=CharSet.Auto, SetLastError:=True)>
    Private Shared Function SendMessage(hwnd As IntPtr, msg As Integer, wParam As IntPtr, lParam As IntPtr) As Integer
    End Function

    <DllImport("User32.dll", CharSet:=CharSet.Auto, SetLastError:=True)>
    Private Shared Function GetWindowLong(hwnd As IntPtr, index As Integer) As Integer
    End Function

    <DllImport("User32.dll", CharSet:=CharSet.Auto, SetLastError:=True)>
    Private Shared Function SetWindowLong(hwnd As IntPtr, index As Integer, value As Integer) As Integer
    End Function
    Public Property Required() As Boolean
        Get
            Return _Required
        End Get
        Set(ByVal Value As Boolean)
            ' An unchanged value only reapplies the checkbox state, which leaves any date
            ' untouched.
            If _Required = Value Then
                If Not _Required Then
                    Me.ShowCheckBox = True
                    Me.Checked = False
                Else
                    Me.ShowCheckBox = False
                    Me.Checked = True
                End If
            Else
                ' Assigning MinDate and then the saved date puts the same date back, but it drives
                ' the picker through value changes first.
                Dim dtmValue = Me.value
                Me.value = Me.MinDate
                Me.value = dtmValue
                _Required = Value
                If Not _Required Then
                    Me.ShowCheckBox = True
                    Me.Checked = False
                Else
                    Me.ShowCheckBox = False
                    Me.Checked = True
                End If
            End If
        End Set
    End Property
    Public Overrides Property BackColor() As Color
        Get
            Return MyBase.BackColor
        End Get
        Set(value As Color)
            MyBase.BackColor = value
            Invalidate()
        End Set
    End Property

    Public Shadows Property value() As Date
        Get
            Dim tmpDate As Date
            If Not _blnIsNull Then
                ' This runs only while not null. Text that parses as a date on a different day
                ' than the base value, and within MinDate..MaxDate, is written into the base
                ' value, so reading this property can raise ValueChanged.
                If MyBase.Text <> "" AndAlso MyBase.Text <> "----" AndAlso Date.TryParse(MyBase.Text, tmpDate) = True Then
                    Dim dtDateFromText As Date = CDate(MyBase.Text)
                    Dim dtmValue As Date = MyBase.Value()
                    dtmValue = dtmValue.Date
                    ' The comparison uses formatted day strings, so a time-of-day difference alone
                    ' never triggers the write-back.
                    If dtmValue.ToString("yyyy/MM/dd") <> dtDateFromText.ToString("yyyy/MM/dd") _
                            AndAlso dtDateFromText >= MyBase.MinDate AndAlso dtDateFromText <= MyBase.MaxDate Then
                        MyBase.Value = dtDateFromText
                    End If
                End If
            End If
            Return MyBase.Value
        End Get

        Set(val As Date)
            MyBase.value() = val
        End Set
    End Property

    Public Shadows Property CustomFormat() As String
        Get
            Return MyBase.CustomFormat
        End Get
        Set(value As String)
            MyBase.CustomFormat = value
        End Set
    End Property
    Public Shadows Property Checked() As Boolean
        Get
            Return MyBase.Checked
        End Get
        Set(value As Boolean)
            ' The base value is set first so that the following read of Checked sees the new
            ' state.
            MyBase.Checked = value
            If Me.Checked Then
                SetToDateTimeValue()
            Else
                SetToNullValue()
            End If
        End Set
    End Property

    Public Event evValueChanged(ByVal sender As Object, ByVal e As EventArgs)

    Private Sub ctrDateTimePicker1_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged

        ' This reapplies the checkbox visibility from _Required each time Enabled changes.
        If Not _Required Then
            Me.ShowCheckBox = True
        Else
            Me.ShowCheckBox = False
        End If

    End Sub

    Private Sub ctrDateTimePicker_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyUp

        If Me.ShowCheckBox Then
            ' This is the first check, with no date recorded yet. The date is recorded and
            ' reported, and Return skips the Tab handling below.
            If Me.Checked AndAlso (Not (_dtmOriginalDate IsNot Nothing)) Then
                _dtmOriginalDate = value
                RaiseEvent evValueChanged(sender, e)
                Return
            ElseIf Not Me.Checked AndAlso _dtmOriginalDate IsNot Nothing Then
                _dtmOriginalDate = value
                RaiseEvent evValueChanged(sender, e)
                Return
            ElseIf Me.Checked AndAlso _dtmOriginalDate IsNot Nothing AndAlso value <> _dtmOriginalDate Then
                _dtmOriginalDate = value
                RaiseEvent evValueChanged(sender, e)
                Return
            Else
                ' When no state change is found, Space sends Alt+Down.
                If e.KeyCode = Keys.Space Then
                    System.Windows.Forms.SendKeys.Send("%{DOWN}")
                End If
            End If
        End If
        ' This is reached whenever no branch above returned, including when the checkbox is
        ' hidden.
        If e.KeyCode = Keys.Tab Then
            System.Windows.Forms.SendKeys.Send("%{DOWN}")
        End If
    End Sub

    ''' <summary>
    ''' Uses the same three transitions as KeyUp. The unchecked case also applies the placeholder
    ''' format immediately.
    ''' </summary>
    Private Sub ctrDateTimePicker_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseUp
        If Me.ShowCheckBox Then

            If Me.Checked AndAlso (Not (_dtmOriginalDate IsNot Nothing)) Then
                _dtmOriginalDate = value
                RaiseEvent evValueChanged(sender, e)
            ElseIf Not Me.Checked AndAlso _dtmOriginalDate IsNot Nothing Then
                _dtmOriginalDate = value
                SetToNullValue()
                RaiseEvent evValueChanged(sender, e)
            ElseIf Me.Checked AndAlso _dtmOriginalDate IsNot Nothing AndAlso value <> _dtmOriginalDate Then
                _dtmOriginalDate = value
                RaiseEvent evValueChanged(sender, e)
            End If
        End If

    End Sub

    Private Sub ctrDateTimePicker_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ValueChanged

        ' Without a checkbox, every value change is recorded and reported.
        If Not Me.ShowCheckBox Then
            _dtmOriginalDate = value
            RaiseEvent evValueChanged(sender, e)
        ElseIf Me.Checked AndAlso _dtmOriginalDate IsNot Nothing Then
            _dtmOriginalDate = value
            If Me.Checked Then
                SetToDateTimeValue()
            Else
                SetToNullValue()
            End If
            RaiseEvent evValueChanged(sender, e)
        Else
            ' A checked picker with no recorded date only gets its format reapplied. It raises no
            ' event here, so KeyUp or MouseUp make the first report.
            If Me.Checked Then
                SetToDateTimeValue()
            Else
                SetToNullValue()
            End If
        End If

    End Sub

    Private Sub SetToDateTimeValue()
        ' A Tag equal to 1 leaves both the format and _blnIsNull untouched.
        If Me.Tag <> 1 Then
            ' This restores the stored format, not whatever the CustomFormat property last set,
            ' because that setter never updates _strCustomFormat.
            MyBase.CustomFormat = _strCustomFormat
            _blnIsNull = False
        End If
    End Sub

    Private Sub SetToNullValue()
        If Me.Tag <> 1 Then
            _blnIsNull = True
            ' The single quotes make the picker show the placeholder as literal text rather than
            ' read its characters as format specifiers.
            MyBase.CustomFormat = "'" & _strNullValue & "'"
        End If
    End Sub

    Protected Overrides Sub WndProc(ByRef m As System.Windows.Forms.Message)
        ' The control paints its background with its own BackColor from the device context in
        ' WParam. It returns without calling the base, so the BackColor setter's Invalidate shows
        ' the chosen color.
        If m.Msg = &H14 Then
            ' call graphics class here and pass wParam
            Dim g As Graphics = Graphics.FromHdc(m.WParam)
            ' fill rectangle and fix background color
            Using br As New SolidBrush(BackColor)
                g.FillRectangle(br, Me.ClientRectangle)
            End Using
            g.Dispose()
            Return
        End If
        ' pass remaining messages
        MyBase.WndProc(m)
    End Sub
    Public Function blnIsEmpty() As Boolean
        Return False
    End Function
    ''' <summary>
    ''' Hides the base Focus. When focusing succeeds, it also selects the control and sends
    ''' Alt+Down.
    ''' </summary>
    Public Shadows Function Focus() As Boolean
        If MyBase.Focus() Then
            MyBase.Focus()
            Me.Select()
            System.Windows.Forms.SendKeys.Send("%{DOWN}")
            Return True
        Else
            Return False
        End If

    End Function

    Public Sub New()
        MyBase.New()
        ' This value is overwritten below. Format must be Custom for either CustomFormat value to
        ' show.
        Me.CustomFormat = "yyyy/MM/dd"
        Me.Format = Windows.Forms.DateTimePickerFormat.Custom
        ' The system format is stored so that SetToDateTimeValue can restore it after the
        ' placeholder.
        _strCustomFormat = UtilCls.strSystemDateFormat

        MyBase.CustomFormat = UtilCls.strSystemDateFormat
        ' This calls the shadowed Focus, so a successful focus here also sends Alt+Down.
        Me.Focus()
        Me.value = System.DateTime.Now

    End Sub

    Public Property KeepYellowIfReadOnly As Boolean
        Get
            Return False
        End Get
        Set(value As Boolean)

        End Set
    End Property

    ''' <summary>
    ''' This reapplies the date or placeholder format when visibility changes, but only while the
    ''' checkbox is shown.
    ''' </summary>
    Private Sub ctrDateTime_VisibleChanged(sender As Object, e As EventArgs) Handles Me.VisibleChanged

        If Me.ShowCheckBox Then
            If Me.Checked Then
                SetToDateTimeValue()
            Else
                SetToNullValue()
            End If
        End If
    End Sub

    Private Function ModifyWindowStyle(ByVal hwnd As IntPtr, ByVal add As Integer, ByVal remove As Integer) As Integer
        Dim windowStyle = ctrDateTime.GetWindowStyle(hwnd)
        ' Clears the remove bits, then sets the add bits. For example, style 1010 with remove 0010
        ' and add 0001 gives 1001.
        windowStyle = (windowStyle And (Not remove)) Or add
        Return ctrDateTime.SetWindowStyle(hwnd, windowStyle)
    End Function
    Private Shared Function GetWindowStyle(ByVal hwnd As IntPtr) As Integer
        Return GetWindowLong(hwnd, -16)
    End Function
    Private Shared Function SetWindowStyle(ByVal hwnd As IntPtr, ByVal value As Integer) As Integer
        Return SetWindowLong(hwnd, -16, value)
    End Function
    ''' <summary>
    ''' Sends a message to the given window with zero arguments and wraps the integer result as a
    ''' handle.
    ''' </summary>
    Private Function DateTime_GetMonthCal(ByVal hwnd As IntPtr) As IntPtr
        Return New IntPtr(SendMessage(hwnd, &H1008, IntPtr.Zero, IntPtr.Zero))
    End Function
    Private Sub ctrDateTime_Enter(sender As Object, e As EventArgs) Handles Me.Enter

    End Sub
    Private Sub ctrDateTime_Resize(sender As Object, e As EventArgs) Handles Me.Resize

    End Sub
    ''' <summary>
    ''' Toggling the checkbox switches between the stored date format and the placeholder.
    ''' </summary>
    Private Sub ctrDateTime_CheckedChanged(sender As Object, e As EventArgs) Handles Me.CheckedChanged
        If Me.ShowCheckBox Then
            If Me.Checked Then
                SetToDateTimeValue()
            Else
                SetToNullValue()
            End If
        End If
    End Sub

End Class
