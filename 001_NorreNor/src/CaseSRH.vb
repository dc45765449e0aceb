' A user control for picking a court city and court type from two lookup combos and typing a case
' serial and year. It exposes each input through properties and re-raises edits as its own events.
' Initiate must run first to load both lookups, and Reset returns them to the "-1" entry. Setting
' a text property raises its change event directly, and typing in the serial or year box also
' raises it through TextChanged. A property set that changes the box's text therefore notifies
' subscribers twice. The year box is corrected to the current year whenever it gains or loses
' focus.
Imports System.Data.SqlClient
Imports System.ComponentModel
Public Class CaseSRH

    Private _blnHandelTxtYearAsRequired As Boolean = False

    Private _intRegBookCourtCode As Nullable(Of Long)

    Public Event RegBookIndedxChange(sender As Object, e As System.EventArgs)

    Private Sub ControlMood()

    End Sub

    ''' <summary>
    ''' Fill has to load the items before SelectedValue can match "-1". Any failure is shown through
    ''' MessageShowCls and does not reach the caller.
    ''' </summary>
    Public Sub Initiate()
        Try
            Me.cboCity.Fill()
            Me.cboCourtType.Fill()
            cboCity.SelectedValue = "-1"
            cboCourtType.SelectedValue = "-1"

        Catch ex As Exception
            MessageShowCls.ShowError(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Clearing txtSerial and txtYear raises their TextChanged handlers, so subscribers get empty
    ''' serial and year events. The next focus change on txtYear puts the current year back.
    ''' </summary>
    Public Sub Reset()
        Me.cboCity.Text = ""
        Me.cboCourtType.SelectedValue = "-1"
        Me.cboCity.SelectedValue = "-1"

        Me.txtSerial.Text = ""
        Me.txtYear.Text = ""
    End Sub
    ''' <summary>
    ''' Because this field is public, writing it directly skips the recolouring done by the property
    ''' setter below.
    ''' </summary>
    Public _blnKeepYellow As Boolean = False
    Public Property blnKeepYellow As Boolean
        Get
            Return _blnKeepYellow
        End Get
        Set(value As Boolean)
            _blnKeepYellow = value
            ' True paints every input light yellow. False restores the fixed grey (224, 223, 227).
            ' Refresh repaints the control at once.
            If value = True Then
                cboCity.BackColor = Color.LightYellow
                cboCourtType.BackColor = Color.LightYellow
                cboCity.BackColor = Color.LightYellow
                txtSerial.BackColor = Color.LightYellow
                txtYear.BackColor = Color.LightYellow
            Else
                cboCity.BackColor = Color.FromArgb(224, 223, 227)
                cboCourtType.BackColor = Color.FromArgb(224, 223, 227)
                cboCity.BackColor = Color.FromArgb(224, 223, 227)
                txtSerial.BackColor = Color.FromArgb(224, 223, 227)
                txtYear.BackColor = Color.FromArgb(224, 223, 227)
            End If
            Me.Refresh()
        End Set
    End Property

    Public Property intRegBookCourtCode As Nullable(Of Long)
        Get
            Return _intRegBookCourtCode
        End Get
        Set(value As Nullable(Of Long))
            _intRegBookCourtCode = value
        End Set
    End Property

    Public Property blnHandelTxtYearAsRequired As Boolean
        Get
            Return _blnHandelTxtYearAsRequired
        End Get
        Set(value As Boolean)
            _blnHandelTxtYearAsRequired = value
        End Set
    End Property


    Public Property blnlblCaseNoIsVisible As Boolean
        Get
            Return lblCaseNo.Visible

        End Get
        Set(value As Boolean)
            lblCaseNo.Visible = value
        End Set
    End Property

    ''' <summary>
    ''' Setting this raises evCaseIdSerialChanged here. If the text actually changes, the same event
    ''' is raised again by txtSerial_TextChanged.
    ''' </summary>
    Public Property strCaseSerial As String
        Get
            Return Me.txtSerial.Text

        End Get
        Set(value As String)
            Me.txtSerial.Text = value
            RaiseEvent evCaseIdSerialChanged(value)
        End Set

    End Property

    Public Property strCaseYear As String
        Get
            Return Me.txtYear.Text

        End Get
        Set(value As String)
            txtYear.Text = value
            RaiseEvent evCaseIdYearChanged(value)
        End Set

    End Property

    Public Property strCourtLocation As String
        Get
            Return Me.cboCity.Text

        End Get
        Set(value As String)
            Me.cboCity.Text = value
            RaiseEvent evCaseIdLocationChanged(value)
        End Set

    End Property

    Public Property strCourtType As String
        Get
            Return Me.cboCourtType.Text

        End Get
        Set(value As String)
            Me.cboCourtType.Text = value
            RaiseEvent evCaseIdTypeChanged(value)
        End Set

    End Property

    ''' <summary>
    ''' CLng turns a Nothing SelectedValue into 0. A non-numeric value throws InvalidCastException.
    ''' </summary>
    Public Property intCityCode As Long
        Get
            Return CLng(Me.cboCity.SelectedValue)

        End Get
        Set(value As Long)
            Me.cboCity.SelectedValue = value
        End Set

    End Property

    ''' <summary>
    ''' Both this and blnCourtLocationVisible drive cboCity's and cboCourtType's Visible flags
    ''' directly, so the getters always report the current control state.
    ''' </summary>
    Public Property blnCourtTypeVisible As Boolean
        Get
            Return Me.cboCourtType.Visible

        End Get
        Set(value As Boolean)
            Me.cboCourtType.Visible = value


        End Set

    End Property

    Public Property blnCourtLocationVisible As Boolean
        Get
            Return Me.cboCity.Visible

        End Get
        Set(value As Boolean)
            Me.cboCity.Visible = value


        End Set

    End Property

    ''' <summary>
    ''' Same backing as blnCourtLocationVisible: both read and write cboCity.Visible.
    ''' </summary>
    Public Property blnCityVisible As Boolean
        Get

            Return Me.cboCity.Visible
        End Get

        Set(value As Boolean)

            Me.cboCity.Visible = value

        End Set
    End Property

    ''' <summary>
    ''' Maps to Enabled, not to a read-only flag. True enables the combo and clears Required. False
    ''' disables it and marks it Required.
    ''' </summary>
    Public Property blnCourtTypeReadOnly As Boolean
        Get
            Return Me.cboCourtType.Enabled
        End Get
        Set(value As Boolean)
            Me.cboCourtType.Enabled = value
            Me.cboCourtType.Required = Not value
        End Set
    End Property

    Public Property blnSerialReadOnly As Boolean
        Get
            Return Me.txtSerial.ReadOnly

        End Get
        Set(value As Boolean)
            Me.txtSerial.ReadOnly = value

        End Set
    End Property

    Public Property blnYearReadOnly As Boolean
        Get
            Return Me.txtYear.ReadOnly

        End Get
        Set(value As Boolean)
            Me.txtYear.ReadOnly = value

        End Set
    End Property

    ''' <summary>
    ''' Shares cboCity.Enabled with blnCityEnabled, so true means the city can be edited.
    ''' </summary>
    Public Property blnCourtLocationReadOnly As Boolean
        Get
            Return Me.cboCity.Enabled

        End Get
        Set(value As Boolean)
            Me.cboCity.Enabled = value


        End Set

    End Property

    Public Property blnCityEnabled As Boolean
        Get
            Return Me.cboCity.Enabled

        End Get
        Set(value As Boolean)
            Me.cboCity.Enabled = value
        End Set

    End Property

    Public Property lblCaseNo_Name As String
        Get
            Return Me.lblCaseNo.Text

        End Get
        Set(value As String)

            Me.lblCaseNo.Text = value
        End Set
    End Property

#Region "My Events"
    ''' <summary>
    ''' Each event carries the new value as a string.
    ''' </summary>
    Public Event evCaseIdYearChanged(strYear As String)
    Public Event evCaseIdSerialChanged(strSerial As String)
    Public Event evCaseIdLocationChanged(strLocation As String)
    Public Event evCaseIdTypeChanged(strType As String)
    Public Event evCaseIdRegBookChanged(strType As String)

#End Region

    ''' <summary>
    ''' Runs on both GotFocus and LostFocus. Empty text becomes the current year. So does text that
    ''' is non-numeric, not exactly four characters, or later than the current year. For example,
    ''' "23" fails the length check and is replaced, while "1999" is kept. Any replacement raises
    ''' evCaseIdYearChanged through txtYear_TextChanged.
    ''' </summary>
    Private Sub txtYear_Lost_GotFocus(sender As Object, e As EventArgs) Handles txtYear.LostFocus, txtYear.GotFocus
        If txtYear.Text = "" Then
            txtYear.Text = CStr(UtilCls.dtmGetCurrentDateTime.Year)
        Else
            If Not IsNumeric(txtYear.Text) OrElse txtYear.Text.Length <> 4 OrElse CDbl(txtYear.Text) > UtilCls.dtmGetCurrentDateTime.Year Then
                txtYear.Text = CStr(UtilCls.dtmGetCurrentDateTime.Year)
                Return
            End If
        End If

    End Sub
    Private Sub txtSerial_TextChanged(sender As Object, e As EventArgs) Handles txtSerial.TextChanged
        RaiseEvent evCaseIdSerialChanged(Me.txtSerial.Text)
    End Sub
    Private Sub txtYear_TextChanged(sender As Object, e As EventArgs) Handles txtYear.TextChanged
        RaiseEvent evCaseIdYearChanged(Me.txtYear.Text)
    End Sub
    Private Sub cboRegistryBook_cboLookUpIndexChanged(sender As Object, e As EventArgs)


    End Sub

    ''' <summary>
    ''' Sends SelectedValue converted to a string, whereas the strCourtType setter sends the combo's
    ''' display text.
    ''' </summary>
    Private Sub cboCourtType_cboLookUpIndexChanged(sender As Object, e As EventArgs) Handles cboCourtType.cboLookUpIndexChanged
        RaiseEvent evCaseIdTypeChanged(CStr(cboCourtType.SelectedValue))
    End Sub
    Private Sub cboCourtType_Load(sender As Object, e As EventArgs) Handles cboCourtType.Load


    End Sub
End Class
