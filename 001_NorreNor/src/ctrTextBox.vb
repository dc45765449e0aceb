''' <summary>
''' A text box that filters keystrokes and pastes by a chosen validation pattern, checks its text
''' against a regular expression and optional numeric bounds, and can switch the keyboard language
''' when it gets focus. KeyPress drops characters that the pattern does not allow. Ctrl+V,
''' Shift+Insert and WM_PASTE route pasted text through parse checks that put back the earlier text
''' when the check fails. strValid and the LostFocus handler both call strValidateRegularExpression,
''' which returns a message key or an empty string. strBeforePasteText is the text that a rejected
''' paste goes back to, and TextChanged, KeyUp, WndProc and CheckPasted all keep it up to date.
''' </summary>
Public Class ctrTextBox
    Inherits Bunifu.UI.WinForms.BunifuTextbox.BunifuTextBox
    Implements IntValidatable

    ''' <summary>
    ''' Holds the culture that was last applied to the input language in the Enter handler.
    ''' </summary>
    Private TypeOfLanguage As System.Globalization.CultureInfo

    #Region " Paste - undo the paste "
    ''' <summary>
    ''' These are the standard Win32 paste and undo message codes, and WndProc compares each message
    ''' against them.
    ''' </summary>
    Const WM_PASTE As Integer = &H302
    Const WM_UNDO As Integer = &H304
    ''' <summary>
    ''' Holds the text from before a paste, so a rejected paste can be put back. TextChanged clears
    ''' it, and KeyUp, CheckPasted and WndProc set it again.
    ''' </summary>
    Private strBeforePasteText As String
    #End Region

#Region "Fields"
    Private _Required As Boolean
    ''' <summary>
    ''' Stays True until the first TextChanged that sees an empty strBeforePasteText, so only that
    ''' first change is kept as the baseline.
    ''' </summary>
    Private bolAtLoad As Boolean = True
    ''' <summary>
    ''' Text is the default pattern, so there is no filtering and no regex check until another
    ''' pattern is set.
    ''' </summary>
    Private _enmValidationPattern As CustomRegularExpressions.RegExTypesEnm = CustomRegularExpressions.RegExTypesEnm.Text
    ''' <summary>
    ''' A new Regex is built on every call to strValidateRegularExpression, so this holds only the
    ''' pattern from the last check.
    ''' </summary>
    Private _objValidationExpression As System.Text.RegularExpressions.Regex
    Private _blnRelatedToScreenOperation As Boolean = True
    ''' <summary>
    ''' Optional inclusive bounds for the Range and Money patterns. If a bound has no value, that
    ''' side is not checked.
    ''' </summary>
    Private _dblRangeStart As Nullable(Of Decimal)
    Private _dblRangeEnd As Nullable(Of Decimal)
    Private _blnUseArabicLanguage As Boolean = True
    Private _blnKeepYellowIfReadOnly As Boolean = False
    Private _blnApplyLanguageOnFocus As Boolean = True
    ''' <summary>
    ''' Set again on every KeyDown from the event's modifier flags, so it only describes the key
    ''' that is being pressed now.
    ''' </summary>
    Private _blnIsControlPressed As Boolean = False
    Private _blnIsShiftPressed As Boolean = False
    Private _TextToPaste As String = String.Empty
    Private _blnInputParmeter As Boolean = False
    Private _blnSkipEnter As Boolean = False
#End Region

#Region "For Tree View"
    ''' <summary>
    ''' Shadows the inherited Focus so that the interface member maps onto the base control's focus
    ''' call.
    ''' </summary>
    Public Shadows Function Focus() As Boolean Implements IntValidatable.Focus
        Return MyBase.Focus()
    End Function
#End Region

