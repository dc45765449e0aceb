' Voucher search form members: a Syncfusion grid, a timer and settable properties for status,
' voucher type, year, related-to IDs, case and contract codes, hearing, location, court type and
' serial. The long-typed properties are all Nullable, so a value that was never set reads Nothing
' rather than zero. The form also styles the grid's grouping drop area and resets the chosen
' lookup operation.
Imports System.Data.SqlClient
Imports System.Drawing.Imaging
Imports System.Resources
Imports System.Runtime.Remoting.Messaging
Imports Common
Imports DAL
Imports Guna.UI.WinForms
Imports Microsoft.Reporting.WinForms
Imports Microsoft.Win32
Imports Syncfusion.WinForms.DataGrid.Events
Imports TMS.Cloud
Partial Public Class frmSearchVoucher
    Inherits BaseForm

    ''' <summary>
    ''' Declared WithEvents so methods of the form can handle the grid's events through Handles
    ''' clauses.
    ''' </summary>
    Private WithEvents dgvExecutionMethod As Syncfusion.WinForms.DataGrid.SfDataGrid
    '    ''''''''''''''From progress bar'''''''''''''''''''''''''''''''
    Private WithEvents timer1 As System.Windows.Forms.Timer


    Public Property strSendedRelatedDesc() As String

    ''' <summary>
    ''' Unlike the auto-properties here, this one reads and writes a separately declared field, so
    ''' code in the class can change the status through that field without going through the setter.
    ''' </summary>
    Public Property DB_V_Status() As Nullable(Of Long)
        Get
            Return _DB_StatusV
        End Get
        Set(ByVal value As Nullable(Of Long))
            _DB_StatusV = value
        End Set
    End Property
    Public Property DB_VoucherType() As Nullable(Of Long)
    Public Property DB_Year() As Nullable(Of Long)

    Public Property intSelectedRelatedToID() As Nullable(Of Long)
    Public Property intSelectedRelatedToID_Category() As Nullable(Of Long)

    Public Property blnSucessOperation() As Boolean
        Get
            Return _blnSucessOperation
        End Get
        Set(ByVal value As Boolean)
            _blnSucessOperation = value
        End Set
    End Property

    Public Property enumSearchFromDash() As Common.Globals.SearchFromDashBoard
        Get
            Return _SearchFromDashBoard
        End Get
        Set(ByVal value As Common.Globals.SearchFromDashBoard)
            _SearchFromDashBoard = value
        End Set
    End Property

    Public Property intContractTypeCode() As Nullable(Of Long)
    Public Property intCaseCode() As Nullable(Of Long)
    Public Property intContractCode() As Nullable(Of Long)

    Public Property intIsHearing() As Nullable(Of Long)


    Public Property intLocation() As Nullable(Of Long)

    Public Property intCourtType() As Nullable(Of Long)

    Public Property intSerial() As Nullable(Of Long)

    Public Property intYear() As Nullable(Of Long)

    ''' <summary>
    ''' Configures grouping: dragging a column header onto the panel groups rows by it, groups open
    ''' already expanded, the panel reads right to left, and dropped items show bold 12-point Tahoma
    ''' red on yellow against the silver panel.
    ''' </summary>
    Private Sub GridSetting()
        dgvExecutionMethod.AutoFitGroupDropAreaItem = True

        dgvExecutionMethod.GroupPanel.Margin = New Padding(2)
        dgvExecutionMethod.AutoExpandGroups = True
        dgvExecutionMethod.GroupPanel.GroupDropAreaText = "Drag columns here"
        dgvExecutionMethod.GroupPanel.RightToLeft = RightToLeft.Yes


        dgvExecutionMethod.Style.GroupDropAreaStyle.BackColor = Color.Silver

        dgvExecutionMethod.Style.GroupDropAreaStyle.TextColor = Color.White
        dgvExecutionMethod.Style.GroupDropAreaItemStyle.TextColor = Color.Red
        dgvExecutionMethod.Style.GroupDropAreaItemStyle.BackColor = Color.Yellow
        dgvExecutionMethod.Style.GroupDropAreaItemStyle.Font = New Syncfusion.WinForms.DataGrid.Styles.GridFontInfo(New Font("Tahoma", 12, FontStyle.Bold))

    End Sub

    Private Sub EnableDisableFormObjects(iblnBool As Boolean)

    End Sub

    ''' <summary>
    ''' Resets only the selected lookup operation to NULL; every filter property keeps the value it
    ''' already had.
    ''' </summary>
    Public Sub ClearForm()

        objEnumSelectedOperation = Common.Globals.LookUpOperationEnm.NULL


    End Sub

    Private Sub GetContractDetails(intContractCode As Integer)
    End Sub

End Class
