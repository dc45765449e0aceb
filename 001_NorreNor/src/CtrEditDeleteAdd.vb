' Provides a strip of Search, Add, Update, Delete and Select buttons laid out in rows of the table
' tblEditSearch, and re-raises each button's click as a public event for the hosting form to
' handle. While the progress image shown by blnShowAsynchronousImage is visible, no button event
' is raised. The constructor copies the global security list. ManagePrevilige reads the first
' entry of that list on Load and whenever MajorFourmEnmType is set. It hides buttons through the
' visibility properties, which collapse their table rows through ReCalculateTable.
Imports Common

Public Class CtrEditDeleteAdd
    Private objctrProgressImage As ctrProgressImage
    ''' <summary>
    ''' Row height that ReCalculateTable restores when a button row is shown again; hidden rows get
    ''' height 0.
    ''' </summary>
    Private intHeight As Integer = 29
    ''' <summary>
    ''' Backing fields for the visibility properties; each records the last value set and starts
    ''' True.
    ''' </summary>
    Private blnBtnSearchVisible As Boolean = True
    Private blnBtnAddVisible As Boolean = True
    Private blnBtnUpdateVisible As Boolean = True
    Private blnBtnDeleteVisible As Boolean = True
    ''' <summary>
    ''' Defaults to Master, so unless a host sets another type, Load applies only the Master rule:
    ''' Delete is hidden when intSettingDelete of the first security entry is 0.
    ''' </summary>
    Private _MajorformTyp As Common.Globals.MajorFourmEnm = Globals.MajorFourmEnm.Master
    Private _blnPrivilegeFetched As Boolean = False
    Private blnDoneSuccesfly As Boolean = True
    Private _enmStatusMsg As StatusEnum = StatusEnum.None
    ''' <summary>
    ''' Backs lstMySecurityInfo; it is set once in the constructor from GlobalCls.lstSecurityInfo,
    ''' and when it is Nothing ManagePrevilige returns without changing anything.
    ''' </summary>
    Private _lstPreviligies As SerializableList(Of UserSecurityData)

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        lstMySecurityInfo = GlobalCls.lstSecurityInfo
    End Sub
    Public Property enmStatusMsg() As StatusEnum
        Get
            Return _enmStatusMsg
        End Get
        Set(ByVal value As StatusEnum)
            _enmStatusMsg = value
        End Set
    End Property
    Public Enum StatusEnum
        None = 0
        Success = 1
        [Warning] = 2
        [Error] = 3
        Info = 4
    End Enum
#Region " Events "
    ''' <summary>
    ''' Each event is raised from the matching button's Click handler with the button as sender,
    ''' unless the progress image is visible.
    ''' </summary>
    Public Event btnSearchClick(ByVal sender As System.Object, ByVal e As EventArgs)
    Public Event btnAddClick(ByVal sender As System.Object, ByVal e As EventArgs)
    Public Event btnUpdateClick(ByVal sender As System.Object, ByVal e As EventArgs)
    Public Event btnDeleteClick(ByVal sender As System.Object, ByVal e As EventArgs)
    Public Event btnSelectClick(ByVal sender As System.Object, ByVal e As EventArgs)

#End Region