#Region "Regular Expressions"
    Public Class CustomRegularExpressions
        Public Enum RegExTypesEnm
            [Text] = 0
            Email
            Numeric
            Money
            Float
            Range
            PhoneNumber
        End Enum
        ''' <summary>
        ''' The patterns are indexed by enum value, but only indices 0 to 4 exist, so Range (5) and
        ''' PhoneNumber (6) must never index by their own value; their branches use the Numeric (2)
        ''' and Money (3) patterns instead.
        ''' </summary>
        Public Shared ArrTypes() As String = {"", _
                                    "^([a-zA-Z0-9_\-])([a-zA-Z0-9_\-\.]*)@(\[((25[0-5]|2[0-4][0-9]|1[0-9][0-9]|[1-9][0-9]|[0-9])\.){3}|((([a-zA-Z0-9\-]+)\.)+))([a-zA-Z]{2,}|(25[0-5]|2[0-4][0-9]|1[0-9][0-9]|[1-9][0-9]|[0-9])\])$", _
                                    "^\d+$", _
                                    "^(\d+)?(\.\d+)?$", _
                                    "^(\d+)?(\.\d+)?$"}
    End Class
#End Region

#Region " Functions (Implemented)"
    ''' <summary>
    ''' Returns Nothing when the text passes. Otherwise it returns the result of strGenerateMessage,
    ''' or the message of any exception thrown. For example, a Range text of "99999999999" overflows
    ''' CInt, so the overflow message comes back. The evValidating event is raised only on the path
    ''' where the text passes.
    ''' </summary>
    Public Function strValid(ByVal ienmMode As Common.Globals.LookUpOperationEnm) As String Implements IntValidatable.strValid
        Try
            ' A required box is checked even when its text is empty, so for Numeric an empty text
            ' fails "^\d+$".
            If Required Then
                Dim strResult As String = strValidateRegularExpression()
                If strResult = "" Then

                Else
                    Return strGenerateMessage(strResult)
                End If
            Else
                ' An optional box that is empty skips the pattern check and counts as valid.
                If Me.Text <> "" Then
                    Dim strResult As String = strValidateRegularExpression()
                    If strResult <> "" Then
                        Return strGenerateMessage(strResult)
                    End If
                End If
            End If
            RaiseEvent evValidating(Me)
            'return null(nothing) if no validation errors found
            Return Nothing
        Catch ex As Exception
            Return ex.Message
        End Try
    End Function


    ''' <summary>
    ''' Returns an empty string whatever key it is given, so strValid returns "" instead of Nothing
    ''' when a check fails.
    ''' </summary>
    Private Function strGenerateMessage(ByVal istrValidationResult As String) As String

        Return ""

    End Function

    ''' <summary>
    ''' Whitespace-only text counts as empty because the text is trimmed first.
    ''' </summary>
    Public Function blnIsEmpty() As Boolean Implements IntValidatable.blnIsEmpty
        Return Me.Text.Trim = ""

    End Function

    ''' <summary>
    ''' This function is used to implement a regular expression
    ''' The regular expression can be email / numeric / money
    ''' and number range
    ''' </summary>
    ''' <returns>Return an empty string if the validation output is valid, otherwise the message key</returns>
    ''' <remarks></remarks>
    Private Function strValidateRegularExpression() As String
        ' Text patterns skip every check. Range uses the Numeric pattern and then its bounds, and
        ' Money uses its own pattern and then its bounds. PhoneNumber has its own branch. Email,
        ' Numeric and Float index ArrTypes by their enum value.
        If _enmValidationPattern <> CustomRegularExpressions.RegExTypesEnm.Text Then
            ' Range compares CInt of the text with the decimal bounds. For example, with bounds 10
            ' to 20, "15" returns "", "25" returns "NumericFieldWithUpperLowerRange", and "abc"
            ' returns "NumericField". When neither bound is set, any string of digits passes.
            If _enmValidationPattern = CustomRegularExpressions.RegExTypesEnm.Range Then
                'create regular expression object and set pattern
                _objValidationExpression = New System.Text.RegularExpressions.Regex(CustomRegularExpressions.ArrTypes(CustomRegularExpressions.RegExTypesEnm.Numeric))
                'check whether control's text matches pattern or not
                If _objValidationExpression.IsMatch(Me.Text) Then
                    'check if range has been provided
                    If dblRangeStart.HasValue Then
                        'check if end range is also provided
                        If dblRangeEnd.HasValue Then
                            'check entered number is within provided range or not
                            If CInt(Me.Text) >= dblRangeStart.Value And CInt(Me.Text) <= dblRangeEnd.Value Then
                                Return ""

                            Else
                                Return "NumericFieldWithUpperLowerRange"
                            End If
                        Else
                            'only start range is provided
                            If CInt(Me.Text) >= dblRangeStart.Value Then
                                Return ""

                            Else
                                Return "NumericFieldWithLowerRange"
                            End If
                        End If
                    Else
                        'only end range is provided
                        If Not dblRangeEnd.HasValue OrElse CInt(Me.Text) <= dblRangeEnd.Value Then
                            ' This branch is reached when dblRangeStart has no value. If
                            ' dblRangeEnd has none either, the text passes.
                            Return ""

                        Else
                            Return "NumericFieldWithUpperRange"
                        End If
                    End If 'end of if-else on enddoublerange being provided or not
                Else
                    Return "NumericField"
                End If 'end of if-else for regular expression
            ElseIf _enmValidationPattern = CustomRegularExpressions.RegExTypesEnm.Money Then
                'create regular expression object and set pattern
                _objValidationExpression = New System.Text.RegularExpressions.Regex(CustomRegularExpressions.ArrTypes(CustomRegularExpressions.RegExTypesEnm.Money))
                'check whether control's text matches pattern or not
                If _objValidationExpression.IsMatch(Me.Text) Then
                    'check if range has been provided
                    If dblRangeStart.HasValue Then
                        'check if end range is also provided
                        If dblRangeEnd.HasValue Then
                            'check entered number is within provided range or not
                            If Convert.ToDecimal(Me.Text) >= dblRangeStart.Value And Convert.ToDecimal(Me.Text) <= dblRangeEnd.Value Then
                                Return ""

                            Else
                                Return "MoneyFieldWithUpperLowerRange"
                            End If
                        Else
                            'only start range is provided
                            If Convert.ToDecimal(Me.Text) >= dblRangeStart.Value Then
                                Return ""

                            Else
                                Return "MoneyFieldWithLowerRange"
                            End If
                        End If
                    Else
                        'only end range is provided
                        If dblRangeEnd.HasValue AndAlso Me.Text <> "" AndAlso Convert.ToDecimal(Me.Text) > dblRangeEnd.Value Then
                            ' The bounds work as in Range but use decimal values. For example,
                            ' "25.5" against an upper bound of 20 gives this key. When neither
                            ' bound is set, control falls through to the final Return "".
                            Return "MoneyFieldWithUpperRange"
                        End If
                    End If
                Else
                    ' The Money pattern needs at least one digit after a dot, so "5." and "." are
                    ' rejected. The pattern also matches an empty string.
                    Return "MoneyField"
                End If 'end of if-else for regular expression
            Else
                ' PhoneNumber returns no key from this branch. It only clears the text when its
                ' value is zero, and CDbl of non-numeric text throws to the caller.
                If _enmValidationPattern = CustomRegularExpressions.RegExTypesEnm.PhoneNumber Then
                    If CDbl(Me.Text) = 0 Then
                        Me.Text = ""
                    End If
                    'create regular expression object and set pattern
                    _objValidationExpression = New System.Text.RegularExpressions.Regex(CustomRegularExpressions.ArrTypes(CustomRegularExpressions.RegExTypesEnm.Money))
                Else

                    'create regular expression object and set pattern
                    _objValidationExpression = New System.Text.RegularExpressions.Regex(CustomRegularExpressions.ArrTypes(_enmValidationPattern))

                    'check whether control's text matches pattern or not
                    If _objValidationExpression.IsMatch(Me.Text) = False Then
                        ' Reached for Email, Numeric and Float when the regex fails. Numeric falls
                        ' to Case Else and returns the enum name "Numeric".
                        Select Case _enmValidationPattern
                            Case CustomRegularExpressions.RegExTypesEnm.Email
                                Return "EmailField"
                            Case CustomRegularExpressions.RegExTypesEnm.Float
                                Return "FloatField"
                            Case Else
                                Return _enmValidationPattern.ToString
                        End Select
                    End If
                End If
            End If
        End If

        ' Every path that has not already returned a key ends here as valid.
        Return ""

    End Function

    ''' <summary>
    ''' Every branch sets the same white back color, whatever the values of Enabled and Required.
    ''' </summary>
    Private Sub ctrTextBox_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        With CType(sender, ctrTextBox)
            If .Enabled = True Then
                If Required Then
                    Me.BackColor = Color.White
                Else
                    Me.BackColor = Color.White
                End If
            Else

                Me.BackColor = Color.White

            End If

        End With
    End Sub


    ''' <summary>
    ''' The active border color shows whether the field is required: orange-red when it is required,
    ''' sea green when it is not. The Leave handler resets it to dodger blue.
    ''' </summary>
    Private Sub ArabicTextBox_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Enter
        If Required Then
            BorderColorActive = Color.OrangeRed
        Else
            BorderColorActive = Color.SeaGreen
        End If
        If blnApplyLanguageOnFocus Then
            If blnUseArabicLanguage Then
                ' if we have one language keyboard dont switch the keyboards at all
                ' Because the languages should be always at index 0, 1 for Arabic, English.. So, we dont need to switch it at all
                If System.Windows.Forms.InputLanguage.InstalledInputLanguages.Count <> 1 Then
                    ' The Arabic layout is selected only when more than one input language is
                    ' installed.
                    TypeOfLanguage = New System.Globalization.CultureInfo("ar-JO")
                    System.Windows.Forms.InputLanguage.CurrentInputLanguage = System.Windows.Forms.InputLanguage.FromCulture(TypeOfLanguage)
                End If
            Else
                ' The English switch has no installed-language count check, unlike the Arabic
                ' branch.
                TypeOfLanguage = New System.Globalization.CultureInfo("en-US")
                System.Windows.Forms.InputLanguage.CurrentInputLanguage = System.Windows.Forms.InputLanguage.FromCulture(TypeOfLanguage)
            End If

        End If
    End Sub

    ''' <summary>
    ''' Sets the appropriate role for each key pressed
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub ctrTextBox_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        ' Single-line boxes handle Enter and the Text-pattern character block. Multiline boxes
        ' apply only the numeric filters, so Enter and those characters pass through there.
        If Me.Multiline = False Then
            Select Case AscW(e.KeyChar)
                ' Enter is compared by its character code, 13, which equals the Keys.Enter value.
                Case Keys.Enter 'enter key
                    If blnSkipEnter = False Then
                        ' Enter moves focus to the next control by sending a Tab. When
                        ' blnSkipEnter is True, Enter falls through to the pattern filter, where
                        ' the Numeric filter replaces it because 13 is below the code for "0".
                        SendKeys.Send("{TAB}")
                        Exit Sub
                    End If
            End Select
            ' Email has an empty case, so it lets every character through.
            Select Case _enmValidationPattern
                Case CustomRegularExpressions.RegExTypesEnm.Email
                Case CustomRegularExpressions.RegExTypesEnm.Numeric, CustomRegularExpressions.RegExTypesEnm.Range, CustomRegularExpressions.RegExTypesEnm.PhoneNumber
                    ' CType(0, String) is "0" and CType(9, String) is "9", so this tests for codes
                    ' outside 48 to 57. Backspace, code 8, is let through.
                    If (AscW(e.KeyChar) < AscW(CType(0, String))) Or (AscW(e.KeyChar) > AscW(CType(9, String))) Then
                        If e.KeyChar <> ChrW(Keys.Back) Then
                            ' The typed character is replaced with code 0, and the handler exits.
                            e.KeyChar = ChrW(Keys.None)
                            Exit Sub
                        End If
                    End If
                Case CustomRegularExpressions.RegExTypesEnm.Money, CustomRegularExpressions.RegExTypesEnm.Float
                    If (AscW(e.KeyChar) < AscW(CType(0, String))) Or (AscW(e.KeyChar) > AscW(CType(9, String))) Then
                        ' A dot is let through every time, so "1.2.3" can be typed. The Money and
                        ' Float regex rejects it later.
                        If e.KeyChar <> "."c Then
                            If e.KeyChar <> ChrW(Keys.Back) Then
                                e.KeyChar = ChrW(Keys.None)
                                Exit Sub
                            End If
                        End If
                    End If

                Case CustomRegularExpressions.RegExTypesEnm.Text
                    ' When blnInputParmeter is True, these eight characters are blocked while
                    ' typing, and CheckPasted reverts any pasted text that contains them.
                    If blnInputParmeter Then
                        If e.KeyChar = ";"c Or e.KeyChar = "%"c Or e.KeyChar = "#"c Or e.KeyChar = "$"c Or e.KeyChar = "*"c Or e.KeyChar = "@"c Or e.KeyChar = "?"c Or e.KeyChar = "|"c Then
                            e.KeyChar = ChrW(Keys.None)
                            Exit Sub
                        End If
                    End If
            End Select
        Else
            ' This multiline filter works like the single-line one but does not exit early.
            Select Case _enmValidationPattern
                Case CustomRegularExpressions.RegExTypesEnm.Numeric, CustomRegularExpressions.RegExTypesEnm.Range, CustomRegularExpressions.RegExTypesEnm.PhoneNumber
                    If (AscW(e.KeyChar) < AscW(CType(0, String))) Or (AscW(e.KeyChar) > AscW(CType(9, String))) Then
                        If e.KeyChar <> ChrW(Keys.Back) Then
                            e.KeyChar = ChrW(Keys.None)
                        End If
                    End If
                Case CustomRegularExpressions.RegExTypesEnm.Money, CustomRegularExpressions.RegExTypesEnm.Float
                    If (AscW(e.KeyChar) < AscW(CType(0, String))) Or (AscW(e.KeyChar) > AscW(CType(9, String))) Then
                        If (e.KeyChar = "."c) = False Then
                            If (e.KeyChar = ChrW(Keys.Back)) = False Then
                                e.KeyChar = ChrW(Keys.None)
                            End If
                        End If
                    End If
            End Select
        End If
    End Sub

    ''' <summary>
    ''' When True, the Enter handler switches the keyboard layout to Arabic or English, as
    ''' blnUseArabicLanguage chooses.
    ''' </summary>
    Public Property blnApplyLanguageOnFocus() As Boolean
        Get
            Return _blnApplyLanguageOnFocus
        End Get
        Set(ByVal Value As Boolean)
            _blnApplyLanguageOnFocus = Value
        End Set
    End Property
    Public Property blnUseArabicLanguage() As Boolean
        Get
            Return _blnUseArabicLanguage
        End Get
        Set(ByVal Value As Boolean)
            _blnUseArabicLanguage = Value
        End Set
    End Property
