' Shows a prepared list of hearing records in a sortable grid, with a report control that is
' usable only when there is at least one record. The caller fills lstHearingData and can set the
' location, court type, serial and year properties before the form loads. On load,
' FillExecutionMethod binds the list to the grid, keeps whatever column sort the grid already had
' and sets the report control's state. Closing the form resets the shared GlobalCls.IsOpenHearing
' flag.
Imports Common
Imports Common.Globals
Imports DAL

Public Class frmHearingNotice

#Region "Declaration"

    Dim objCaseData As CaseData
    Dim objExecutionMethodData As HearingData
    Dim objExecutionMethodData_Alert As AlertData
    Dim lstCaseData As SerializableList(Of CaseData)
    ''' <summary>
    ''' Must be filled before the form loads, because Load binds the grid to it; an empty list
    ''' leaves the report control disabled.
    ''' </summary>
    Public lstHearingData As New SerializableList(Of HearingData)
    Public objEnumSelectedOperation As LookUpOperationEnm = Nothing
#End Region

#Region "Events & Variables"

    Public Event btnOpenLookupClosed(ByVal sender As Object, ByVal e As System.EventArgs)

    Private _blnSucessOperation As Boolean
    Public Property blnSucessOperation As Boolean
        Get
            Return _blnSucessOperation
        End Get
        Set(value As Boolean)
            _blnSucessOperation = value
        End Set
    End Property

    Private _intLocation As Long?
    Public Property intIsHearing As Long?

    Public Property intLocation As Long?
        Get
            Return _intLocation
        End Get
        Set(value As Long?)
            _intLocation = value
        End Set
    End Property
    Private _intCourtType As Long?

    Public Property intCourtType As Long?
        Get
            Return _intCourtType
        End Get
        Set(value As Long?)
            _intCourtType = value
        End Set
    End Property
    Private _intSerial As Long?

    Public Property intSerial As Long?
        Get
            Return _intSerial
        End Get
        Set(value As Long?)
            _intSerial = value
        End Set
    End Property
    Private _intYear As Long?
    Public Property intYear As Long?
        Get
            Return _intYear
        End Get
        Set(value As Long?)
            _intYear = value
        End Set
    End Property
#End Region

#Region "PrivateFunctions"

    Private Sub EnableDisableFormObjects(ByVal iblnBool As Boolean)
        CtrExitHelp1.btnExit.Enabled = iblnBool
    End Sub

    Private Sub FillExecutionMethod()
        Try


            dgvExecutionMethod.ClearSelection()

            objExecutionMethodData = New HearingData()

            objExecutionMethodData.strOpr = "Select"

            Dim objColumn As DataGridViewColumn = Nothing


            Dim objListSortDirection As System.ComponentModel.ListSortDirection

            ' The current sort column and direction are read before the new DataSource is bound,
            ' so they can be applied again afterwards.
            objColumn = GridUtilCls.objGetSortedColumn(dgvExecutionMethod, objListSortDirection)

            ' Only the columns defined on the grid are shown; no columns are generated from the
            ' HearingData properties.
            dgvExecutionMethod.AutoGenerateColumns = False
            dgvExecutionMethod.DataSource = New SortableBindingList(Of HearingData)(lstHearingData)


            GridUtilCls.SortGrid(dgvExecutionMethod, objColumn, objListSortDirection)

            ' A null or empty list disables the report control; a list of three records, for
            ' example, enables it.
            If lstHearingData IsNot Nothing AndAlso lstHearingData.Count <> 0 Then
                CtrOpenReport1.Enabled = True
            Else
                CtrOpenReport1.Enabled = False
            End If
        Catch ex As Exception
            ' Any failure while binding leaves the report control disabled and writes the error to
            ' the log instead of rethrowing it.
            CtrOpenReport1.Enabled = False
            ErrorHandlercls.WriteError(ex)

        End Try

    End Sub

#End Region

#Region "Form Events"


    Private Sub frmHearingNotice_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        GlobalCls.IsOpenHearing = False
    End Sub

    Private Sub frmHearingNotice_Load(sender As Object, e As EventArgs) Handles Me.Load
        blnSucessOperation = False
        EnableDisableFormObjects(True)

        ' The report control starts disabled, and FillExecutionMethod turns it on only when it
        ' finds records.
        CtrOpenReport1.Enabled = False
        FillExecutionMethod()
    End Sub


    Private Sub CtrHelpExitExecutionMethod_btnExitClick(sender As Object, e As EventArgs) Handles CtrExitHelp1.btnExitClick
        Dim objParentf As Boolean = Me.IsMdiChild()
        Me.Close()
    End Sub

    Private Sub dgvExecutionMethod_CellMouseDoubleClick(sender As Object, e As DataGridViewCellMouseEventArgs) Handles dgvExecutionMethod.CellMouseDoubleClick
        Dim objParentf As Boolean = Me.IsMdiChild()
    End Sub


    Private Sub frmHearingNotice_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' Selection is cleared again here because the grid can select a cell when it is first
        ' displayed.
        dgvExecutionMethod.ClearSelection()
    End Sub

#End Region

End Class