#Region " Procedure "

    ''' <summary>
    ''' Creates a new frmAlertSide on each call and passes it the message and type through setAlert;
    ''' nothing else is done with the form here.
    ''' </summary>
    Public Sub Alert(ByVal msg As String, ByVal type As Common.Globals.alertTypeEnum)
        Dim frm As New frmAlertSide
        frm.setAlert(msg, type)

    End Sub
    ''' <summary>
    ''' True swaps the delete button for a progress image at the same spot, and False removes and
    ''' disposes the image made by the last True call, so each False call needs a preceding True
    ''' call. With showmsg left True, the False branch also shows the DeleteSucessfully message with
    ''' Warning status.
    ''' </summary>
    Public Sub blnShowAsynchronousImage(ByVal iblnFlag As Boolean, Optional ByVal showmsg As Boolean = True)
        If iblnFlag Then
            ' A new image is created on every True call and added to this control's Controls
            ' collection.
            objctrProgressImage = New ctrProgressImage
            Controls.Add(objctrProgressImage)
            objctrProgressImage.Visible = True
            ' The image takes the delete button's own Location, so it sits over the button that is
            ' hidden next.
            objctrProgressImage.Location = pntCalculateProgressImageLocation(Me.btnDelete)
            objctrProgressImage.BringToFront()
            Me.btnDelete.Visible = False
            ' Refresh repaints at once rather than waiting for the next paint message, so the swap
            ' shows even if the caller then keeps the UI thread busy.
            Me.Refresh()
        Else
            Controls.Remove(objctrProgressImage)
            objctrProgressImage.Dispose()
            Me.btnDelete.Visible = True
            If showmsg Then MessageShowCls.ShowStandard_Messeges(Dalvatra.DeleteSucessfully, frmAlertSide.StatusEnum.Warning)
            Me.Refresh()
        End If
    End Sub
    Private Function pntCalculateProgressImageLocation(ByVal ictrBaseControl As Control, ByVal ictrAttachedControl As Control) As Point
        Return New Point(CInt(Fix(((ictrBaseControl.Width / 2) + ictrBaseControl.Location.X + ictrBaseControl.Location.X) / 2)), CInt(Fix(ictrBaseControl.Location.Y + ((ictrBaseControl.Height / 2) - ictrAttachedControl.Height / 2))))
    End Function
    ''' <summary>
    ''' Converting Location to a Size and back to a Point keeps X and Y, so a button at (10, 58)
    ''' yields the point (10, 58).
    ''' </summary>
    Private Function pntCalculateProgressImageLocation(ByVal ictrBaseControl As Control) As Point
        Return New Point(CType(ictrBaseControl.Location, Size))
    End Function
    ''' <summary>
    ''' Shows or hides every control in row iintRowIndex of tblEditSearch and sets that row's height
    ''' to intHeight (29) or 0, so a hidden button leaves no gap. Each cell of the row must hold a
    ''' control, because GetControlFromPosition returns Nothing for an empty cell and the result is
    ''' used without a check. The row index must also exist in RowStyles.
    ''' </summary>
    Private Sub ReCalculateTable(ByVal iblnFlag As Boolean, ByVal iintRowIndex As Integer)
        If iblnFlag Then
            For i As Integer = 0 To tblEditSearch.ColumnCount - 1
                Me.tblEditSearch.GetControlFromPosition(i, iintRowIndex).Show()
                Me.tblEditSearch.RowStyles(iintRowIndex).Height = intHeight
            Next
        Else
            For i As Integer = 0 To tblEditSearch.ColumnCount - 1
                Me.tblEditSearch.GetControlFromPosition(i, iintRowIndex).Hide()
                Me.tblEditSearch.RowStyles(iintRowIndex).Height = 0
            Next
        End If
    End Sub
#End Region
#Region " Events "

#Region " Alert "

    Private Sub btnAdd_Click(sender As System.Object, e As System.EventArgs) Handles btnAdd.Click
        ' While the progress image is visible, the click is dropped without raising btnAddClick;
        ' the same guard opens every click handler.
        If Not Me.objctrProgressImage Is Nothing Then If Me.objctrProgressImage.Visible = True Then Exit Sub
        RaiseEvent btnAddClick(sender, e)
    End Sub

    Private Sub btnUpdate_Click(sender As System.Object, e As System.EventArgs) Handles btnUpdate.Click
        If Not Me.objctrProgressImage Is Nothing Then If Me.objctrProgressImage.Visible = True Then Exit Sub
        RaiseEvent btnUpdateClick(sender, e)
    End Sub

    Private Sub btnDelete_Click(sender As System.Object, e As System.EventArgs) Handles btnDelete.Click
        ' RaiseEvent runs the handlers inside this Try, so any exception from a btnDeleteClick
        ' handler is caught here, the progress image is removed and the error is shown.
        Try
            If Not Me.objctrProgressImage Is Nothing Then If Me.objctrProgressImage.Visible = True Then Exit Sub
            RaiseEvent btnDeleteClick(sender, e)
        Catch ex As Exception
            ' Removes the image only when it is still shown and still a child of this control. It
            ' passes showmsg False, so the success message isn't shown for a failed delete.
            If Not Me.objctrProgressImage Is Nothing AndAlso Me.objctrProgressImage.Visible AndAlso Me.Controls.Contains(Me.objctrProgressImage) Then blnShowAsynchronousImage(False, False)
            MessageShowCls.ShowError(ex.Message)
        End Try
    End Sub

    Private Sub btnSearch_Click(sender As System.Object, e As System.EventArgs) Handles btnSearch.Click
        If Not Me.objctrProgressImage Is Nothing Then If Me.objctrProgressImage.Visible = True Then Exit Sub
        RaiseEvent btnSearchClick(sender, e)
    End Sub

    Private Sub btnSelect_Click(sender As System.Object, e As System.EventArgs) Handles btnSelect.Click
        If Not Me.objctrProgressImage Is Nothing Then If Me.objctrProgressImage.Visible = True Then Exit Sub
        RaiseEvent btnSelectClick(sender, e)
    End Sub
