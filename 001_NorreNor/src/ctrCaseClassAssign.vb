' Lets the user move case classes between a paged list of available entries and an assigned list,
' and mark one assigned entry as main. A lookup dialog returns candidates, and Bind copies them
' into the pool lstTempPaging. BindingData then takes the current assigned list, drops entries
' that are already assigned from that pool, and refreshes both list boxes. FillClasses recomputes
' the page count and hands off to FillGridPagingMethod, which binds one page taken from
' lstTempPaging; the navigation buttons only move intPageNo and call it again. Bind must run
' before BindingData, which walks lstBindedCaseClassData.
Imports Common

Public Class ctrCaseClassAssign
    ''' <summary>
    ''' Entries of the page currently shown in lsbAllClasses; FillGridPagingMethod replaces it for
    ''' each page, and Bind resets it to an empty list.
    ''' </summary>
    Private lstCaseClassData As SerializableList(Of CaseClassData)
    ''' <summary>
    ''' Full list from the last Bind, kept so BindingData can check each of its entries against the
    ''' assigned list.
    ''' </summary>
    Dim lstBindedCaseClassData As SerializableList(Of CaseClassData)
    Dim lstSendedCaseClassData As SerializableList(Of CaseClassData)

    ''' <summary>
    ''' Bound directly to lsbAssignedClasses, so list box indexes are also indexes into this list.
    ''' </summary>
    Public lstAssginedClassData As SerializableList(Of CaseClassData)
    ''' <summary>
    ''' Deep-clone snapshot of the assigned list, taken again by BindingData and after each
    ''' assignment.
    ''' </summary>
    Public lstOrginalAssginedClassData As SerializableList(Of CaseClassData)
    Public lstOfflineAssginedClassData As SerializableList(Of CaseClassData)

    Private blnDateTimeChecked As Boolean

    ''' <summary>
    ''' Rebuilds the candidate pool from a lookup result, which is expected to be a
    ''' SerializableList(Of CaseClassData). The same objects go into lstBindedCaseClassData and
    ''' lstTempPaging, so later removals from the pool act on the objects the user sees. Nothing
    ''' passed in is ignored.
    ''' </summary>
    Public Sub Bind(ByVal iobjDataList As Object)

        If iobjDataList IsNot Nothing Then
            lstSendedCaseClassData = iobjDataList
            lstCaseClassData = New SerializableList(Of CaseClassData)
            lstBindedCaseClassData = New SerializableList(Of CaseClassData)
            lstTempPaging.Clear()
            ' Cleared through the field because the intPageNo setter reads value.Value, which
            ' fails on an empty nullable; FillGridPagingMethod then starts again at page 0.
            _intPageNo = Nothing
            Dim objCaseClassData As New CaseClassData
            For i As Integer = 0 To lstSendedCaseClassData.Count - 1
                Dim objData As New CaseClassData
                lstBindedCaseClassData.Add(lstSendedCaseClassData(i))
                lstTempPaging.Add(lstSendedCaseClassData(i))
            Next
            FillClasses()
        End If
    End Sub
    Private _intMaxNumbersOfJudges As Long?
    Dim _blnValidateMaxNumberOfJudges As Boolean = True
    Private _intCourtID As Long?, _LocationID As Long?
    ''' <summary>
    ''' -1 means no main entry has been found yet; checkMainClass writes the index it finds back
    ''' here.
    ''' </summary>
    Private _mainClassIndex As Long? = -1
    ''' <summary>
    ''' Pool of entries not yet assigned, which paging reads from; it is created up front so Bind
    ''' can clear it on first use.
    ''' </summary>
    Private _intRegBook As Long?, lstTempPaging As New SerializableList(Of CaseClassData)

    ''' <summary>
    ''' Takes the assigned list for this control and reconciles it with the pool from the last Bind,
    ''' so lstBindedCaseClassData must already exist. The names of main entries are rebuilt from the
    ''' original name plus the main suffix, so running this again does not repeat the suffix.
    ''' </summary>
    Public Sub BindingData(ByVal iobjDataList As Object)

        lstAssginedClassData = iobjDataList
        lstAssginedClassData.TrackChanges()
        If lstAssginedClassData IsNot Nothing Then
            lstOrginalAssginedClassData = CType(iobjDataList, SerializableList(Of CaseClassData)).objDeepClone
            For i As Integer = 0 To lstBindedCaseClassData.Count - 1
                ' The filter selects assigned rows with the same intCaseClassCode; only a count of
                ' exactly 1 takes the entry out of the pool.
                If lstAssginedClassData.lstDefaultView("[intCaseClassCode = (" & lstBindedCaseClassData(i).intCaseClassCode.ToString & ") Asc]").Count = 1 Then
                    lstTempPaging.Remove(lstBindedCaseClassData(i))
                End If
            Next
            For i As Integer = 0 To lstAssginedClassData.Count - 1
                If lstAssginedClassData(i).intMainClass = 1 Then
                    lstAssginedClassData(i).strCaseClassName = lstAssginedClassData(i).strOrginalCaseClassName & " - اساسي "
                End If
            Next

        End If
        FillAssignedClasses()

        FillClasses()
    End Sub

    Public Sub ClearForm()

    End Sub

    ''' <summary>
    ''' Sets the page count from the size of lstTempPaging, then lets FillGridPagingMethod bind the
    ''' current page, which replaces the binding made in the first block. For example, if PageSize
    ''' is 50, 120 pooled entries give Ceiling(2.4) = 3 pages, and an empty pool still counts as 1
    ''' page. Exceptions are logged through ErrorHandlercls.
    ''' </summary>
    Private Sub FillClasses()
        Try
            If (lstCaseClassData.Count > 0) Then
                lsbAllClasses.DataSource = Nothing
                lsbAllClasses.DataSource = lstTempPaging
                lsbAllClasses.DisplayMember = "strCaseClassName"
                lsbAllClasses.ValueMember = "intCaseClassCode"
                btnAssignJudge.Enabled = True
            Else
                lsbAllClasses.DataSource = New SerializableList(Of CaseClassData)
                lsbAllClasses.DisplayMember = "strCaseClassName"
                lsbAllClasses.ValueMember = "intCaseClassCode"
                btnAssignJudge.Enabled = False
            End If


            If Not IsNothing(lstTempPaging) AndAlso lstTempPaging.Count > 0 Then
                intPageCount = Convert.ToInt32(Math.Ceiling(CType(lstTempPaging.Count, Decimal) / CType(lstCaseClassData.PageSize, Decimal)))

            Else
                intPageCount = 1

            End If

            FillGridPagingMethod()
        Catch ex As Exception
            Common.ErrorHandlercls.WriteError(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Rebinds the assigned list box and refreshes the remove button, the offline deep clone and
    ''' the row counter. An empty list clears the binding and sets the counter to 0, while a missing
    ''' list only clears the binding. Any exception is swallowed without being logged.
    ''' </summary>
    Private Sub FillAssignedClasses()
        Try
            If (Not IsNothing(lstAssginedClassData)) Then
                If (lstAssginedClassData.Count > 0) Then
                    lsbAssignedClasses.DataSource = Nothing
                    lsbAssignedClasses.DataSource = lstAssginedClassData
                    lsbAssignedClasses.DisplayMember = "strCaseClassName"
                    lsbAssignedClasses.ValueMember = "intCaseClassCode"
                    lsbAssignedClasses.ClearSelected()

                    Me.btnRemoveAssignedJudge.Enabled = True
                    lstOfflineAssginedClassData = lstAssginedClassData.objDeepClone
                    CtrRowCounter1.strTotalRowNumber = lstAssginedClassData.Count.ToString
                Else
                    Me.btnRemoveAssignedJudge.Enabled = False
                    lsbAssignedClasses.DataSource = Nothing
                    lstOfflineAssginedClassData = Nothing
                    CtrRowCounter1.strTotalRowNumber = "0"
                End If
            Else
                Me.btnRemoveAssignedJudge.Enabled = False
                lsbAssignedClasses.DataSource = Nothing
            End If
            lsbAssignedClasses.ClearSelected()
        Catch ex As Exception

        End Try

    End Sub

    Public Sub Reset()
        ClearForm()
    End Sub

    Public Sub FillList(ByRef iobjDataList As Object)

    End Sub

    Public Sub Initiate()

    End Sub

    ''' <summary>
    ''' Returns True at the first assigned item that blnEqualsBPK reports as matching the selected
    ''' available item; the caller has already checked that an item is selected.
    ''' </summary>
    Private Function checkClassExist() As Boolean
        For i As Integer = 0 To lsbAssignedClasses.Items.Count - 1
            If CType(lsbAllClasses.SelectedItem, CaseClassData).blnEqualsBPK(CType(lsbAssignedClasses.Items.Item(i), BaseData)) Then
                Return True
            End If
        Next
        Return False
    End Function

    ''' <summary>
    ''' Finds the first assigned entry with intMainClass 1 and writes its index to the ByRef
    ''' argument; when none is found, the argument keeps its incoming value. Callers pass the
    ''' MainClassIndex property, which VB copies in and writes back through the setter after the
    ''' call.
    ''' </summary>
    Private Function checkMainClass(ByRef indexofMainClass As Integer) As Boolean
        If (Not IsNothing(lstAssginedClassData)) Then
            For i As Integer = 0 To lstAssginedClassData.Count - 1
                If lstAssginedClassData(i).intMainClass.Value = 1 Then
                    indexofMainClass = i
                    Return True
                End If
            Next
            Return False
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Moves the selected available entry into the assigned list as a non-main entry. The same
    ''' object is added, then removed from the page list and from the pool so it cannot be picked
    ''' twice, and the snapshot in lstOrginalAssginedClassData is taken again. An entry that already
    ''' matches an assigned item only produces a message.
    ''' </summary>
    Private Sub btnAssignJudge_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAssignJudge.Click
        Try
            If lsbAllClasses.SelectedIndex = -1 Then
                MessageShowCls.ShowInfo("Select.Judge")
                Exit Sub
            Else
                If Not checkClassExist() Then
                    If (lstCaseClassData IsNot Nothing) Then
                        Dim ojbC As New CaseClassData
                        ojbC = CType(lsbAllClasses.SelectedItem, CaseClassData)
                        ojbC.intMainClass = 0
                        lstAssginedClassData.Add(ojbC)
                        lstCaseClassData.Remove(CType(lsbAllClasses.SelectedItem, CaseClassData))
                        lstTempPaging.Remove(ojbC)
                        lstOrginalAssginedClassData = lstAssginedClassData.objDeepClone
                        FillClasses()
                        FillAssignedClasses()

                    End If
                Else
                    MessageShowCls.ShowInfo("Select.AJAlreadyExists")
                End If

            End If

        Catch ex As Exception
            Common.ErrorHandlercls.WriteError(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Returns the selected assigned entry to the page list and drops it from the assigned list;
    ''' with no selection, it only shows a message.
    ''' </summary>
    Private Sub btnRemoveAssignedJudge_Click(sender As Object, e As EventArgs) Handles btnRemoveAssignedJudge.Click
        Try
            If Me.lsbAssignedClasses.SelectedIndex = -1 Then
                MessageShowCls.ShowInfo("Select.AssignedJudge")
                Exit Sub
            Else


                ' Restores the original name so that a main suffix added by BindingData or by the
                ' check box does not follow the entry back.
                CType(lsbAssignedClasses.SelectedItem, CaseClassData).strCaseClassName = CType(lsbAssignedClasses.SelectedItem, CaseClassData).strOrginalCaseClassName
                lstCaseClassData.Add(CType(lsbAssignedClasses.SelectedItem, CaseClassData))
                FillClasses()
                ' Must run while the selection still points at the removed row: FillClasses rebinds
                ' only the available list, but FillAssignedClasses below clears this selection.
                Me.lstAssginedClassData.RemoveAt(lsbAssignedClasses.SelectedIndex)
                FillAssignedClasses()


            End If
        Catch ex As Exception
            Common.ErrorHandlercls.WriteError(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Keeps the check box in line with the selected entry: it is enabled, and checked only when
    ''' the entry's intMainClass is 1.
    ''' </summary>
    Private Sub lsbAssignedClasses_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lsbAssignedClasses.SelectedIndexChanged
        If lsbAssignedClasses.SelectedIndex <> -1 Then
            Me.CtrChkBox1.chkActive.Enabled = True
            If lsbAssignedClasses.Items.Count > 0 Then
                ' The list box is bound straight to lstAssginedClassData, so its index also
                ' indexes that list.
                If lstAssginedClassData(lsbAssignedClasses.SelectedIndex).intMainClass.Value = 1 Then
                    CtrChkBox1.chkActive.Checked = True
                Else
                    CtrChkBox1.chkActive.Checked = False
                End If
            End If


        End If
    End Sub

    Public Property intCourtID() As Long?
        Get
            Return _intCourtID
        End Get
        Set(ByVal value As Long?)
            _intCourtID = value
        End Set
    End Property

    Public Property intLocationID() As Long?
        Get
            Return _LocationID
        End Get
        Set(ByVal value As Long?)
            _LocationID = value
        End Set
    End Property

    Private Property blnValidateMaxNumberOfJudges() As Boolean
        Get
            Return _blnValidateMaxNumberOfJudges
        End Get
        Set(ByVal value As Boolean)
            _blnValidateMaxNumberOfJudges = value
        End Set
    End Property


    Public Property intRegBook() As Long?
        Get
            Return _intRegBook
        End Get
        Set(ByVal value As Long?)
            _intRegBook = value
        End Set
    End Property
    Private Property MainClassIndex() As Long?
        Get
            Return _mainClassIndex
        End Get
        Set(ByVal value As Long?)
            _mainClassIndex = value
        End Set
    End Property

    Public Sub Fill(ByVal iobjDataList As Object)

    End Sub

    Private Sub lblAssignedJudges_Click(sender As Object, e As EventArgs) Handles lblAssignedJudges.Click

    End Sub
    Private Sub chkActive_CheckedChanged(sender As Object, e As EventArgs)


    End Sub
    ''' <summary>
    ''' Runs before the lookup opens: passes the court ID as the court type and asks for case class
    ''' entries.
    ''' </summary>
    Private Sub CtrScreenOpener1_btnOpenFrom(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CtrScreenOpener1.btnOpenFrom
        CtrScreenOpener1.intCourtType = Me.intCourtID
        CtrScreenOpener1.ScreenLookupType = ctrScreenOpener.LookupEnum.CaseClass
    End Sub
    ''' <summary>
    ''' An empty or missing result leaves both lists untouched. Otherwise the pool is rebuilt, and
    ''' BindingData is run again on the current assigned list so entries already assigned drop out
    ''' of the new pool.
    ''' </summary>
    Private Sub CtrScreenOpener1_ShowDailogClosed(ByVal iLookupEnum As ctrScreenOpener.LookupEnum, ByVal ObjSendBaseData As Common.BaseData, ByVal objlstData As Object) Handles CtrScreenOpener1.ShowDailogClosed
        If Not IsNothing(objlstData) AndAlso CType(objlstData, SerializableList(Of CaseClassData)).Count <> 0 Then
            Bind(objlstData)

            BindingData(Me.lstAssginedClassData)
        End If

    End Sub

    ''' <summary>
    ''' Applies the same main-entry rules as CtrChkBox1_evChkBoxClicked, but takes the state from
    ''' the sending CheckBox. Checking appends the suffix to the current name, unchecking restores
    ''' the original name, and the assigned list is rebound either way.
    ''' </summary>
    Private Sub chkMainClass_CheckedChanged(sender As Object, e As EventArgs)
        If CType(sender, CheckBox).Checked = True Then

            If checkMainClass(MainClassIndex) = False Then  'no chief founded
                If lsbAssignedClasses.SelectedIndex > -1 Then

                    lstAssginedClassData.Item(lsbAssignedClasses.SelectedIndex).intMainClass = 1
                    lstAssginedClassData.Item(lsbAssignedClasses.SelectedIndex).strCaseClassName = lstAssginedClassData.Item(lsbAssignedClasses.SelectedIndex).strCaseClassName & " -  اساسي"
                    MainClassIndex = lsbAssignedClasses.SelectedIndex
                End If

            Else


                If MainClassIndex.Value <> -1 Then
                    If MainClassIndex.Value <> lsbAssignedClasses.SelectedIndex Then
                        ' Example: if entry 2 is main and entry 0 is selected, the message names
                        ' entry 2 and the box is unchecked again; selecting entry 2 itself changes
                        ' nothing.
                        MessageShowCls.ShowInfo(lstAssginedClassData.Item(CInt(MainClassIndex.Value)).strCaseClassName & " " & Dalvatra.ChiefExists)
                        CtrChkBox1.chkActive.Checked = False
                    End If
                End If
            End If

        Else
            If lsbAssignedClasses.SelectedIndex > -1 Then
                lstAssginedClassData.Item(lsbAssignedClasses.SelectedIndex).intMainClass = 0
                lstAssginedClassData.Item(lsbAssignedClasses.SelectedIndex).strCaseClassName = lstAssginedClassData.Item(lsbAssignedClasses.SelectedIndex).strOrginalCaseClassName

            End If
        End If

        FillAssignedClasses()

    End Sub
    ''' <summary>
    ''' Zero-based page number. The setter also writes the label as the page count over the page
    ''' plus one, for example 3 / 1 on the first of three pages, or just the page plus one before
    ''' any count exists. Assigning the same value again only refreshes the label.
    ''' </summary>
    Private Property intPageNo() As Long?
        Get

            Return _intPageNo
        End Get
        Set(ByVal value As Long?)
            _intPageNo = value.Value
            If intPageCount.HasValue = False Then
                lblPageNo.Text = value.Value + 1
            ElseIf value.Value = 0 Then
                lblPageNo.Text = intPageCount.Value & " / " & (value.Value + 1)
            Else
                lblPageNo.Text = intPageCount.Value & " / " & (value.Value + 1)
            End If

        End Set
    End Property
    Private _intPageNo As Long?
    Private Property intPageCount() As Long?
        Get
            Return _intPageCount
        End Get
        Set(ByVal value As Long?)
            _intPageCount = value
        End Set
    End Property
    Private _intPageCount As Long?

    Private Sub Paging(ByVal objList As Object)


    End Sub
    Private Sub btnNext_Click(sender As Object, e As EventArgs) Handles btnNext.Click
        ' Stays on the current page at the last page; does nothing until a lookup has set the
        ' page values.
        If Not intPageNo.HasValue OrElse Not intPageCount.HasValue Then Exit Sub
        ' Example: with 3 pages, page 1 moves to 2 and the list reloads, while page 2 is
        ' reassigned to itself, which only refreshes the label.
        If intPageNo.Value < 0 OrElse intPageNo.Value >= intPageCount.Value - 1 Then
            intPageNo = intPageNo.Value
        Else
            intPageNo = intPageNo.Value + 1
            FillGridPagingMethod()
        End If
    End Sub


    ''' <summary>
    ''' Steps back one page and reloads; on page 0 it only refreshes the label. It does nothing
    ''' before a page number exists.
    ''' </summary>
    Private Sub btnPre_Click(sender As Object, e As EventArgs) Handles btnPre.Click
        If Not intPageNo.HasValue Then Exit Sub
        If intPageNo.Value <> 0 Then
            intPageNo = intPageNo.Value - 1
            FillGridPagingMethod()
        Else
            intPageNo = intPageNo.Value
        End If
    End Sub

    ''' <summary>
    ''' Asks GetPaging for page intPageNo of lstTempPaging with a size of 50 and binds the result. A
    ''' missing page number starts at 0, and an existing one is reassigned so the label is redrawn.
    ''' An empty page binds an empty list and disables the assign button.
    ''' </summary>
    Private Sub FillGridPagingMethod()
        Try
            If intPageNo.HasValue Then
                intPageNo = intPageNo
            Else
                intPageNo = 0
            End If

            lstCaseClassData = SerializableList(Of CaseClassData).GetPaging(lstTempPaging, CInt(intPageNo.Value), 50)


            If lstCaseClassData.Count > 0 Then
                lsbAllClasses.DataSource = Nothing
                lsbAllClasses.DataSource = lstCaseClassData
                lsbAllClasses.DisplayMember = "strCaseClassName"
                lsbAllClasses.ValueMember = "intCaseClassCode"
                btnAssignJudge.Enabled = True
            Else
                lsbAllClasses.DataSource = New SerializableList(Of CaseClassData)
                lsbAllClasses.DisplayMember = "strCaseClassName"
                lsbAllClasses.ValueMember = "intCaseClassCode"
                btnAssignJudge.Enabled = False
            End If

        Catch ex As Exception
            Common.ErrorHandlercls.WriteError(ex)

        End Try

    End Sub

    ''' <summary>
    ''' Jumps to the last page, for example page 2 of 3; an empty pool has a count of 1, so this
    ''' goes to page 0.
    ''' </summary>
    Private Sub btnLast_Click(sender As Object, e As EventArgs) Handles btnLast.Click

        If Not intPageCount.HasValue Then Exit Sub
        intPageNo = intPageCount.Value - 1
        FillGridPagingMethod()
    End Sub

    ''' <summary>
    ''' Resets to page 0 and reloads; unlike the other navigation buttons, it does not wait for a
    ''' page count.
    ''' </summary>
    Private Sub btnFirst_Click(sender As Object, e As EventArgs) Handles btnFirst.Click

        intPageNo = 0
        FillGridPagingMethod()

    End Sub

    ''' <summary>
    ''' Runs when CtrChkBox1 is clicked. Unchecking clears intMainClass and restores the original
    ''' name of the selected entry, and the assigned list is rebound in every case so the new name
    ''' shows.
    ''' </summary>
    Private Sub CtrChkBox1_evChkBoxClicked() Handles CtrChkBox1.evChkBoxClicked
        If CtrChkBox1.chkActive.Checked = True Then

            ' Only one subject can be main: checking marks the selection only when no main exists,
            ' and otherwise unchecks it with a message if it differs from MainClassIndex.
            If checkMainClass(MainClassIndex) = False Then  'no chief founded
                If lsbAssignedClasses.SelectedIndex > -1 Then
                    lstAssginedClassData.Item(lsbAssignedClasses.SelectedIndex).intMainClass = 1
                    lstAssginedClassData.Item(lsbAssignedClasses.SelectedIndex).strCaseClassName = lstAssginedClassData.Item(lsbAssignedClasses.SelectedIndex).strCaseClassName & " -  اساسي"
                    MainClassIndex = lsbAssignedClasses.SelectedIndex
                End If

            Else


                If MainClassIndex.Value <> -1 Then
                    If MainClassIndex.Value <> lsbAssignedClasses.SelectedIndex Then
                        MessageShowCls.ShowInfo(lstAssginedClassData.Item(CInt(MainClassIndex.Value)).strCaseClassName & " " & Dalvatra.ChiefExists)
                        CtrChkBox1.chkActive.Checked = False
                    End If
                End If
            End If

        Else
            If lsbAssignedClasses.SelectedIndex > -1 Then
                lstAssginedClassData.Item(lsbAssignedClasses.SelectedIndex).intMainClass = 0
                lstAssginedClassData.Item(lsbAssignedClasses.SelectedIndex).strCaseClassName = lstAssginedClassData.Item(lsbAssignedClasses.SelectedIndex).strOrginalCaseClassName

            End If
        End If

        FillAssignedClasses()
    End Sub
End Class
