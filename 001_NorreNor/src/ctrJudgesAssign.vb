' A WinForms user control that moves judges between a list of available judges and a list of
' judges assigned to a case, and lets one assigned judge be marked as chief. Available judges
' arrive through Bind, either from a caller or from the lookup dialog opened by ctrOpenJudges, and
' the assigned list arrives through BindingData. Both lists are shown in list boxes bound to them,
' so list box indices are used directly as list indices. Assigning and removing a judge move the
' same JudgeData object between lstJudgeData and lstAssginedjudgesData and then rebind both boxes.
' objEnumSelectedOperation gates chkPanelchief_CheckedChanged so that check changes made by code
' are ignored, and evChiefSelected reports the chief's display text.
Imports Common

Public Class ctrJudgesAssign
    ''' <summary>
    ''' Available judges shown in lsbAlljudges; assigning a judge removes its entry from this list
    ''' and removing it from the assignment adds it back.
    ''' </summary>
    Private lstJudgeData As SerializableList(Of JudgeData)
    ''' <summary>
    ''' The list last passed to Bind after lstDefaultView; the dialog-close handler walks it to find
    ''' judges that are already assigned.
    ''' </summary>
    Private lstSendedJudgeData As SerializableList(Of JudgeData)
    Private lstLookupData As SerializableList(Of LookupData)
    ''' <summary>
    ''' Storage behind the lstAssginedjudgesData property; may be Nothing until BindingData or the
    ''' first assignment creates it.
    ''' </summary>
    Public _lstAssginedjudgesData As SerializableList(Of JudgeData)
    Private lstAssginedAPP_judgesData As SerializableList(Of AppearanceJudgesData)
    ''' <summary>
    ''' Upper bound checked on assignment; it must hold a value before a judge is assigned, since
    ''' .Value is read there and Nothing would throw into the empty Catch.
    ''' </summary>
    Private _intMaxNumbersOfJudges As Long?
    Dim _blnValidateMaxNumberOfJudges As Boolean = True
    Private lstAppearanceData As SerializableList(Of AppearanceData)
    Private _intCourtID As Long?
    Private _LocationID As Long?
    ''' <summary>
    ''' Index of the chief in lstAssginedjudgesData; -1 means no chief and is set again when the
    ''' chief is removed.
    ''' </summary>
    Private _chiefIndex As Long? = -1

    ''' <summary>
    ''' Raised with a fixed prefix followed by the chief's strFullName when a chief is set, and with
    ''' an empty string when the chief is removed or unchecked.
    ''' </summary>
    Public Event evChiefSelected(strDesc As String) ' Declare an Event

    Private Property ChiefIndex() As Long?
        Get
            Return _chiefIndex
        End Get
        Set(ByVal value As Long?)
            _chiefIndex = value
        End Set
    End Property

    Public Property intMaxNumbersOfJudges As Long?
        Get
            Return _intMaxNumbersOfJudges
        End Get
        Set(ByVal value As Long?)
            _intMaxNumbersOfJudges = value
        End Set
    End Property
    Public Property intCourtID As Long?
        Get
            Return _intCourtID
        End Get
        Set(ByVal value As Long?)
            _intCourtID = value
        End Set
    End Property

    Public Property intLocationID As Long?
        Get
            Return _LocationID
        End Get
        Set(ByVal value As Long?)
            _LocationID = value
        End Set
    End Property

    Public Property blnValidateMaxNumberOfJudges() As Boolean
        Get
            Return _blnValidateMaxNumberOfJudges
        End Get
        Set(ByVal value As Boolean)
            _blnValidateMaxNumberOfJudges = value
        End Set
    End Property

    Public Property lstAssginedjudgesData() As SerializableList(Of JudgeData)
        Get
            Return _lstAssginedjudgesData
        End Get
        Set(ByVal value As SerializableList(Of JudgeData))
            _lstAssginedjudgesData = value
        End Set
    End Property

    ''' <summary>
    ''' DELETE while code changes the check boxes, and UPDATE only after a user click on
    ''' chkPanelchief; chkPanelchief_CheckedChanged acts only when it is not DELETE.
    ''' </summary>
    Private objEnumSelectedOperation As Globals.LookUpOperationEnm