#End Region

#End Region

#Region " Properites "
    ''' <summary>
    ''' Setting the type reruns ManagePrevilige at once, so hosts can set it before or after Load.
    ''' Because ManagePrevilige only hides buttons, switching to a less restricted type doesn't show
    ''' them again.
    ''' </summary>
    Public Property MajorFourmEnmType() As Globals.MajorFourmEnm
        Get
            Return _MajorformTyp
        End Get
        Set(ByVal value As Globals.MajorFourmEnm)
            _MajorformTyp = value
            ManagePrevilige()
        End Set
    End Property

    ''' <summary>
    ''' Each visibility property stores the value and collapses or restores its table row: Add is
    ''' row 0, Update 1, Delete 2, Search 3 and Select 4.
    ''' </summary>
    Public Property btnSearchVisible() As Boolean
        
        Get
            Return blnBtnSearchVisible
        End Get
        Set(ByVal value As Boolean)
            blnBtnSearchVisible = value
            ReCalculateTable(value, 3)
        End Set
    End Property
    Public Property btnAddVisible() As Boolean
        Get
            Return blnBtnAddVisible
        End Get
        Set(ByVal value As Boolean)
            blnBtnAddVisible = value
            ReCalculateTable(value, 0)
        End Set
    End Property
    Public Property btnUpdateVisible() As Boolean
        Get
            Return blnBtnUpdateVisible
        End Get
        Set(ByVal value As Boolean)
            blnBtnUpdateVisible = value
            ReCalculateTable(value, 1)
        End Set
    End Property
    Public Property btnDeleteVisible() As Boolean
        Get
            Return blnBtnDeleteVisible
        End Get
        Set(ByVal value As Boolean)
            blnBtnDeleteVisible = value
            ReCalculateTable(value, 2)
        End Set
    End Property
    ''' <summary>
    ''' Unlike the other visibility properties, this reads and writes btnSelect.Visible directly
    ''' instead of a backing field.
    ''' </summary>
    Public Property btnSelectVisible() As Boolean
        Get
            Return btnSelect.Visible
        End Get
        Set(ByVal value As Boolean)
            btnSelect.Visible = value
            ReCalculateTable(value, 4)
        End Set
    End Property
    ''' <summary>
    ''' The Enabled properties pass straight through to the buttons and leave the table layout
    ''' alone, so a disabled button keeps its row.
    ''' </summary>
    Public Property btnAddEnabled() As Boolean
        Get
            Return btnAdd.Enabled
        End Get
        Set(ByVal value As Boolean)
            btnAdd.Enabled = value
        End Set
    End Property

    Public Property btnUpdateEnabled() As Boolean
        Get
            Return btnUpdate.Enabled
        End Get
        Set(ByVal value As Boolean)
            btnUpdate.Enabled = value
        End Set
    End Property
    Public Property btnSelectEnabled() As Boolean
        Get
            Return btnSelect.Enabled
        End Get
        Set(ByVal value As Boolean)
            btnSelect.Enabled = value
        End Set
    End Property
    Public Property btnDeleteEnabled() As Boolean
        Get
            Return btnDelete.Enabled
        End Get
        Set(ByVal value As Boolean)
            btnDelete.Enabled = value
        End Set
    End Property
    Public Property btnSearchEnabled() As Boolean
        Get
            Return btnSearch.Enabled
        End Get
        Set(ByVal value As Boolean)
            btnSearch.Enabled = value
        End Set
    End Property

    Private Sub CreateDesc(ByVal objdata As Object)

    End Sub
#End Region

    ''' <summary>
    ''' Runs ManagePrevilige once the control loads, which also covers hosts that never set
    ''' MajorFourmEnmType.
    ''' </summary>
    Private Sub CtrEditDeleteAdd_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ManagePrevilige()
    End Sub

    ''' <summary>
    ''' Applies the rights in the first entry of lstMySecurityInfo for the current form type: a
    ''' Delete flag of 0 hides Delete, and a ViewOnly flag of 1 hides Add, Update and Delete. Search
    ''' and Select are never touched, types with no branch change nothing, and an empty list changes
    ''' nothing.
    ''' </summary>
    Private Sub ManagePrevilige()
        If lstMySecurityInfo Is Nothing Then
            Exit Sub
        End If

        ' For example, a Residence entry with intCaseDelete 1 and intCaseViewOnly 1 still loses
        ' Delete, because the view-only check hides it.
        If MajorFourmEnmType = Globals.MajorFourmEnm.Residence Then

            If lstMySecurityInfo.Count > 0 Then
                If lstMySecurityInfo(0).intCaseDelete.Value = 0 Then
                    btnDeleteVisible = False
                End If
                If lstMySecurityInfo(0).intCaseViewOnly.Value = 1 Then
                    btnAddVisible = False
                    btnUpdateVisible = False
                    btnDeleteVisible = False
                End If
            End If
        ElseIf MajorFourmEnmType = Globals.MajorFourmEnm.Work Then

            If lstMySecurityInfo.Count > 0 Then
                If lstMySecurityInfo(0).intWorkDelete.Value = 0 Then
                    btnDeleteVisible = False
                End If
                If lstMySecurityInfo(0).intWorkViewOnly.Value = 1 Then
                    btnAddVisible = False
                    btnUpdateVisible = False
                    btnDeleteVisible = False
                End If
            End If
        ElseIf MajorFourmEnmType = Globals.MajorFourmEnm.Money Then

            If lstMySecurityInfo.Count > 0 Then
                If lstMySecurityInfo(0).intMoneyDelete.Value = 0 Then
                    btnDeleteVisible = False
                End If
                If lstMySecurityInfo(0).intMoneyViewOnly.Value = 1 Then
                    btnAddVisible = False
                    btnUpdateVisible = False
                    btnDeleteVisible = False
                End If
            End If
        ElseIf MajorFourmEnmType = Globals.MajorFourmEnm.Expens OrElse MajorFourmEnmType = Globals.MajorFourmEnm.frmOfficeExpenses Then
            If lstMySecurityInfo.Count > 0 Then
                If lstMySecurityInfo(0).intExpensDelete.Value = 0 Then
                    btnDeleteVisible = False
                End If
                If lstMySecurityInfo(0).intExpensViewOnly.Value = 1 Then
                    btnAddVisible = False
                    btnUpdateVisible = False
                    btnDeleteVisible = False
                End If
            End If
        ElseIf MajorFourmEnmType = Globals.MajorFourmEnm.Master Then
            If lstMySecurityInfo.Count > 0 Then
                If lstMySecurityInfo(0).intSettingDelete.Value = 0 Then
                    btnDeleteVisible = False
                End If
            End If
        End If

    End Sub
    Private Property lstMySecurityInfo() As SerializableList(Of UserSecurityData)
        Get
            Return _lstPreviligies
        End Get
        Set(ByVal value As SerializableList(Of UserSecurityData))
            _lstPreviligies = value
        End Set
    End Property
    Private Sub btnAdd_KeyPress(sender As Object, e As KeyPressEventArgs)
        Select Case e.KeyChar
            Case ChrW(Keys.Enter)
                SendKeys.Send("{TAB}")

            Case ChrW(Keys.Space)
                SendKeys.Send("{ENTER}")
        End Select
    End Sub

    Private Sub CtrEditDeleteAdd_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Me.KeyPress
    End Sub
End Class
