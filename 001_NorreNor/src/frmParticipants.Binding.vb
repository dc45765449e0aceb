' Keeps the participants form's mode and selection state and moves participant records between the
' data layer, the grid and the detail fields. Assigning the operation mode recolors the info group
' border, and EnableDisableFormObjects switches between browsing the grid and editing the detail
' panels. FillExecutionMethod loads every participant through a "Select" request, rebinds the grid
' while keeping its sort, then calls ClearForm. FillExecutionMethodSearch reuses that request
' object as search criteria, binds the result list, works out the page count and then calls
' FillGridPagingMethod. BindingData copies the record behind the selected grid row into the
' fields.
Imports Common
Imports Common.Globals
Imports DAL
Imports System.ComponentModel
Partial Public Class frmParticipants
    Inherits BaseForm

    ''' <summary>
    ''' Set only by FillExecutionMethodSearch: the ceiling of result count over page size, or 1 when
    ''' there are no results. For example, 45 results with a page size of 20 gives 2.25, so 3 pages.
    ''' </summary>
    Private Property intPageCount As Nullable(Of Long)

    Private WithEvents lblSocialNo As Label
    Private WithEvents lblMainTel As Label
    Private WithEvents Label1 As Label

    Public Property intRelatedCategory As Nullable(Of Long)
    Public Property intRelatedCode As Nullable(Of Long)


    Public Property ShowRelatedParty As Boolean

    Public Property intMyPartyTypeYear As Nullable(Of Long)

    Public Property intMyPartyType As Nullable(Of Long)
    Property enumSearchFromDash() As Common.Globals.SearchFromDashBoard
        Get
            Return _SearchFromDashBoard
        End Get
        Set(ByVal value As Common.Globals.SearchFromDashBoard)
            _SearchFromDashBoard = value
        End Set
    End Property
    ''' <summary>
    ''' The setter calls Change_color_of_operations, so assign the mode through this property rather
    ''' than the backing field, or the border color will not follow the mode.
    ''' </summary>
    Private Property objEnumSelectedOperation() As Common.Globals.LookUpOperationEnm
        Get
            Return _objEnumSelectedOperation
        End Get
        Set(ByVal value As Common.Globals.LookUpOperationEnm)
            _objEnumSelectedOperation = value
            Change_color_of_operations()
        End Set
    End Property

    ''' <summary>
    ''' Maps each mode to one border color. RowCellEndEdit, Saving and any unlisted value leave the
    ''' current color unchanged.
    ''' </summary>
    Private Sub Change_color_of_operations()

        Select Case objEnumSelectedOperation
            Case Common.Globals.LookUpOperationEnm.Adding
                grpInfo.BorderColor = Color.Green
                grpInfo.CustomBorderColor = Color.Green
            Case Common.Globals.LookUpOperationEnm.Editing
                grpInfo.BorderColor = Color.DarkKhaki
                grpInfo.CustomBorderColor = Color.DarkKhaki
            Case Common.Globals.LookUpOperationEnm.Deleting
                grpInfo.BorderColor = Color.Red
                grpInfo.CustomBorderColor = Color.Red
            Case Common.Globals.LookUpOperationEnm.Display
                grpInfo.BorderColor = Color.DodgerBlue
                grpInfo.CustomBorderColor = Color.DodgerBlue
            Case Common.Globals.LookUpOperationEnm.NewAdding
                grpInfo.BorderColor = Color.Violet
                grpInfo.CustomBorderColor = Color.Violet
            ' This case is empty, so these two modes keep the color of the previous mode.
            Case Common.Globals.LookUpOperationEnm.RowCellEndEdit, Common.Globals.LookUpOperationEnm.Saving
        End Select
    End Sub


    Public Property blnSucessOperation() As Boolean
        Get
            Return _blnSucessOperation
        End Get
        Set(ByVal value As Boolean)
            _blnSucessOperation = value
        End Set
    End Property

    ''' <summary>
    ''' The backing field is _ScreenUserType, not a field named after the property.
    ''' </summary>
    Public Property ScreenParticipantType As Common.Globals.ParticipantType
        Get
            Return _ScreenUserType
        End Get
        Set(ByVal value As Common.Globals.ParticipantType)
            _ScreenUserType = value
        End Set
    End Property


    ''' <summary>
    ''' True is browse mode: the grid and the edit/delete/add control are enabled, while the detail
    ''' panels, the active checkbox and the type combo are disabled and save/cancel is hidden. False
    ''' reverses each of these.
    ''' </summary>
    Private Sub EnableDisableFormObjects(ByVal iblnBool As Boolean)
        CtrEditDeleteAdd1.Enabled = iblnBool
        dgvExecutionMethod.Enabled = iblnBool
        tblNames.Enabled = Not iblnBool
        tblNotes.Enabled = Not iblnBool
        tblTel.Enabled = Not iblnBool
        tblAddress.Enabled = Not iblnBool
        chkActive.chkActive.Enabled = Not iblnBool
        CtrSaveCancle1.Visible = Not iblnBool
        cboParticipantType.Enabled = Not iblnBool

    End Sub
    ''' <summary>
    ''' Needs at least one selected grid row, because SelectedRows(0) fails when the selection is
    ''' empty. The grid row index is used directly as an index into lstParticipantData, so the grid
    ''' rows must be in the same order as that list.
    ''' </summary>
    Public Sub BindingData(Optional ByVal intSelectedIndex As Integer = -2)


        txtFirstName.Text = lstParticipantData(dgvExecutionMethod.SelectedRows(0).Index).strFirstName

        txtSecondName.Text = lstParticipantData(dgvExecutionMethod.SelectedRows(0).Index).strSecondName

        txtThirdname.Text = lstParticipantData(dgvExecutionMethod.SelectedRows(0).Index).strThirdName

        txtFamilyName.Text = lstParticipantData(dgvExecutionMethod.SelectedRows(0).Index).strFamilyName

        txtMoneyRecored.Text = lstParticipantData(dgvExecutionMethod.SelectedRows(0).Index).strMoneyRecord
        txtSocialNo.Text = lstParticipantData(dgvExecutionMethod.SelectedRows(0).Index).strSocial_NO

        ' intActive is nullable. Only a value of 1 checks the box, and both Nothing and any other
        ' number leave it unchecked.
        If lstParticipantData(dgvExecutionMethod.SelectedRows(0).Index).intActive IsNot Nothing Then

            If lstParticipantData(dgvExecutionMethod.SelectedRows(0).Index).intActive = 1 Then
                chkActive.chkActive.Checked = True
            Else

                chkActive.chkActive.Checked = False

            End If

        Else
            chkActive.chkActive.Checked = False
        End If

        txtAssociativeNo.Text = lstParticipantData(dgvExecutionMethod.SelectedRows(0).Index).strAssociativeNo

        cboParticipantType.SelectedValue = lstParticipantData(dgvExecutionMethod.SelectedRows(0).Index).intParticipantType
        txtMobOne.Text = lstParticipantData(dgvExecutionMethod.SelectedRows(0).Index).strMobOne
        txtMobTwo.Text = lstParticipantData(dgvExecutionMethod.SelectedRows(0).Index).strMobTwo
        txtMobThree.Text = lstParticipantData(dgvExecutionMethod.SelectedRows(0).Index).strMobThird
        txtOfcOne.Text = lstParticipantData(dgvExecutionMethod.SelectedRows(0).Index).strOfcOne
        txtOfcTwo.Text = lstParticipantData(dgvExecutionMethod.SelectedRows(0).Index).strOfcTwo
        txtOfcThree.Text = lstParticipantData(dgvExecutionMethod.SelectedRows(0).Index).strOfcThird
        txtHomeOne.Text = lstParticipantData(dgvExecutionMethod.SelectedRows(0).Index).strHomeOne
        txtHomeTwo.Text = lstParticipantData(dgvExecutionMethod.SelectedRows(0).Index).strHomeTwo
        txtHomeThree.Text = lstParticipantData(dgvExecutionMethod.SelectedRows(0).Index).strHomeThird
        txtwebSite.Text = lstParticipantData(dgvExecutionMethod.SelectedRows(0).Index).strWebSite
        txtMail.Text = lstParticipantData(dgvExecutionMethod.SelectedRows(0).Index).strMail
        txtPBOX.Text = lstParticipantData(dgvExecutionMethod.SelectedRows(0).Index).strPBox
        txtAddress.Text = lstParticipantData(dgvExecutionMethod.SelectedRows(0).Index).strAddress
        txtNote.Text = lstParticipantData(dgvExecutionMethod.SelectedRows(0).Index).strNote
        txtFax.Text = lstParticipantData(dgvExecutionMethod.SelectedRows(0).Index).strFax
        txtPBoxCode.Text = lstParticipantData(dgvExecutionMethod.SelectedRows(0).Index).strPBoxCode


    End Sub

    ''' <summary>
    ''' Outside NewAdding, the form leaves search mode and ends in Display mode, which turns the
    ''' border blue. In NewAdding, the fields and the grid selection are still cleared, but the mode
    ''' is kept.
    ''' </summary>
    Public Sub ClearForm()
        If objEnumSelectedOperation <> Common.Globals.LookUpOperationEnm.NewAdding Then

            SearchMode(False)

        End If

        txtFirstName.Text = ""
        txtSecondName.Text = ""
        txtThirdname.Text = ""
        txtFamilyName.Text = ""
        txtMoneyRecored.Text = ""
        txtSocialNo.Text = ""
        txtAssociativeNo.Text = ""
        ' Resets the combo by assigning the string "-1" as its selected value.
        cboParticipantType.SelectedValue = "-1"
        CtrOpenReport1.Visible = False
        Dim iIntRowCount As Integer = dgvExecutionMethod.Rows.Count
        tblpartyType.Visible = True
        chkActive.chkActive.Checked = False
        txtMobOne.Text = ""
        txtMobTwo.Text = ""
        txtMobThree.Text = ""

        txtOfcOne.Text = ""
        txtOfcTwo.Text = ""
        txtOfcThree.Text = ""
        txtHomeOne.Text = ""
        txtHomeTwo.Text = ""
        txtHomeThree.Text = ""
        txtwebSite.Text = ""
        txtMail.Text = ""
        txtPBOX.Text = ""
        txtAddress.Text = ""
        txtNote.Text = ""
        txtPBoxCode.Text = ""
        txtFax.Text = ""

        SetRequiredColor(False)

        ' The active checkbox is disabled on every clear, whatever the mode.
        chkActive.chkActive.Enabled = False
        dgvExecutionMethod.ClearSelection()
        If objEnumSelectedOperation <> Common.Globals.LookUpOperationEnm.NewAdding Then


            dgvExecutionMethod.ClearSelection()
            ' ClearSelection alone leaves a current cell behind. Setting CurrentCell to Nothing
            ' makes sure no row stays current after the clear.
            dgvExecutionMethod.CurrentCell = Nothing
            objEnumSelectedOperation = Common.Globals.LookUpOperationEnm.Display

        End If
    End Sub

    ''' <summary>
    ''' Any exception is logged through ErrorHandlercls.WriteError and then swallowed, so callers
    ''' are never told that the load failed.
    ''' </summary>
    Private Sub FillExecutionMethod()
        Try
            dgvExecutionMethod.ClearSelection()
            ' Replaces the shared request object. FillExecutionMethodSearch later fills this same
            ' instance with search criteria, so this method must run before any search.
            objExecutionMethodData = New ParticipantData
            objExecutionMethodData.strOpr = "Select"

            lstParticipantData = ParticipantCls.Sql_Party_Trans(objExecutionMethodData)

            Dim objPrevCol As DataGridViewColumn = Nothing
            Dim objSortDir As ListSortDirection


            ' Reads the grid's current sort column and direction before the new DataSource is
            ' bound, so that SortGrid can apply the user's sort again afterwards.
            objPrevCol = GridUtilCls.objGetSortedColumn(dgvExecutionMethod, objSortDir)

            dgvExecutionMethod.AutoGenerateColumns = False
            dgvExecutionMethod.DataSource = New SortableBindingList(Of ParticipantData)(lstParticipantData)

            GridUtilCls.SortGrid(dgvExecutionMethod, objPrevCol, objSortDir)

            ' Re-selects a row only when the current request object is itself an element of the
            ' loaded list.
            If objExecutionMethodData IsNot Nothing AndAlso lstParticipantData.IndexOf(objExecutionMethodData) > -1 Then
                GridUtilCls.SelectForDisplay(dgvExecutionMethod, lstParticipantData.IndexOf(objExecutionMethodData), True)
            End If

            ClearForm()

        Catch ex As Exception
            ErrorHandlercls.WriteError(ex)
        End Try
    End Sub
    ''' <summary>
    ''' When lstResult is given, it becomes the result set and no query is run. Otherwise
    ''' Sql_PartySearch_Trans runs with the phone and type criteria. Exceptions are logged and
    ''' swallowed.
    ''' </summary>
    Private Sub FillExecutionMethodSearch(Optional ByVal lstResult As SerializableList(Of ParticipantData) = Nothing)
        Try
            dgvExecutionMethod.ClearSelection()

            ' A blank or whitespace-only phone is sent as Nothing rather than as an empty string.
            If txtMobOne.Text.Trim = "" Then
                objExecutionMethodData.strSrhTel = Nothing
            Else
                objExecutionMethodData.strSrhTel = txtMobOne.Text.Trim
            End If

            objExecutionMethodData.intSrhPartytype = cboParticipantType.SelectedValue


            If lstResult Is Nothing Then
                lstTempPaging = ParticipantCls.Sql_PartySearch_Trans(objExecutionMethodData)
            Else
                ' The previous result list is cleared before being replaced by the caller's list.
                lstTempPaging.Clear()
                lstTempPaging = lstResult
            End If

            If lstTempPaging IsNot Nothing AndAlso lstTempPaging.Count > 0 Then
                ' The divisor is lstParticipantData's PageSize, not a value from the search
                ' result. With 7 results and a page size of 5, Ceiling(1.4) gives 2 pages.
                intPageCount = Convert.ToInt32(Math.Ceiling(CDec(lstTempPaging.Count) / CDec(lstParticipantData.PageSize.Value)))
                tblPager.Enabled = True
            Else
                ' An empty or missing result still counts as one page, and the pager is disabled.
                intPageCount = 1
                tblPager.Enabled = False
            End If

            Dim objPrevCol As DataGridViewColumn = Nothing
            Dim objSortDir As ListSortDirection

            ' Shows the full result count, not the number of rows on one page.
            CtrRowCounter1.strTotalRowNumber = lstTempPaging.Count
            objPrevCol = GridUtilCls.objGetSortedColumn(dgvExecutionMethod, objSortDir)

            dgvExecutionMethod.AutoGenerateColumns = False
            dgvExecutionMethod.DataSource = New SortableBindingList(Of ParticipantData)(lstTempPaging)

            GridUtilCls.SortGrid(dgvExecutionMethod, objPrevCol, objSortDir)

            If objExecutionMethodData IsNot Nothing AndAlso lstTempPaging.IndexOf(objExecutionMethodData) > -1 Then
                GridUtilCls.SelectForDisplay(dgvExecutionMethod, lstTempPaging.IndexOf(objExecutionMethodData), True)
            End If


            ' The report control is enabled only while the grid has rows.
            If dgvExecutionMethod.Rows.Count > 0 Then
                CtrOpenReport1.Enabled = True
            Else
                CtrOpenReport1.Enabled = False
            End If


            ' Runs last, because paging depends on the intPageCount and the bound list set above.
            FillGridPagingMethod()

        Catch ex As Exception
            ErrorHandlercls.WriteError(ex)
        End Try
    End Sub
End Class