#End Region

#Region " Properties (Public)"
    ''' <summary>
    ''' Changes both the result of strValid for empty text and the border color in the Enter
    ''' handler.
    ''' </summary>
    Public Property Required() As Boolean Implements IntValidatable.Required
        Get
            Return _Required
        End Get
        Set(ByVal Value As Boolean)
            _Required = Value
        End Set
    End Property
    ''' <summary>
    ''' Selects the keystroke filter, the paste parse check, the regex and the rounding applied on
    ''' LostFocus.
    ''' </summary>
    Public Property enmValidationPattern() As CustomRegularExpressions.RegExTypesEnm
        Get
            Return _enmValidationPattern
        End Get
        Set(ByVal Value As CustomRegularExpressions.RegExTypesEnm)
            _enmValidationPattern = Value
        End Set
    End Property

    ''' <summary>
    ''' Inclusive lower bound for Range and Money. No order between the start and end bounds is
    ''' enforced, so with a start of 20 and an end of 10 no value passes.
    ''' </summary>
    Public Property dblRangeStart() As Nullable(Of Decimal)
        Get
            Return _dblRangeStart
        End Get
        Set(ByVal Value As Nullable(Of Decimal))
            _dblRangeStart = Value
        End Set
    End Property
    ''' <summary>
    ''' Inclusive upper bound for Range and Money. Range compares it with CInt of the text.
    ''' </summary>
    Public Property dblRangeEnd() As Nullable(Of Decimal)
        Get
            Return _dblRangeEnd
        End Get
        Set(ByVal Value As Nullable(Of Decimal))
            _dblRangeEnd = Value
        End Set
    End Property

    ''' <summary>
    ''' Turns on the block on the eight characters ";%#$*@?|" for the Text pattern, both when typing
    ''' and when pasting.
    ''' </summary>
    Public Property blnInputParmeter() As Boolean
        Get
            Return _blnInputParmeter
        End Get
        Set(ByVal Value As Boolean)
            _blnInputParmeter = Value
        End Set
    End Property

    ''' <summary>
    ''' When True, Enter in a single-line box no longer moves focus with Tab.
    ''' </summary>
    Public Property blnSkipEnter() As Boolean
        Get
            Return _blnSkipEnter
        End Get
        Set(ByVal Value As Boolean)
            _blnSkipEnter = Value
        End Set
    End Property
