' Lets the user pick one appearance and shows the judges linked to it in a grid, where one judge
' can be marked as chief. Bind loads the appearance list returned by the lookup and keeps both the
' full list and an active-only view. BindingData then takes the saved appearance-judge links, all
' links and all judges, splits the appearances into a remaining list (lsbAlljudges) and a saved
' list (lsbAssignedJudges), and calls BindSelectedAppearance to build the grid. Bind must run
' before BindingData, because BindingData reads the lists that Bind sets. The assign and remove
' buttons move an appearance between the two boxes and rebuild the grid, and the public lists hold
' the result for the caller.
Imports Common

Public Class ctrPanelAssign
    ''' <summary>
    ''' Every judge passed to BindingData; BindSelectedAppearance scans it to find the judges linked
    ''' to the saved appearance.
    ''' </summary>
    Dim lstJudgeData As SerializableList(Of JudgeData)
    ''' <summary>
    ''' Holds the original JudgeData objects behind the grid rows, in the same order as
    ''' lstJudgeAssignedData, so btnMakeAChief_Click can restore each name without the chief suffix.
    ''' </summary>
    Dim lstSendedJudgeData As SerializableList(Of JudgeData)
    ''' <summary>
    ''' Grid rows: new JudgeData copies, one per linked judge, carrying the appearance code and name
    ''' and the chief flag.
    ''' </summary>
    Public lstJudgeAssignedData As SerializableList(Of JudgeData)
    Public lstToSaveData As SerializableList(Of JudgeData)

    Private _intMaxNumbersOfJudges As Nullable(Of Long)

    Private _blnValidateMaxNumberOfJudges As Boolean = True

    ''' <summary>
    ''' Unfiltered appearance list from Bind, inactive entries included, so a saved appearance that
    ''' is no longer active can still be found.
    ''' </summary>
    Public lstAppearanceData_All As SerializableList(Of AppearanceData)
    Public lstAppearanceData_All_only_Active As SerializableList(Of AppearanceData)

    ''' <summary>
    ''' Appearances offered in lsbAlljudges, that is, every candidate except the saved one.
    ''' </summary>
    Public lstAppearanceData_Remain As SerializableList(Of AppearanceData)

    Public lstAppearanceJudgeData_All As SerializableList(Of AppearanceJudgesData)

    ''' <summary>
    ''' Appearance-judge links for the saved appearance; BindSelectedAppearance matches judge codes
    ''' against this list.
    ''' </summary>
    Public lstAppearanceJudgeData_Saved As SerializableList(Of AppearanceJudgesData)
    Public lstAppearanceJudgeData_Remain As SerializableList(Of AppearanceJudgesData)
    ''' <summary>
    ''' Appearances shown in lsbAssignedJudges; the assign button keeps this to one entry.
    ''' </summary>
    Public lstAppearanceData_Saved As SerializableList(Of AppearanceData)

    Private _intCourtID As Nullable(Of Long)
    Private _LocationID As Nullable(Of Long)
    Private _chiefIndex As New Nullable(Of Long)(-1)
