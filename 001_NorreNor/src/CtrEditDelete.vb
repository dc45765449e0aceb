''' <summary>
''' Provides a button strip that re-raises Add, Update and Delete clicks as public events for the
''' hosting form, except while a progress image is shown. blnShowAsynchronousImage swaps the Delete
''' button for that image and back. The click handlers check the shared objctrProgressImage field
''' and drop clicks while the image is visible. The visibility properties collapse or restore whole
''' rows of tblEditSearch, with rows 0 to 3 holding search, add, update and delete. The Enabled
''' properties pass straight through to the buttons.
''' </summary>
Public Class CtrEditDelete

    Public Event btnSearchClick(sender As Object, e As EventArgs)
    Public Event btnAddClick(sender As Object, e As EventArgs)
    Public Event btnUpdateClick(sender As Object, e As EventArgs)
    Public Event btnDeleteClick(sender As Object, e As EventArgs)
    Public Event btnSelectClick(sender As Object, e As EventArgs)
    ''' <summary>
    ''' Holds the progress image only while it is shown and is Nothing otherwise, which the click
    ''' handlers check before looking at Visible.
    ''' </summary>
    Dim objctrProgressImage As ctrProgressImage
    ''' <summary>
    ''' Row height in pixels restored when a hidden row is shown again; hidden rows get height 0.
    ''' </summary>
    Dim intHeight As Integer = 29
    ''' <summary>
    ''' Backing flags returned by the visibility getters; only the property setters also change the
    ''' layout.
    ''' </summary>
    Dim blnBtnSearchVisible As Boolean = True
    Dim blnBtnAddVisible As Boolean = True
    Dim blnBtnUpdateVisible As Boolean = True
    Dim blnBtnDeleteVisible As Boolean = True
    Dim _blnPrivilegeFetched As Boolean = False

    ''' <summary>
    ''' True creates a new progress image, places it at the Delete button's location and hides that
    ''' button so the image takes its place. False removes and disposes the image and shows the
    ''' button again. Refresh repaints at once instead of waiting for the next paint cycle.
    ''' </summary>
    Public Sub blnShowAsynchronousImage(ByVal iblnFlag As Boolean)
        If iblnFlag = True Then
            objctrProgressImage = New ctrProgressImage
            Me.Controls.Add(objctrProgressImage)
            objctrProgressImage.Visible = True
            objctrProgressImage.Location = pntCalculateProgressImageLocation(btnDelete)
            objctrProgressImage.BringToFront()
            btnDelete.Visible = False
            Me.Refresh()
        Else
            Me.Controls.Remove(objctrProgressImage)
            If Not objctrProgressImage Is Nothing Then objctrProgressImage.Dispose()
            ' Cleared so the click handlers find no image and let clicks through again.
            objctrProgressImage = Nothing
            btnDelete.Visible = True
            Me.Refresh()
        End If
    End Sub

    Private Function pntCalculateProgressImageLocation(ByVal ictrBaseControl As Control, ByVal ictrAttachedControl As Control) As Point
        Return New Point(Math.Truncate(((ictrBaseControl.Width / 2) + ictrBaseControl.Location.X + ictrBaseControl.Location.X) / 2), Math.Truncate(ictrBaseControl.Location.Y + ((ictrBaseControl.Height / 2) - (ictrAttachedControl.Height / 2))))
    End Function

    ''' <summary>
    ''' Puts the image's top-left corner on the base control's top-left corner, e.g. a button at
    ''' (10, 87) gives (10, 87).
    ''' </summary>
    Private Function pntCalculateProgressImageLocation(ByVal ictrBaseControl As Control) As Point
        Return New Point(ictrBaseControl.Location)
    End Function

    ''' <summary>
    ''' this method will help recalculate the layout
    ''' </summary>
    Private Sub ReCalculateTable(ByVal iblnFlag As Boolean, ByVal iintRowIndex As Integer)
        ' True shows every control in the given row and sets its height to intHeight (29). False
        ' hides them and sets the height to 0 so the row takes no space. Each column of the row
        ' must hold a control, since the result of GetControlFromPosition is used directly.
        If iblnFlag = True Then
            For intColumnIndex As Integer = 0 To tblEditSearch.ColumnCount - 1
                tblEditSearch.GetControlFromPosition(intColumnIndex, iintRowIndex).Show()
                tblEditSearch.RowStyles(iintRowIndex).Height = intHeight
            Next
        Else
            For intColumnIndex As Integer = 0 To tblEditSearch.ColumnCount - 1
                tblEditSearch.GetControlFromPosition(intColumnIndex, iintRowIndex).Hide()
                tblEditSearch.RowStyles(iintRowIndex).Height = 0
            Next
        End If
    End Sub

    Private Sub btnAdd_Click(sender As Object, e As EventArgs) Handles btnAdd.Click
        ' Clicks are ignored while the progress image is visible, so no Add event reaches the host
        ' during that time.
        If Not objctrProgressImage Is Nothing Then
            If objctrProgressImage.Visible Then Exit Sub
        End If
        RaiseEvent btnAddClick(sender, e)
    End Sub

    Private Sub btnUpdate_Click(sender As Object, e As EventArgs) Handles btnUpdate.Click
        ' Same guard as the Add handler, blocking Update events while the image is shown.
        If Not objctrProgressImage Is Nothing Then
            If objctrProgressImage.Visible Then Exit Sub
        End If
        RaiseEvent btnUpdateClick(sender, e)

    End Sub

    Private Sub btnDelete_Click(sender As Object, e As EventArgs) Handles btnDelete.Click
        ' Same guard; while the image is shown the Delete button is hidden anyway.
        If Not objctrProgressImage Is Nothing Then
            If objctrProgressImage.Visible Then Exit Sub
        End If
        RaiseEvent btnDeleteClick(sender, e)
    End Sub

    Public Property btnSearchVisible() As Boolean
        Get
            Return blnBtnSearchVisible
        End Get
        Set(value As Boolean)
            blnBtnSearchVisible = value
            ' Row 0 holds the search button; the setter collapses or restores that row.
            ReCalculateTable(value, 0)
        End Set
    End Property
    Public Property btnAddVisible() As Boolean
        Get
            Return blnBtnAddVisible
        End Get
        Set(value As Boolean)
            blnBtnAddVisible = value
            ' Row 1 holds the Add button.
            ReCalculateTable(value, 1)
        End Set
    End Property
    Public Property btnUpdateVisible() As Boolean
        Get
            Return blnBtnUpdateVisible

        End Get
        Set(value As Boolean)
            blnBtnUpdateVisible = value
            ' Row 2 holds the Update button.
            ReCalculateTable(value, 2)
        End Set
    End Property
    Public Property btnDeleteVisible() As Boolean
        Get
            Return blnBtnDeleteVisible
        End Get
        Set(value As Boolean)
            blnBtnDeleteVisible = value
            ' Row 3 holds the Delete button.
            ReCalculateTable(value, 3)
        End Set
    End Property
    ''' <summary>
    ''' Reads and writes btnAdd.Enabled directly with no backing field, unlike the visibility
    ''' properties.
    ''' </summary>
    Public Property btnAddEnabled() As Boolean
        Get
            Return btnAdd.Enabled
        End Get
        Set(value As Boolean)
            btnAdd.Enabled = value
        End Set
    End Property
    Public Property btnUpdateEnabled() As Boolean
        Get
            Return btnUpdate.Enabled
        End Get
        Set(value As Boolean)
            btnUpdate.Enabled = value
        End Set
    End Property
    Public Property btnDeleteEnabled() As Boolean
        Get
            Return btnDelete.Enabled
        End Get
        Set(value As Boolean)
            btnDelete.Enabled = value
        End Set
    End Property


End Class