#End Region

#Region "Events"
    ''' <summary>
    ''' Raised by strValid only when validation passes, with this control as the sender.
    ''' </summary>
    Public Event evValidating(ByVal objSender As ctrTextBox)
#End Region

#Region "For Paste"
    ''' <summary>
    ''' This handler runs for both LostFocus and Leave, so it can run twice. It is harmless because
    ''' the second pass gets the same result. Valid Numeric or Range text is truncated, so "007"
    ''' becomes "7". Valid Money or Float text is rounded to three places, so "2.34567" becomes
    ''' "2.346". Any exception is swallowed.
    ''' </summary>
    Private Sub ctrTextBox_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.LostFocus, Me.Leave
        Try
            If Me.Text <> "" Then
                Dim strValidationResult As String = strValidateRegularExpression()

                If strValidationResult = "" Then
                    Select Case _enmValidationPattern
                        Case CustomRegularExpressions.RegExTypesEnm.Numeric, CustomRegularExpressions.RegExTypesEnm.Range
                            ' Assigning the number to Text converts it back to a string and raises
                            ' TextChanged.
                            Me.Text = Math.Truncate(CType(Me.Text, Decimal))
                        Case CustomRegularExpressions.RegExTypesEnm.Money, CustomRegularExpressions.RegExTypesEnm.Float
                            Me.Text = Math.Round(CType(Me.Text, Decimal), 3)
                    End Select
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Copy, paste, select-all and cut are done here by hand only when the box is single-line. The
    ''' Ctrl and Shift flags come from this key event.
    ''' </summary>
    Private Sub ctrTextBox_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.Control Then
            _blnIsControlPressed = True
        Else
            _blnIsControlPressed = False
        End If
        If e.Shift Then
            _blnIsShiftPressed = True
        Else
            _blnIsShiftPressed = False
        End If

        If Me.Multiline = False Then
            If _blnIsControlPressed = True And e.KeyCode.ToString = "C" = True Then
                Me.Copy()
            End If

            If _blnIsControlPressed = True And e.KeyCode.ToString = "V" = True Then
                ' DoThePaste has no case for the Text or Email patterns, so in those modes this
                ' path pastes nothing.
                DoThePaste()
            End If
            If _blnIsShiftPressed = True And e.KeyCode = Keys.Insert Then
                DoThePaste()
            End If

            If _blnIsControlPressed = True And e.KeyCode.ToString = "A" = True Then
                Me.SelectAll()
            End If

            If _blnIsControlPressed = True And e.KeyCode.ToString = "X" = True Then
                Me.Cut()
            End If
        End If

    End Sub
    ''' <summary>
    ''' Saves the text, pastes, and then tries to parse the result, putting the saved text back if
    ''' the parse fails. For example, in Numeric mode, pasting "3000000000" overflows Int32 and is
    ''' undone, even though the Numeric regex would accept it.
    ''' </summary>
    Private Sub DoThePaste()
        Dim PreviousText As String = Me.Text
        Select Case _enmValidationPattern
            Case CustomRegularExpressions.RegExTypesEnm.Numeric, CustomRegularExpressions.RegExTypesEnm.Range
                Me.Paste()
                Try
                    ' Only the exception matters here. The parsed value is thrown away.
                    Convert.ToInt32(Me.Text)
                Catch exp As Exception
                    Me.Text = PreviousText
                End Try

            Case CustomRegularExpressions.RegExTypesEnm.Money, CustomRegularExpressions.RegExTypesEnm.Float
                Me.Paste()
                Try
                    Convert.ToDouble(Me.Text)
                Catch exp As Exception
                    Me.Text = PreviousText
                End Try
            ' The UInt64 check rejects signs and decimals, so "12.5" or "-3" is undone. The Double
            ' check that follows accepts any text that passes UInt64.
            Case CustomRegularExpressions.RegExTypesEnm.PhoneNumber
                Me.Paste()
                Try
                    ' Whitespace, a sign or a decimal point makes this throw, and the catch puts
                    ' back the text from before the paste.
                    Convert.ToUInt64(Me.Text)
                Catch exp As Exception
                    Me.Text = PreviousText
                End Try
                Try
                    Convert.ToDouble(Me.Text)
                Catch exp As Exception
                    Me.Text = PreviousText
                End Try
        End Select
    End Sub