#Region "Fill Functions"

    Public Sub Bind(iobjDataList As Object)

        If iobjDataList IsNot Nothing Then
            lstAppearanceData_All_only_Active = CType(iobjDataList, SerializableList(Of AppearanceData)).objDeepClone
            ' Note : At entry we DO NOT filter the list using the ACTIVE field since we HAVE to use it during UPDATE
            lstAppearanceData_All = CType(iobjDataList, SerializableList(Of AppearanceData))
            ' Active-only view (intActive = 1) used for what the user sees, while
            ' lstAppearanceData_All keeps the inactive entries.
            lstAppearanceData_All_only_Active = lstAppearanceData_All.lstDefaultView("[intActive=(1) Asc]")

            ' Starts an empty grid list; FillJudges then binds the left box to
            ' lstAppearanceData_Remain, or to an empty list if it has not been set yet.
            lstJudgeAssignedData = New SerializableList(Of JudgeData)
            FillJudges()
        End If

    End Sub
    ''' <summary>
    ''' Takes the saved links, all links and all judges, and derives the remaining and saved
    ''' appearance lists from them. It reads lstAppearanceData_All_only_Active, so Bind must have
    ''' run first.
    ''' </summary>
    Public Sub BindingData(iobjDataList As Object, ioblstAppJudges As Object, ioblstJudges As Object)
        Try
            lstAppearanceJudgeData_Saved = New SerializableList(Of AppearanceJudgesData)
            lstAppearanceJudgeData_Saved = CType(iobjDataList, SerializableList(Of AppearanceJudgesData))

            lstAppearanceJudgeData_All = CType(ioblstAppJudges, SerializableList(Of AppearanceJudgesData))
            lstJudgeData = CType(ioblstJudges, SerializableList(Of JudgeData))

            lstAppearanceData_Remain = New SerializableList(Of AppearanceData)

            lstAppearanceData_Saved = New SerializableList(Of AppearanceData)


            ' No saved links means nothing is assigned, so every active appearance remains. A deep
            ' clone is used so that later removals do not change the active list.
            If lstAppearanceJudgeData_Saved Is Nothing Then
                lstAppearanceData_Remain = lstAppearanceData_All_only_Active.objDeepClone
                lstAppearanceData_Saved = New SerializableList(Of AppearanceData)
            ElseIf lstAppearanceJudgeData_Saved.Count = 0 Then
                lstAppearanceData_Remain = lstAppearanceData_All_only_Active.objDeepClone
                lstAppearanceData_Saved = New SerializableList(Of AppearanceData)
            Else
                ' The saved appearance is the active one whose code equals the code of the first
                ' saved link; only that first link's code is used.
                lstAppearanceData_Saved = lstAppearanceData_All_only_Active.lstDefaultView("[intAppearanceCode = (" &
                                                                          lstAppearanceJudgeData_Saved(0).intAppearanceCode.ToString &
                                                                          ") Asc]")

                ' If the code is not among the active appearances, it is looked up in the full
                ' list, and the remaining list is then built from all appearances, inactive ones
                ' included.
                If lstAppearanceData_Saved.Count = 0 Then
                    lstAppearanceData_Saved = lstAppearanceData_All.lstDefaultView("[intAppearanceCode = (" &
                                                                          lstAppearanceJudgeData_Saved(0).intAppearanceCode.ToString &
                                                                          ") Asc]")
                    For i = 0 To lstAppearanceData_All.Count - 1
                        ' Worked example: if Saved holds code 5, the filter "<> 7" keeps that
                        ' entry, the count is 1, and 7 is added to Remain; the filter "<> 5"
                        ' yields 0, so 5 is skipped. The count can be 1 only while Saved holds a
                        ' single entry.
                        If (lstAppearanceData_Saved.lstDefaultView("[intAppearanceCode <> (" &
                                                                      lstAppearanceData_All(i).intAppearanceCode.ToString &
                                                                      ") Asc]")).Count = 1 Then
                            lstAppearanceData_Remain.Add(lstAppearanceData_All(i))
                        End If
                    Next
                Else
                    For i = 0 To lstAppearanceData_All_only_Active.Count - 1
                        If (lstAppearanceData_Saved.lstDefaultView("[intAppearanceCode <> (" &
                                                                      lstAppearanceData_All_only_Active(i).intAppearanceCode.ToString &
                                                                      ") Asc]")).Count = 1 Then
                            lstAppearanceData_Remain.Add(lstAppearanceData_All_only_Active(i))
                        End If
                    Next
                End If
            End If



            ' Builds the grid from the saved links and rebinds both list boxes.
            BindSelectedAppearance()
        Catch ex As Exception

        End Try
    End Sub


    Public Sub ClearForm()
    End Sub

    Private Sub FillJudges()
        Try
            If lstAppearanceData_Remain Is Nothing Then lstAppearanceData_Remain = New SerializableList(Of AppearanceData)
            If lstAppearanceData_Remain.Count > 0 Then
                ' Setting DataSource to Nothing first makes the list box reread a list instance it
                ' already holds; otherwise additions to or removals from lstAppearanceData_Remain
                ' would not show.
                lsbAlljudges.DataSource = Nothing
                lsbAlljudges.DataSource = lstAppearanceData_Remain
                lsbAlljudges.DisplayMember = "strAppearanceName"
                lsbAlljudges.ValueMember = "intAppearanceCode"
            Else
                ' With nothing remaining, the box is still bound to an empty list with the same
                ' display and value members.
                lsbAlljudges.DataSource = New SerializableList(Of AppearanceData)
                lsbAlljudges.DisplayMember = "strAppearanceName"
                lsbAlljudges.ValueMember = "intAppearanceCode"
            End If
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Rebinds the grid to the given list through a SortableBindingList and reapplies the sort
    ''' column and direction the user had chosen.
    ''' </summary>
    Private Sub FillExecutionMethod(lstdata As SerializableList(Of JudgeData))
        Try
            dgvExecutionMethod.ClearSelection()
            Dim sortedColumn As DataGridViewColumn = Nothing
            Dim sortOrder As ComponentModel.ListSortDirection
            'Grap a pointer at the recently sorted column to sort the added record then set it's sort glyph
            sortedColumn = GridUtilCls.objGetSortedColumn(dgvExecutionMethod, sortOrder)
            dgvExecutionMethod.AutoGenerateColumns = False
            dgvExecutionMethod.DataSource = New SortableBindingList(Of JudgeData)(lstdata)
            GridUtilCls.SortGrid(dgvExecutionMethod, sortedColumn, sortOrder)

            ClearForm()
        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' Binds lsbAssignedJudges to lstAppearanceData_Saved, or unbinds it when that list is Nothing
    ''' or empty.
    ''' </summary>
    Private Sub FillAssignedJudges()
        Try
            If lstAppearanceData_Saved IsNot Nothing Then
                If lstAppearanceData_Saved.Count > 0 Then
                    lsbAssignedJudges.DataSource = Nothing
                    lsbAssignedJudges.DataSource = lstAppearanceData_Saved
                    lsbAssignedJudges.DisplayMember = "strAppearanceName"
                    lsbAssignedJudges.ValueMember = "intAppearanceCode"
                    ' No item is left selected, so the remove button needs an explicit pick.
                    lsbAssignedJudges.ClearSelected()
                Else
                    lsbAssignedJudges.DataSource = Nothing
                End If
            Else
                lsbAssignedJudges.DataSource = Nothing
            End If
        Catch ex As Exception

        End Try

    End Sub

    Public Sub Reset()
        ClearForm()
    End Sub

    Public Sub FillList(ByRef iobjDataList As Object)

    End Sub

    ''' <summary>
    ''' In the ExecutionJudgment form, hides the assign and remove buttons for view-only users.
    ''' </summary>
    Public Sub InitiateJudgePanel(ByVal frmType As Globals.MajorFourmEnm)

        If Globals.MajorFourmEnm.ExecutionJudgment = frmType Then

            ' A Nothing flag converts to a Boolean? of Nothing, which If treats as False, so the
            ' buttons stay visible.
            If CType(GlobalCls.lstSecurityInfo(0).intCaseViewOnly, Boolean?) Then
                btnAssignJudge.Visible = False
                btnRemoveAssignedJudge.Visible = False
            End If
        End If

    End Sub

    ''' <summary>
    ''' True when the item selected on the left matches, by blnEqualsBPK, any item already in
    ''' lsbAssignedJudges.
    ''' </summary>
    Private Function checkJudgeExist() As Boolean

        For i = 0 To lsbAssignedJudges.Items.Count - 1
            If CType(lsbAlljudges.SelectedItem, AppearanceData).blnEqualsBPK(CType(lsbAssignedJudges.Items(i), AppearanceData)) Then
                Return True
            End If
        Next

        Return False
    End Function
    Private Function checkJudgeChief(ByRef indexofCheif As Integer) As Boolean

    End Function

    Private Sub btnAssignJudge_Click(sender As Object, e As EventArgs) Handles btnAssignJudge.Click
        Try
            If lsbAlljudges.SelectedIndex = -1 Then
                MessageShowCls.ShowInfo(Dalvatra.NoAppealSelected)
                Exit Sub
            End If
            ' Only one appearance may be assigned at a time; the current one must be removed
            ' first.
            If lsbAssignedJudges.Items.Count = 1 Then
                MessageShowCls.ShowInfo(Dalvatra.OneAppealMustBeSelected)
                Exit Sub
            End If
            If checkJudgeExist() = False Then
                If lstAppearanceData_All IsNot Nothing Then

                    Dim x As New AppearanceData
                    x = CType(lsbAlljudges.SelectedItem, AppearanceData)


                    ' When the box is empty, leftovers in the list are cleared so the new item
                    ' becomes index 0, which the link lookup below reads.
                    If lsbAssignedJudges.Items.Count = 0 Then
                        lstAppearanceData_Saved.Clear()
                    End If
                    lstAppearanceData_Saved.Add(x)
                    lstAppearanceData_Remain.Remove(CType(lsbAlljudges.SelectedItem, AppearanceData))
                    ' The links for the newly assigned appearance are deep-copied from all links,
                    ' so later grid edits do not touch lstAppearanceJudgeData_All.
                    lstAppearanceJudgeData_Saved =
                        (lstAppearanceJudgeData_All.lstDefaultView("[intAppearanceCode = (" &
                                                              lstAppearanceData_Saved(0).intAppearanceCode.ToString &
                                                              ") Asc]")).objDeepClone
                    FillJudges()
                    FillAssignedJudges()
                End If
                BindSelectedAppearance()

            Else
                MessageShowCls.ShowInfo(Dalvatra.AppealIsExits)
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Moves the selected appearance back to the remaining list and empties the grid, the saved
    ''' list and the saved links.
    ''' </summary>
    Private Sub btnRemoveAssignedJudge_Click(sender As Object, e As EventArgs) Handles btnRemoveAssignedJudge.Click
        Try
            If lsbAssignedJudges.SelectedIndex = -1 Then
                MessageShowCls.ShowInfo(Dalvatra.NoAppealSelected)
                Exit Sub
            End If

            lstAppearanceData_Remain.Add(CType(lsbAssignedJudges.SelectedItem, AppearanceData))

            FillJudges()

            ' SelectedIndex is still valid here because FillJudges rebinds only the left box.
            lstAppearanceData_Saved.RemoveAt(lsbAssignedJudges.SelectedIndex)
            FillAssignedJudges()


            lstJudgeAssignedData.Clear()
            FillExecutionMethod(lstJudgeAssignedData)

            ' Cleared only after FillAssignedJudges has run, so the next assign starts from an
            ' empty saved list and fresh links.
            lstAppearanceData_Saved.Clear()
            lstAppearanceJudgeData_Saved = New SerializableList(Of AppearanceJudgesData)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub lsbAssignedJudges_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lsbAssignedJudges.SelectedIndexChanged
        Dim ss = dgvExecutionMethod.Rows.Count
    End Sub

    Public Property intCourtID As Nullable(Of Long)
        Get
            Return _intCourtID
        End Get
        Set(value As Nullable(Of Long))
            _intCourtID = value
        End Set
    End Property

    Public Property intLocationID As Nullable(Of Long)
        Get
            Return _LocationID
        End Get
        Set(value As Nullable(Of Long))
            _LocationID = value
        End Set
    End Property


    Public Property blnValidateMaxNumberOfJudges() As Boolean
        Get
            Return _blnValidateMaxNumberOfJudges
        End Get
        Set(ByVal Value As Boolean)
            _blnValidateMaxNumberOfJudges = Value
        End Set
    End Property

    Public Sub Fill(iobjDataList As Object)
    End Sub

    Public Sub initiateAppearance()
        FillJudges()
    End Sub

