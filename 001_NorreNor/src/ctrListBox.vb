''' <summary>
''' A list box with type-to-search. Key presses build up a search text that starts over after a
''' pause of more than three seconds, and each press selects the first item that begins with that
''' text. Binding a DataSource that has items scrolls to the top and sets a bold Tahoma font.
''' Required and RelatedToScreenOperation are only stored.
''' </summary>
Public Class ctrListBox
    Inherits Windows.Forms.ListBox
    Private _blnRequired As Boolean = False
    Private _blnRelatedToScreenOperation As Boolean = True
    Private _blnAllowSearch As Boolean = True

    Public Function blnIsEmpty() As Boolean
        Return False
    End Function

    Public Function Focus1() As Boolean

    End Function

    Public Property Required() As Boolean
        Set(ByVal Value As Boolean)
            _blnRequired = Value
        End Set
        Get
            Return _blnRequired
        End Get
    End Property

    Public Property RelatedToScreenOperation() As Boolean
        Set(ByVal Value As Boolean)
            _blnRelatedToScreenOperation = Value
        End Set
        Get
            Return _blnRelatedToScreenOperation
        End Get
    End Property


    Private Sub ctrListBox_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged

    End Sub

    ''' <summary>
    ''' Overloads hides the base DataSource, so only calls made through a ctrListBox reference run
    ''' this setter. The font is left as it was when the bound list is empty.
    ''' </summary>
    Public Overloads Property DataSource() As Object
        Set(ByVal Value As Object)
            MyBase.DataSource = Value
            If Items.Count > 0 Then
                TopIndex = 0
                Me.Font = New System.Drawing.Font("Tahoma", 10, System.Drawing.FontStyle.Bold)
            End If
        End Set
        Get
            Return MyBase.DataSource
        End Get
    End Property

    Public Overloads Property KeepYellowIfReadOnly() As Boolean
        Set(ByVal Value As Boolean)

        End Set
        Get
            Return False
        End Get
    End Property

    Public Property blnAllowSearch() As Boolean
        Set(ByVal Value As Boolean)
            _blnAllowSearch = Value
        End Set
        Get
            Return _blnAllowSearch
        End Get
    End Property

    Private _strSearchText As String = ""
    Private _blnSearchStarted As Boolean = False
    ''' <summary>
    ''' This holds the time of the last accepted key press. It is read only once a search has
    ''' started, so its initial MinValue never matters.
    ''' </summary>
    Private _dtmTimeToPress As DateTime = Nothing

    Protected Overrides Sub OnKeyPress(ByVal e As System.Windows.Forms.KeyPressEventArgs)
        ' Marking the press handled stops the native list box from making its own one-character
        ' jump, so only the search below moves the selection.
        e.Handled = True
        MyBase.OnKeyPress(e)

        If _blnAllowSearch Then
            'First time press event detected
            If _blnSearchStarted = False Then
                _strSearchText = e.KeyChar
                _blnSearchStarted = True
                SelectBasedOnSearchString()
                _dtmTimeToPress = Now
            Else
                'Next press event within 3 sec from the previous press
                If DateDiff(DateInterval.Second, _dtmTimeToPress, Now) <= 3 Then
                    ' The check above counts second boundaries crossed, not elapsed time. For
                    ' example, 10:00:00.1 to 10:00:03.9 still gives 3 and extends the text.
                    _strSearchText &= e.KeyChar
                    SelectBasedOnSearchString()
                    _dtmTimeToPress = Now
                Else
                    'Next press event after 3 sec from the previous press
                    _strSearchText = e.KeyChar
                    SelectBasedOnSearchString()
                    _dtmTimeToPress = Now
                End If
            End If
        End If
    End Sub

    Private Sub SelectBasedOnSearchString()
        ' FindString matches item text by prefix without regard to case and returns the first
        ' matching index, or -1 when nothing matches.
        Dim intIndex As Integer = FindString(_strSearchText)

        If intIndex <> -1 Then
            SetSelected(intIndex, True)
            Me.Invalidate()
        Else
            ' With no match, nothing stays selected. Later presses inside the time limit keep
            ' adding to the same unmatched text.
            ClearSelected()
        End If
    End Sub

End Class