#End Region

#Region "For Paste"

    ''' <summary>
    ''' Runs after the control has handled WM_PASTE. It uses the same parse rules as DoThePaste but
    ''' reverts to strBeforePasteText, and it also checks the blocked characters for Text with
    ''' blnInputParmeter.
    ''' </summary>
    Private Sub CheckPasted()
        Select Case _enmValidationPattern
            Case CustomRegularExpressions.RegExTypesEnm.Numeric, CustomRegularExpressions.RegExTypesEnm.Range
                Try
                    Convert.ToInt32(Me.Text)
                Catch exp As Exception
                    Me.Text = strBeforePasteText
                End Try

            Case CustomRegularExpressions.RegExTypesEnm.Money, CustomRegularExpressions.RegExTypesEnm.Float
                Try
                    Convert.ToDouble(Me.Text)
                Catch exp As Exception
                    Me.Text = strBeforePasteText
                End Try

            Case CustomRegularExpressions.RegExTypesEnm.PhoneNumber
                Try
                    Convert.ToUInt64(Me.Text)
                Catch exp As Exception
                    Me.Text = strBeforePasteText
                End Try

            Case CustomRegularExpressions.RegExTypesEnm.Text
                If blnInputParmeter Then
                    ' Any of these characters anywhere in the text reverts it, so both ";ab"
                    ' and "a;b" are reverted.
                    If Me.Text.IndexOfAny(";%#$*@?|".ToCharArray()) >= 0 Then
                        Me.Text = strBeforePasteText
                    End If

                End If
        End Select
        ' Whatever text survives becomes the new baseline for the next paste check.
        strBeforePasteText = Me.Text
    End Sub

    ''' <summary>
    ''' to detect the WM_PASTE message
    ''' I wanted to cancel the paste but
    ''' I let it through this time
    ''' </summary>
    ''' <param name="m"></param>
    ''' <remarks></remarks>
    Protected Overrides Sub WndProc(ByRef m As System.Windows.Forms.Message)
        ' The snapshot is taken before base processing because the paste raises TextChanged, which
        ' clears strBeforePasteText. Restoring the snapshot lets CheckPasted revert to the text
        ' from before the paste.
        Dim strSnapshot As String = strBeforePasteText
        MyBase.WndProc(m)
        Select Case m.Msg
            Case WM_PASTE 'paste by right mouse button and undo by CTRL Z *************
                strBeforePasteText = strSnapshot
                CheckPasted()
            Case WM_UNDO   '***************
                ' After an undo, the restored text becomes the baseline, so a later rejected paste
                ' does not bring back the text that was undone.
                strBeforePasteText = Me.Text
        End Select

    End Sub

    Private Sub ctrTextBox_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyUp
        ' Typing raises TextChanged, which clears the baseline, and this handler then sets it
        ' again. Between keystrokes, the baseline equals the current text.
        strBeforePasteText = Me.Text
    End Sub
    Private Sub ctrTextBox_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.TextChanged
        ' Only the first change, while the baseline is still empty, records the loaded text.
        If bolAtLoad AndAlso strBeforePasteText = "" Then
            strBeforePasteText = Me.Text
            bolAtLoad = False
        Else
            ' Every later change clears the baseline. KeyUp, CheckPasted or WndProc then set it
            ' again.
            strBeforePasteText = ""
        End If
    End Sub
    Private Sub ctrTextBox_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Leave
        ' Resets the active border color after the Enter handler set it to the required or
        ' optional color.
        BorderColorActive = Color.DodgerBlue
    End Sub

#End Region

End Class
