' Shows a rotating Syncfusion HubTile of calendar events and opens alert or task-search dialogs
' from it. A caller sets up the tile with InititateHubTitle, hands in the event list through bind,
' and may set intRelatedCode for new alerts. Each completed tile transition moves the counter x
' through lstCalenderData and writes the current event's title, time text and intTEMCode onto the
' tile. The double-click handler reads that code back from the tile's Tag. The dialog handlers
' skip opening while the matching shared flag in Common.GlobalCls is set, and set it before
' opening.
Imports Common
Imports Common.Globals
Imports DAL
Imports Guna.UI.WinForms
Imports Syncfusion.Scheduler
Imports Syncfusion.Windows.Forms
Imports Syncfusion.Windows.Forms.Tools
Imports System.Data.SqlClient
Imports Common.GlobalCls

Public Class UC_AlertHubTitle

    Dim SearchTaskForm As frmSearchTasks
    Private AlertForm As frmAllAlerts
    Public lstCalenderData As New SerializableList(Of CalenderData)
    Public Property intRelatedCode() As Long?
    Public Property intMaxRecords() As Long?
    ''' <summary>
    ''' Index of the next event to show; advanced and wrapped in HubTile1_TransitionCompleted.
    ''' </summary>
    Dim x As Integer = 0

    Sub InititateHubTitle()
        'Specify the title to display,the HubTile control must be 
        'assigned an imageListAdv control in the designer for this 
        'text to be visible
        HubTile1.Title.Text = "This is the title area. Display your image here"

        'Specify the footer to display
        HubTile1.Footer.Text = "HubTile"


        HubTile1.Title.TextColor = Drawing.Color.White
        HubTile1.Footer.TextColor = Drawing.Color.White
        HubTile1.IsFrozen = False

        'Customize back color of HubTile control.
        HubTile1.BackColor = System.Drawing.Color.FromArgb(CType(CType(17, Byte), Integer), CType(CType(158, Byte), Integer), CType(CType(218, Byte), Integer))
        HubTile1.ImageTransitionSpeed = 2
        HubTile1.TileType = HubTileType.PulsingTile
        'Turn on live tile feature.
        HubTile1.TurnLiveTileOn = True
        HubTile1.SlideTransition = TransitionDirection.LeftToRight


        ' The least number of transitions in one rotation before x wraps back to 0, even when the
        ' list holds fewer events.
        intMaxRecords = 3
        HubTile1.Invalidate()


    End Sub

    Sub bind(lstdata As SerializableList(Of CalenderData))
        ' The list is stored even when Nothing, but the total label only changes for a real list,
        ' so otherwise it keeps its old text.
        lstCalenderData = lstdata
        If lstdata IsNot Nothing Then
            lblTotal.Text = " Total of Events : " & lstdata.Count.ToString
        End If

    End Sub

    Private Sub HubTile1_TransitionCompleted(sender As Object, e As TransitionCompletedEventArgs) Handles HubTile1.TransitionCompleted
        ' Any exception while updating the tile is caught and discarded.
        Try

            If lstCalenderData IsNot Nothing AndAlso lstCalenderData.Count > 0 Then
                ' This guard is needed because x can run past the end of a list shorter than
                ' intMaxRecords; those transitions leave the last shown event on the tile.
                If x < lstCalenderData.Count Then
                    HubTile1.Title.Text = lstCalenderData(x).strTitle
                    HubTile1.Footer.Text = lstCalenderData(x).strmyTimeDesc
                    ' The Tag carries the shown event's code for HubTile1_DoubleClick.
                    HubTile1.Tag = lstCalenderData(x).intTEMCode
                End If
                x += 1
            End If

            ' Wraps only once x has passed both limits. With 2 events and intMaxRecords 3, the
            ' tile shows event 0, then event 1, then x reaches 3 after a transition that changes
            ' nothing, and resets to 0.
            If x >= intMaxRecords AndAlso x >= lstCalenderData.Count Then
                x = 0
            End If

        Catch ex As Exception

        End Try


    End Sub

    Private Sub btnAddEvent_Click(sender As Object, e As EventArgs) Handles btnAddEvent.Click
        Try
            If Not Common.GlobalCls.IsOpenAllAlert Then
                ' Set before the modal dialog opens; while it stays set, later clicks here and
                ' tile double-clicks do nothing.
                Common.GlobalCls.IsOpenAllAlert = True

                AlertForm = New frmAllAlerts

                AlertForm.blnAddAlertFromMaster = LookUpOperationEnm.Add
                AlertForm.ScreenType = ScreenCalenderCategoryEnum.RelatedTo
                AlertForm.blnAddAlertFromMaster = LookUpOperationEnm.Add
                AlertForm.intSelectedRelatedToID = intRelatedCode

                ' ShowDialog blocks until the alert form closes, then the form is disposed.
                AlertForm.ShowDialog()
                AlertForm.Dispose()
            End If

        Catch ex As Exception

        End Try

    End Sub

    Private Sub btnGetAll_Click(sender As Object, e As EventArgs) Handles btnGetAll.Click
        If Not Common.GlobalCls.IsOpenTaskSerch Then
            Common.GlobalCls.IsOpenTaskSerch = True
            SearchTaskForm = New frmSearchTasks
            SearchTaskForm.strScreenTR = "Related Events"
            ' The search form gets the same list the tile cycles through.
            SearchTaskForm.lstCalenderData_Sended = lstCalenderData
            SearchTaskForm.ShowDialog()
            SearchTaskForm.Dispose()
        End If

    End Sub

    Private Sub HubTile1_Click(sender As Object, e As EventArgs) Handles HubTile1.Click

    End Sub

    Private Sub HubTile1_DoubleClick(sender As Object, e As EventArgs) Handles HubTile1.DoubleClick
        Try
            If Not Common.GlobalCls.IsOpenAllAlert Then


                Common.GlobalCls.IsOpenAllAlert = True

                AlertForm = New frmAllAlerts
                AlertForm.ScreenType = ScreenCalenderCategoryEnum.TR_Calender
                Common.GlobalCls.IsOpenAllAlert = True

                AlertForm.blnAddAlertFromMaster = LookUpOperationEnm.View
                ' Opens in view mode for the event last written to the Tag by a transition.
                AlertForm.intSelectedTEM_From_Sch = HubTile1.Tag


                AlertForm.ShowDialog()
                AlertForm.Dispose()
            End If

        Catch ex As Exception

        End Try

    End Sub
End Class