#Region "Sub Procs"
    ''' <summary>
    ''' Replaces the available list with the given one. The input is cast, passed through
    ''' lstDefaultView with an intActive expression, and its elements are copied into a new
    ''' lstJudgeData, so later Add and Remove calls on lstJudgeData leave lstSendedJudgeData
    ''' unchanged. Nothing leaves both lists as they were.
    ''' </summary>
    Public Sub Bind(iobjDataList As Object)
        If Not iobjDataList Is Nothing Then
            lstSendedJudgeData = CType(iobjDataList, SerializableList(Of JudgeData))
            lstSendedJudgeData = lstSendedJudgeData.lstDefaultView(" [intActive = (1) Asc]")
            lstJudgeData = New SerializableList(Of JudgeData)
            Dim objJudgeData As New JudgeData


            For lstCounter As Integer = 0 To lstSendedJudgeData.Count - 1
                Dim objData As New JudgeData
                objData = lstSendedJudgeData(lstCounter)
                lstJudgeData.Add(objData)
            Next

            FillJudges()
            Me.ctrOpenJudges.ChangeToolTip(ctrScreenOpener.LookupEnum.Judges)
        End If
    End Sub

    ''' <summary>
    ''' Keeps the caller's list reference, so assignments and removals edit the caller's own list,
    ''' then refreshes lsbAssignedJudges.
    ''' </summary>
    Public Sub BindingData(iobjDataList)

        lstAssginedjudgesData = CType(iobjDataList, SerializableList(Of JudgeData))
        FillAssignedJudges()
    End Sub
    ''' <summary>
    ''' Clearing the selection raises SelectedIndexChanged with index -1 when an item was selected,
    ''' which unchecks and disables both check boxes.
    ''' </summary>
    Public Sub ClearForm()
        lsbAssignedJudges.ClearSelected()

    End Sub

    Private Sub FillJudges()
        Try
            If lstJudgeData.Count > 0 Then
                ' DataSource is reset to Nothing first because assigning the same list object
                ' again would not refresh the list box after Add or Remove.
                lsbAlljudges.DataSource = Nothing
                lsbAlljudges.DataSource = lstJudgeData
                lsbAlljudges.DisplayMember = "strFullName"
                lsbAlljudges.ValueMember = "intJudgeCode"
            Else
                ' An empty list is bound instead so that the display and value members stay set.
                lsbAlljudges.DataSource = New SerializableList(Of JudgeData)
                lsbAlljudges.DisplayMember = "strFullName"
                lsbAlljudges.ValueMember = "intJudgeCode"
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Nothing and an empty list both clear the box; Items.Clear is allowed only once DataSource is
    ''' Nothing. Ending with ClearForm leaves no assigned judge selected.
    ''' </summary>
    Private Sub FillAssignedJudges()
        Try
            If Not lstAssginedjudgesData Is Nothing Then
                If lstAssginedjudgesData.Count > 0 Then

                    lsbAssignedJudges.DataSource = Nothing
                    lsbAssignedJudges.DataSource = lstAssginedjudgesData
                    lsbAssignedJudges.DisplayMember = "strFullName"
                    lsbAssignedJudges.ValueMember = "intJudgeCode"
                    lsbAssignedJudges.ClearSelected()
                Else
                    lsbAssignedJudges.DataSource = Nothing
                    lsbAssignedJudges.Items.Clear()
                End If
            Else
                lsbAssignedJudges.DataSource = Nothing
                lsbAssignedJudges.Items.Clear()
            End If
            ClearForm()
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
#End Region

    Private Function checkJudgeExist() As Boolean
        ' Compares the judge selected in lsbAlljudges with each assigned entry through
        ' blnEqualsBPK; it needs a selection, which btnAssignJudge_Click checks first.
        For lstCouter As Integer = 0 To lsbAssignedJudges.Items.Count - 1
            If CType(lsbAlljudges.SelectedItem, JudgeData).blnEqualsBPK(CType(lsbAssignedJudges.Items(lstCouter), JudgeData)) Then
                Return True
                Exit Function
            End If
        Next
        Return False
    End Function

    ''' <summary>
    ''' Finds the first entry whose intJudgeChief is 1. chkPanelchief_CheckedChanged passes the
    ''' ChiefIndex property ByRef, so VB writes the value back through the setter after the call;
    ''' when no chief is found, the previous value is written back unchanged.
    ''' </summary>
    Private Function checkJudgeChief(ByRef indexofCheif As Integer) As Boolean
        If Not lstAssginedjudgesData Is Nothing Then
            For lstCouter As Integer = 0 To lstAssginedjudgesData.Count - 1
                ' An entry with no value in intJudgeChief counts as not chief. The parameter
                ' receives the chief's index.
                If lstAssginedjudgesData(lstCouter).intJudgeChief.GetValueOrDefault() = 1 Then
                    indexofCheif = lstCouter
                    Return True
                    Exit Function
                End If
            Next
            Return False
        Else
            Return False
        End If
    End Function

#Region "Events"

    ''' <summary>
    ''' Moves the judge selected in lsbAlljudges to the assigned list and refuses a judge that is
    ''' already assigned; any exception is caught and ignored.
    ''' </summary>
    Private Sub btnAssignJudge_Click(sender As System.Object, e As System.EventArgs) Handles btnAssignJudge2.Click
        Try
            If lsbAlljudges.SelectedIndex <> -1 Then

                ' Set before the list boxes are rebound, so that check box changes raised in the
                ' meantime are ignored by chkPanelchief_CheckedChanged.
                objEnumSelectedOperation = Globals.LookUpOperationEnm.DELETE

                If Not checkJudgeExist() Then

                    If Not lstAssginedjudgesData Is Nothing Then

                        Dim objJudge As New JudgeData
                        objJudge = CType(lsbAlljudges.SelectedItem, JudgeData)
                        ' Brings the data list in line with an empty list box before it is counted
                        ' against the maximum.
                        If lsbAssignedJudges.Items.Count = 0 Then
                            objJudge.intJudgeChief = 0
                            lstAssginedjudgesData.Clear()
                        End If
                        ' Example: with a maximum of 3 and two judges assigned, 2 < 3 adds the
                        ' third. A fourth finds 3 < 3 false, so it either shows the message and
                        ' stops or, when validation is off, is added anyway.
                        If lstAssginedjudgesData.Count < intMaxNumbersOfJudges.Value Then
                            objJudge.intJudgeChief = 0
                            lstAssginedjudgesData.Add(objJudge)
                            lstJudgeData.Remove(CType(lsbAlljudges.SelectedItem, JudgeData))
                        Else
                            If blnValidateMaxNumberOfJudges Then
                                MessageShowCls.ShowInfo(Dalvatra.NumberOfAppearanceLessEqualThan)
                                Exit Sub
                            Else
                                lstAssginedjudgesData.Add(objJudge)
                                lstJudgeData.Remove(CType(lsbAlljudges.SelectedItem, JudgeData))
                            End If
                        End If
                    Else
                        ' With no list yet, a new one is created with TrackChanges and filled
                        ' without a maximum check, since it starts empty.
                        lstAssginedjudgesData = New SerializableList(Of JudgeData)
                        lstAssginedjudgesData.TrackChanges()
                        Dim objJudge As JudgeData = CType(lsbAlljudges.SelectedItem, JudgeData)
                        objJudge.intJudgeChief = 0
                        lstAssginedjudgesData.Add(objJudge)
                        lstJudgeData.Remove(objJudge)
                    End If
                    FillJudges()
                    FillAssignedJudges()

                    ' With a maximum of one, the single assigned judge becomes chief automatically
                    ' and the chief check box is hidden; otherwise the box stays visible for a
                    ' manual choice.
                    If intMaxNumbersOfJudges.Value = 1 Then
                        If lstAssginedjudgesData.Count = intMaxNumbersOfJudges.Value Then
                            lstAssginedjudgesData.Item(0).intJudgeChief = 1
                            chkPanelchief.Visible = False
                            ChiefIndex = 0
                            RaiseEvent evChiefSelected("هيئة : " + lstAssginedjudgesData.Item(ChiefIndex).strFullName.ToString())
                        Else
                            chkPanelchief.Visible = True
                        End If
                    Else
                        chkPanelchief.Visible = True
                    End If
                Else
                    MessageShowCls.ShowInfo(Dalvatra.JudgesExists)
                End If
            Else
                MessageShowCls.ShowInfo(Dalvatra.NoJudgeSelected)
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Moves the selected assigned judge back to the available list. A chief is cleared first, and
    ''' listeners receive an empty string.
    ''' </summary>
    Private Sub btnRemoveAssignedJudge_Click(sender As System.Object, e As System.EventArgs) Handles btnRemoveAssignedJudge2.Click
        Try
            If lsbAssignedJudges.SelectedIndex <> -1 Then
                objEnumSelectedOperation = Globals.LookUpOperationEnm.DELETE
                Dim objRemoved As JudgeData = CType(lsbAssignedJudges.SelectedItem, JudgeData)
                If objRemoved.intJudgeChief.GetValueOrDefault() = 1 Then
                    objRemoved.intJudgeChief = 0
                    ChiefIndex = -1
                    RaiseEvent evChiefSelected("")
                End If
                lstJudgeData.Add(CType(lsbAssignedJudges.SelectedItem, JudgeData))
                FillJudges()
                ' The list box index is used directly because lsbAssignedJudges is bound to
                ' lstAssginedjudgesData. This runs before FillAssignedJudges, so the index still
                ' points to the chosen entry.
                lstAssginedjudgesData.RemoveAt(lsbAssignedJudges.SelectedIndex)
                FillAssignedJudges()
            Else
                MessageShowCls.ShowInfo(Dalvatra.NoJudgeSelected)
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Shows the selected judge's flags, setting DELETE first so that these Checked changes skip
    ''' the chief logic. Missing values are stored back as defaults: an intJudgeChief of Nothing or
    ''' -1 becomes 0, and an intActive of Nothing becomes 1.
    ''' </summary>
    Private Sub lsbAssignedJudges_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lsbAssignedJudges.SelectedIndexChanged
        If (lsbAssignedJudges.SelectedIndex <> -1) Then
            objEnumSelectedOperation = Globals.LookUpOperationEnm.DELETE
            chkPanelchief.Enabled = True
            If lstAssginedjudgesData(lsbAssignedJudges.SelectedIndex).intJudgeChief.HasValue Then
                If lstAssginedjudgesData(lsbAssignedJudges.SelectedIndex).intJudgeChief.Value <> -1 Then
                    chkPanelchief.Checked = (lstAssginedjudgesData(lsbAssignedJudges.SelectedIndex).intJudgeChief.Value <> 0)
                Else
                    lstAssginedjudgesData(lsbAssignedJudges.SelectedIndex).intJudgeChief = 0
                    chkPanelchief.Checked = False
                End If
            Else
                lstAssginedjudgesData(lsbAssignedJudges.SelectedIndex).intJudgeChief = 0
                chkPanelchief.Checked = False
            End If
            chkActive.Enabled = True
            If lstAssginedjudgesData(lsbAssignedJudges.SelectedIndex).intActive.HasValue Then
                chkActive.Checked = (lstAssginedjudgesData(lsbAssignedJudges.SelectedIndex).intActive.Value <> 0)
            Else
                lstAssginedjudgesData(lsbAssignedJudges.SelectedIndex).intActive = 1
                chkActive.Checked = True
            End If
        Else
            ' With no selection, as after ClearForm, both boxes are unchecked and disabled.
            chkPanelchief.Checked = False
            chkPanelchief.Enabled = False
            chkActive.Checked = False
            chkActive.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Does anything only when objEnumSelectedOperation is not DELETE, which happens after
    ''' chkPanelchief_Click sets UPDATE.
    ''' </summary>
    Private Sub chkPanelchief_CheckedChanged(sender As Object, e As EventArgs) Handles chkPanelchief.CheckedChanged
        If objEnumSelectedOperation <> Globals.LookUpOperationEnm.DELETE Then
            If CType(sender, Guna.UI.WinForms.GunaCheckBox).Checked Then
                ' Example: with A, B and C assigned and B (index 1) as chief, checking C finds
                ' index 1, which differs from the selection 2, so the message names B and the box
                ' is unchecked. Checking B itself changes nothing.
                If Not checkJudgeChief(ChiefIndex) Then
                    If lsbAssignedJudges.SelectedIndex > -1 Then
                        lstAssginedjudgesData(lsbAssignedJudges.SelectedIndex).intJudgeChief = 1
                        ChiefIndex = lsbAssignedJudges.SelectedIndex
                        RaiseEvent evChiefSelected("هيئة : " + lstAssginedjudgesData.Item(ChiefIndex).strFullName.ToString())
                    End If
                Else
                    If ChiefIndex <> lsbAssignedJudges.SelectedIndex AndAlso lsbAssignedJudges.SelectedIndex > -1 Then
                        MessageShowCls.ShowInfo(lstAssginedjudgesData.Item(ChiefIndex).strFullName + " " + Dalvatra.ChiefExists)
                        ' The operation is set to DELETE first, so the CheckedChanged raised by
                        ' unchecking here does not run the unchecked branch.
                        objEnumSelectedOperation = Globals.LookUpOperationEnm.DELETE
                        chkPanelchief.Checked = False

                        Exit Sub

                    End If

                End If
            Else
                ' Unchecking clears the flag on the selected judge only, and listeners receive an
                ' empty string.
                If lsbAssignedJudges.SelectedIndex > -1 Then
                    lstAssginedjudgesData(lsbAssignedJudges.SelectedIndex).intJudgeChief = 0
                    RaiseEvent evChiefSelected("")
                End If
            End If

        End If
    End Sub
