''' <summary>
''' A base window that supplies its own title-bar buttons, a header label and a header strip, plus
''' loosely typed slots that callers fill before showing it: three object data holders, a selected
''' BaseData, a party code and a lookup flag and operation. Load gives the page size a default of 5
''' when none was set. Shown then sizes and places the window: it fills most of its parent's height
''' when hosted in a container, and otherwise centers it on the primary screen's working area. The
''' exit button raises btnExitClick before closing. MoveControlWithinBounds clamps a requested
''' location into the parent's client area or the screen's working area.
''' </summary>
Public Class BaseForm
    Private strToolTip As String
    Private strToolTipTitle As String
    Private HelpForm As frmHelpFiles
    Public Event btnExitClick(sender As Object, e As EventArgs)
    Public Event btnSideBarWarper(sender As Object, e As EventArgs)
    Private _blnOtherCases As Boolean
    Private _blnMaxMinSize As Boolean
    ''' <summary>
    ''' Zero means no size was assigned, and Load replaces it with 5, so a caller cannot keep 0 as a
    ''' real page size.
    ''' </summary>
    Private _intDEFPageSize As Integer
    Public Property intDEFPageSize() As Integer
        Get
            Return _intDEFPageSize
        End Get
        Set(ByVal value As Integer)
            _intDEFPageSize = value
        End Set
    End Property
    Public Property blnMaxMinSize() As Boolean
        Get
            Return _blnMaxMinSize
        End Get
        Set(ByVal value As Boolean)
            _blnMaxMinSize = value
        End Set
    End Property
    Public Property blnOtherCases() As Boolean
        Get
            Return _blnOtherCases
        End Get
        Set(ByVal value As Boolean)
            _blnOtherCases = value
        End Set
    End Property

    Private _objSelectedBaseData As Common.BaseData
    Private _intPartyCode As Long?

    Public Property intPartyCode() As Long?
        Get
            Return _intPartyCode
        End Get
        Set(ByVal value As Long?)
            _intPartyCode = value
        End Set
    End Property

    ''' <summary>
    ''' These three holders are typed as Object, so whoever reads them must know and cast the type
    ''' that the caller stored.
    ''' </summary>
    Public Property objlstData() As Object
        Get
            Return _objlstData
        End Get
        Set(ByVal value As Object)
            _objlstData = value
        End Set
    End Property
    Public Property objlstDataTwo() As Object
        Get
            Return _objlstDataTwo
        End Get
        Set(ByVal value As Object)
            _objlstDataTwo = value
        End Set
    End Property
    Public Property objlstDataThree() As Object
        Get
            Return _objlstDataThree
        End Get
        Set(ByVal value As Object)
            _objlstDataThree = value
        End Set
    End Property
    Public Property BlnIsLookUp() As Boolean
        Get
            Return _BlnIsLookUp
        End Get
        Set(ByVal value As Boolean)
            _BlnIsLookUp = value
        End Set
    End Property
    Private _objlstData As Object
    Private _objlstDataTwo As Object
    Private _objlstDataThree As Object
    Private _BlnIsLookUp As Boolean
    Public Property blnSetScreenNameManually() As Boolean = False
    Private _strSetScreenName As String

    ''' <summary>
    ''' The setter writes straight to lblPageHeader, so assigning a name updates the visible header
    ''' at once. BaseForm_Shown also compares the trimmed value against two fixed names to choose a
    ''' height.
    ''' </summary>
    Public Property strSetScreenName() As String
        Get
            Return _strSetScreenName
        End Get
        Set(ByVal value As String)
            _strSetScreenName = value
            lblPageHeader.Text = _strSetScreenName
        End Set
    End Property
    Private _EnumSelectedOperation As Common.Globals.LookUpOperationEnm
    Public Property EnumSelectedOperation() As Common.Globals.LookUpOperationEnm
        Get
            Return _EnumSelectedOperation
        End Get
        Set(ByVal value As Common.Globals.LookUpOperationEnm)
            _EnumSelectedOperation = value
        End Set
    End Property
    Public Property objSelectedBaseData() As Common.BaseData
        Get
            Return _objSelectedBaseData
        End Get
        Set(ByVal value As Common.BaseData)
            _objSelectedBaseData = value
        End Set
    End Property

    Public Enum openBehav
        OpenNormally
    End Enum
    Public Property enumOpenFor As openBehav
    Public Property blnMustSave As Boolean
    ''' <summary>
    ''' This property has no backing field. It reads and writes MenuTop.BackColor directly, so the
    ''' value always matches what is on screen.
    ''' </summary>
    Public Property Change_My_HeaderColor_Value As Color
        Get
            Return MenuTop.BackColor
        End Get
        Set(value As Color)
            MenuTop.BackColor = value
        End Set
    End Property

    Private Sub MenuSidebar_Click(sender As Object, e As EventArgs) Handles MenuSidebar.Click

    End Sub

    Private Sub Minimizar_Click(sender As Object, e As EventArgs) Handles Minimizar.Click
        Me.WindowState = FormWindowState.Minimized
    End Sub

    ''' <summary>
    ''' Restore and Maximize hide themselves and show each other, so only the button for the
    ''' opposite window state is visible.
    ''' </summary>
    Private Sub Restaurar_Click(sender As Object, e As EventArgs) Handles Restaurar.Click
        Me.WindowState = FormWindowState.Normal
        Restaurar.Visible = False
        Maximizar.Visible = True
    End Sub

    Private Sub Maximizar_Click(sender As Object, e As EventArgs) Handles Maximizar.Click
        Me.WindowState = FormWindowState.Maximized
        Restaurar.Visible = True
        Maximizar.Visible = False
    End Sub

    Private Sub Salir_Click(sender As Object, e As EventArgs) Handles Salir.Click
        ' The event fires before Close, so handlers run while the form and its data are still
        ' intact.
        RaiseEvent btnExitClick(sender, e)
        Me.Close()
    End Sub

    Private Sub BaseForm_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Set in Load only when no page size was assigned before the form was shown.
        If Me.intDEFPageSize = 0 Then Me.intDEFPageSize = 5
    End Sub

    Private Sub BaseForm_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        If Me.Parent IsNot Nothing Then
            Me.Location = New Point(0, 0)
            ' Sets the height to 96% of the parent's height. For a parent 1000 pixels high, the
            ' result is 1000 - 40 = 960.
            Me.Height = CInt(Me.Parent.Size.Height - Me.Parent.Size.Height * 0.04)
        ElseIf strSetScreenName IsNot Nothing Then
            If strSetScreenName.Trim() = "المشاركين" Then
                ' Sets the height to 87% of the working area. For a working area of 1040, the
                ' result is 1040 - 135.2 = 904.8, which CInt rounds to 905.
                Me.Height = CInt(Screen.PrimaryScreen.WorkingArea.Height - Screen.PrimaryScreen.WorkingArea.Height * 0.13)
            ElseIf strSetScreenName.Trim() = "تحديد الجلسات و الاجراءات" Then
                Me.Height = CInt(Screen.PrimaryScreen.WorkingArea.Height - Screen.PrimaryScreen.WorkingArea.Height * 0.15)
            End If
            ' Centering applies to any non-null screen name, including names that keep their
            ' designer height. When there is no parent and no name, the form keeps its default
            ' placement. Example: a working area 1920 wide and a form 800 wide give X = 960 - 400
            ' = 560.
            Me.Location = New Point(CInt((Screen.PrimaryScreen.WorkingArea.Width / 2) - (Me.Width / 2)), CInt((Screen.PrimaryScreen.WorkingArea.Height / 2) - (Me.Height / 2)))
        End If
    End Sub
    Private Sub MoveControlWithinBounds(ByVal ipntlocation As Point)
        ' A form named "Notifier" is never repositioned by this routine.
        If Me.Name <> "Notifier" Then
            'Prevent exceptions during constructor from being thrown when TopLevel may not have had its HWnd assigned yet.
            If Me.IsHandleCreated Then
                Dim pntlocation As Point = ipntlocation
                Dim rctBounds As Rectangle
                If Me.Parent IsNot Nothing Then
                    rctBounds = Me.Parent.ClientRectangle
                    ' The right and bottom edges are clamped before the left and top. If the form
                    ' is larger than the bounds, the left and top limits win. Example: bounds
                    ' 0..800, width 300, requested X 700 gives X = 500.
                    If pntlocation.X > rctBounds.Right - Me.Width Then
                        pntlocation.X = rctBounds.Right - Me.Width
                    End If
                    If pntlocation.Y > rctBounds.Bottom - Me.Height Then
                        pntlocation.Y = rctBounds.Bottom - Me.Height
                    End If
                    If pntlocation.X < rctBounds.Left Then pntlocation.X = rctBounds.Left
                    If pntlocation.Y < rctBounds.Top Then pntlocation.Y = rctBounds.Top

                    Me.Location = pntlocation
                Else
                    ' With no parent, the screen's working area is the limit, which excludes the
                    ' taskbar.
                    rctBounds = My.Computer.Screen.WorkingArea
                    If pntlocation.X > rctBounds.Right - Me.Width Then
                        pntlocation.X = rctBounds.Right - Me.Width
                    End If
                    If pntlocation.Y > rctBounds.Bottom - Me.Height Then
                        pntlocation.Y = rctBounds.Bottom - Me.Height
                    End If
                    If pntlocation.X < rctBounds.Left Then pntlocation.X = rctBounds.Left
                    If pntlocation.Y < rctBounds.Top Then pntlocation.Y = rctBounds.Top

                    Me.Location = pntlocation
                End If

            End If
        End If
    End Sub

End Class
