Imports Common
Imports DAL
Imports VIBlend.Utilities
Imports VIBlend.WinForms.Controls
Imports System.Windows.Forms
Imports TMS.Cloud.WinForms
Imports System.Drawing.Drawing2D

''' <summary>
''' Borderless base form (FormBorderStyle None) with no system title bar; the cursor offset and
''' moving flag below hold the state for dragging the form.
''' </summary>
Public Class BaseFormClean

#Region "Form Moving"

    Dim pntCursorOffset As Point
    Dim blnIsMoving As Boolean
    Public Property intDEFPageSize As Integer
    Public Property blnMaxMinSize As Boolean
    Public Property blnOtherCases As Boolean
    Public Property intPartyCode As Long?
    Public Property objlstData As Object
    Public Property objlstDataTwo As Object
    Public Property objlstDataThree As Object
    ''' <summary>
    ''' Flag For this Screen is Look Up
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property BlnIsLookUp As Boolean
    Public Property blnSetScreenNameManually As Boolean = False
    ''' <summary>
    ''' Derived forms set this in their Load handler, as frmVersionDetail does.
    ''' </summary>
    Public Property strSetScreenName As String
    ''' <summary>
    ''' To know which operation has been selected
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property EnumSelectedOperation As Globals.LookUpOperationEnm
    Public Property objSelectedBaseData As BaseData

#End Region

#Region "Help"
    Dim strToolTip As String
    Dim strToolTipTitle As String
    Dim HelpForm As frmHelpFiles

#End Region

    Sub CenterForm()
    End Sub

    ''' <summary>
    ''' Validate all Fields to verified that they are filled correctly.
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function blnValidateAll(ByVal ienmMode As Globals.LookUpOperationEnm) As Boolean

        ' Always returns True, whatever the mode, so every validation passes.
        Return True

    End Function

    Private Sub BaseFormClean_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed

    End Sub

    Private Sub BaseFormClean_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load

    End Sub

    Private Sub ShowLineAndAlignment(e As PaintEventArgs)

    End Sub

    ''' <summary>
    ''' InitializeComponent must run before any other setup so the designer's controls exist when
    ''' later code uses them.
    ''' </summary>
    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
    End Sub
End Class