#End Region

    Private Sub lblAssignedJudges_Click(sender As Object, e As EventArgs) Handles lblAssignedJudges.Click

    End Sub
    Private Sub chkActive_CheckedChanged(sender As Object, e As EventArgs) Handles chkActive.CheckedChanged

    End Sub

    ''' <summary>
    ''' Passes court and location to the opener and sets the lookup type to judges before the dialog
    ''' opens.
    ''' </summary>
    Private Sub ctrOpenJudges_btnOpenFrom(sender As Object, e As EventArgs) Handles ctrOpenJudges.btnOpenFrom
        Me.ctrOpenJudges.intCourtType = intCourtID
        Me.ctrOpenJudges.intLocation = intLocationID
        Me.ctrOpenJudges.ScreenLookupType = ctrScreenOpener.LookupEnum.Judges
    End Sub

    ''' <summary>
    ''' When the dialog returns a list, it becomes the available list, and each returned judge that
    ''' is already assigned is taken out of it again. Remove finds them because lstJudgeData holds
    ''' the same element objects that Bind copied from lstSendedJudgeData.
    ''' </summary>
    Private Sub ctrOpenJudges_ShowDailogClosed(iLookupEnum As ctrScreenOpener.LookupEnum, objSendBaseData As BaseData, objlstData As Object) Handles ctrOpenJudges.ShowDailogClosed

        If Not objlstData Is Nothing Then
            Bind(objlstData)

            For addedJudgesCounter As Integer = 0 To lstSendedJudgeData.Count - 1
                If Not lstAssginedjudgesData Is Nothing AndAlso lstAssginedjudgesData.Count > 0 Then
                    ' A judge is removed only when exactly one assigned entry has its
                    ' intJudgeCode.
                    If lstAssginedjudgesData.lstDefaultView("[intJudgeCode = (" & lstSendedJudgeData(addedJudgesCounter).intJudgeCode.ToString & ") Asc]").Count = 1 Then
                        lstJudgeData.Remove(lstSendedJudgeData(addedJudgesCounter))
                    End If
                End If
            Next
        End If
        ' Rebinding lstJudgeData refreshes the list box with the trimmed list; when the dialog
        ' returned nothing, this still rebinds the current list.
        Bind(lstJudgeData)
    End Sub

    Public Sub Fill(iobjDataList As Object)
    End Sub

    ''' <summary>
    ''' A user click sets UPDATE and runs the chief logic directly on the box's current Checked
    ''' value. The operation stays UPDATE until a selection change, assignment or removal sets
    ''' DELETE.
    ''' </summary>
    Private Sub chkPanelchief_Click(sender As Object, e As EventArgs) Handles chkPanelchief.Click
        objEnumSelectedOperation = Globals.LookUpOperationEnm.UPDATE
        chkPanelchief_CheckedChanged(chkPanelchief, Nothing)
    End Sub

End Class