#End Region

    Private Sub lblAssignedJudges_Click(sender As Object, e As EventArgs) Handles lblAssignedJudges.Click
    End Sub


    Private Sub chkActive_CheckedChanged(sender As Object, e As EventArgs)

    End Sub


    ''' <summary>
    ''' Handles btnGetCase.Click: makes the selected grid row the only chief, by clearing every flag
    ''' first and then setting the flag and name suffix on that row.
    ''' </summary>
    Private Sub btnMakeAChief_Click(sender As Object, e As EventArgs) Handles btnGetCase.Click

        If dgvExecutionMethod.Rows.Count > 0 AndAlso dgvExecutionMethod.SelectedRows.Count > 0 Then
            Dim RowIndex = 0
            For i As Integer = 0 To dgvExecutionMethod.Rows.Count - 1
                dgvExecutionMethod.Rows(i).DefaultCellStyle.BackColor = Color.White
                ' Names are restored from the parallel lstSendedJudgeData, which drops any suffix
                ' added earlier; grid row index i is also used as the index into both lists.
                lstJudgeAssignedData(i).strFullName = lstSendedJudgeData(i).strFullName
                lstJudgeAssignedData(i).intJudgeChief = 0

            Next
            RowIndex = dgvExecutionMethod.SelectedRows(0).Index
            lstJudgeAssignedData(RowIndex).strFullName = lstJudgeAssignedData(RowIndex).strFullName & " - رئيس "
            lstJudgeAssignedData(RowIndex).intJudgeChief = 1
            ' The row is coloured after rebinding, because setting DataSource recreates the rows
            ' and their styles.
            FillExecutionMethod(lstJudgeAssignedData)
            dgvExecutionMethod.Rows(RowIndex).DefaultCellStyle.BackColor = Color.LightYellow
        End If

    End Sub


    ''' <summary>
    ''' Builds the grid rows from lstJudgeData and lstAppearanceJudgeData_Saved, colours chief rows
    ''' and refreshes both list boxes.
    ''' </summary>
    Private Sub BindSelectedAppearance()


        FillJudges()
        lstSendedJudgeData = New SerializableList(Of JudgeData)
        lstJudgeAssignedData = New SerializableList(Of JudgeData)
        Dim jdg As New JudgeData

        If lstAppearanceData_Saved.Count > 0 Then
            ' A judge becomes a row only if exactly one saved link has its code; judges with zero
            ' or several links are skipped.
            For i = 0 To lstJudgeData.Count - 1
                'show just the judges who's appearance added
                If lstAppearanceJudgeData_Saved.lstDefaultView("[intJudgeCode = (" &
                                                          lstJudgeData(i).intJudgeCode.ToString &
                                                          ") Asc]").Count = 1 Then

                    jdg = New JudgeData
                    jdg.intJudgeCode = lstJudgeData(i).intJudgeCode
                    jdg.intJudgeCourt = lstJudgeData(i).intJudgeCourt
                    jdg.intJudgeLocation = lstJudgeData(i).intJudgeLocation
                    jdg.intAppearanceCode = lstAppearanceJudgeData_Saved.lstDefaultView("[intJudgeCode = (" &
                                                          lstJudgeData(i).intJudgeCode.ToString &
                                                          ") Asc]")(0).intAppearanceCode

                    jdg.strAppearanceName = lstAppearanceJudgeData_Saved.lstDefaultView("[intJudgeCode = (" &
                                                          lstJudgeData(i).intJudgeCode.ToString &
                                                          ") Asc]")(0).strAppearanceName


                    ' The original judge is added at the same position as jdg, which keeps
                    ' lstSendedJudgeData and lstJudgeAssignedData parallel.
                    lstSendedJudgeData.Add(lstJudgeData(i))
                    ' A chief flag of 1 adds the suffix to the name; any other value is stored as
                    ' 0.
                    If lstAppearanceJudgeData_Saved.lstDefaultView("[intJudgeCode = (" &
                                                         lstJudgeData(i).intJudgeCode.ToString &
                                                         ") Asc]")(0).intJudgeChief.Value = 1 Then
                        jdg.intJudgeChief = 1
                        jdg.strFullName = lstJudgeData(i).strFullName & " - رئيس "
                    Else
                        jdg.strFullName = lstJudgeData(i).strFullName
                        jdg.intJudgeChief = 0
                    End If

                    lstJudgeAssignedData.Add(jdg)
                End If
            Next

        Else
            lstSendedJudgeData.Clear()
            lstJudgeAssignedData.Clear()
        End If

        FillExecutionMethod(lstJudgeAssignedData)

        ' Right after rebinding, row i holds list item i, so chief rows can be coloured by index.
        For i = 0 To lstJudgeAssignedData.Count - 1
            If lstJudgeAssignedData(i).intJudgeChief.Value = 1 Then
                dgvExecutionMethod.Rows(i).DefaultCellStyle.BackColor = Color.LightYellow
            End If

        Next
        FillAssignedJudges()
    End Sub
    ''' <summary>
    ''' A row click enables the assign button when cells are selected. A header click reverses the
    ''' sort and keeps the same record selected.
    ''' </summary>
    Private Sub dgvExecutionMethod_CellMouseClick(sender As Object, e As DataGridViewCellMouseEventArgs) Handles dgvExecutionMethod.CellMouseClick
        Try
            If e.RowIndex <> -1 Then
                If dgvExecutionMethod.SelectedCells.Count > 0 Then
                    btnAssignJudge.Enabled = True
                Else
                    btnAssignJudge.Enabled = False
                End If
            ElseIf e.RowIndex = -1 AndAlso e.ColumnIndex > -1 Then
                ' This is column header click so toggle sort order
                Dim newSortOrder As System.ComponentModel.ListSortDirection = GridUtilCls.objGetInvertColumnOrder(dgvExecutionMethod, e.ColumnIndex)

                Dim objOldSelectJudgeData As JudgeData
                objOldSelectJudgeData = Nothing

                ' The bound object is remembered before sorting, because sorting moves rows.
                If dgvExecutionMethod.SelectedRows IsNot Nothing AndAlso dgvExecutionMethod.SelectedRows.Count <> 0 Then
                    objOldSelectJudgeData = CType(dgvExecutionMethod.SelectedRows(0).DataBoundItem, JudgeData)
                End If

                GridUtilCls.SortGrid(dgvExecutionMethod, dgvExecutionMethod.Columns(e.ColumnIndex), newSortOrder)


                Dim intNewRowIndex As Integer = -1
                ' The row is found again by object identity, so its new index after the sort is
                ' known.
                For Each row As DataGridViewRow In dgvExecutionMethod.Rows
                    If objOldSelectJudgeData IsNot Nothing AndAlso row.DataBoundItem Is objOldSelectJudgeData Then intNewRowIndex = row.Index
                Next

                If objOldSelectJudgeData IsNot Nothing AndAlso intNewRowIndex > -1 Then
                    GridUtilCls.SelectForDisplay(dgvExecutionMethod, intNewRowIndex, True)
                Else
                    dgvExecutionMethod.ClearSelection()
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub


    ''' <summary>
    ''' Court, location and lookup type are passed to the opener before its lookup screen opens.
    ''' </summary>
    Private Sub CtrScreenOpener1_btnOpenFrom(sender As Object, e As EventArgs) Handles CtrScreenOpener1.btnOpenFrom
        CtrScreenOpener1.intCourtType = intCourtID
        CtrScreenOpener1.intLocation = intLocationID
        CtrScreenOpener1.ScreenLookupType = ctrScreenOpener.LookupEnum.Appearance
    End Sub

    Private Sub CtrScreenOpener1_ShowDailogClosed(iLookupEnum As ctrScreenOpener.LookupEnum, ObjSendBaseData As BaseData, objlstData As Object) Handles CtrScreenOpener1.ShowDailogClosed

        ' A missing or empty result leaves the current binding unchanged.
        If objlstData IsNot Nothing Then
            If CType(objlstData, SerializableList(Of AppearanceData)).Count <> 0 Then
                Bind(objlstData)

            End If
        End If
    End Sub

    ''' <summary>
    ''' The current saved links are passed as the first argument so the existing assignment is kept;
    ''' the two lookup lists become all links and all judges.
    ''' </summary>
    Private Sub CtrScreenOpener1_ShowDailogClosed_List_Two(objlstDataTwo As Object, objlstDataThree As Object) Handles CtrScreenOpener1.ShowDailogClosed_List_Two
        BindingData(lstAppearanceJudgeData_Saved, objlstDataTwo, objlstDataThree)

    End Sub
End Class
