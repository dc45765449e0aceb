''' <summary>
''' Models one client office record: its name, plan fee, active flag, operator and error text,
''' last-update date and a numeric office code, and hooks it into BaseData's key and content
''' comparisons. arrGetPK names strOffice_Code as the key, and blnEqualsBPK matches two records on
''' that code alone. blnCompareTwoObjects looks only at the name and the active flag, so two records
''' can share a key yet differ in content, or agree in content under different keys.
''' </summary>
Public Class ClientOfficeData
    Inherits Common.BaseData

    ''' <summary>
    ''' The code is held as text although its property is Nullable(Of Int64), and the initializer 0
    ''' becomes "0", so a new record reads back code 0.
    ''' </summary>
    Private _strOffice_Code As String = 0

    Private _arrGetPK As String() = New String() {"strOffice_Code"}

    Public Overrides ReadOnly Property arrGetPK() As String()
        Get
            Return _arrGetPK
        End Get
    End Property

#Region "Coll Set"
    Private _dblPlan_Fee As Double


    <DBColumn()>
    Public Property dblPlan_Fee() As Double
        Get
            Return Me._dblPlan_Fee
        End Get
        Set(ByVal Value As Double)
            Me._dblPlan_Fee = Value
        End Set
    End Property


    Private _strOffice_Name As String

    <DBColumn()>
    Public Property strOffice_Name() As String
        Get
            Return Me._strOffice_Name
        End Get
        Set(ByVal Value As String)
            Me._strOffice_Name = Value
        End Set
    End Property


    Private _strOpr As String
    <DBColumn()> _
     Public Property strOpr() As String
        Get
            Return Me._strOpr
        End Get
        Set(ByVal Value As String)
            Me._strOpr = Value
        End Set
    End Property


    Private _strError As String
    <DBColumn()> _
     Public Property strError() As String
        Get
            Return Me._strError
        End Get
        Set(ByVal Value As String)
            Me._strError = Value
        End Set
    End Property

    Private _intActive As Nullable(Of Int64)

    <DBColumn()>
    Public Property intActive() As Nullable(Of Int64)
        Get
            Return Me._intActive
        End Get
        Set(ByVal Value As Nullable(Of Int64))
            Me._intActive = Value
        End Set
    End Property



    ' Pro Code
    <DBColumn()>
    Public Property strOffice_Code() As Nullable(Of Int64)
        Get
            Return Me._strOffice_Code
        End Get
        Set(ByVal Value As Nullable(Of Int64))
            ' A null code is stored as 0, so the getter never hands back Nothing.
            Me._strOffice_Code = Value.GetValueOrDefault()
        End Set
    End Property

    Dim _strLastUpdatedBy As String

    Dim _dtmLastUpdatedDate As DateTime

    <DBColumn()>
    Public Property dtmLastUpdatedDate() As DateTime
        Get
            Return Me._dtmLastUpdatedDate
        End Get
        Set(ByVal Value As DateTime)
            Me._dtmLastUpdatedDate = Value
        End Set
    End Property

#End Region

    Public Overrides Function blnCompareTwoObjects(other As BaseData) As Boolean
        If TypeOf other Is ClientOfficeData Then
            With CType(other, ClientOfficeData)
                ' The other record's name is trimmed but this one's is not, so " Main " against
                ' "Main" matches, while "Main" against "Main " does not.
                If BaseData.strCheckNothing(.strOffice_Name).Trim <> BaseData.strCheckNothing(Me.strOffice_Name) Then Return False
                ' An empty intActive turns into "" through ToString, so two records with no active
                ' flag compare equal. The fee, code and update date are never compared.
                If BaseData.strCheckNothing(.intActive.ToString).Trim <> BaseData.strCheckNothing(Me.intActive.ToString) Then Return False
            End With
        Else
            Return False
        End If


        Return True
    End Function
    Public Overrides Function blnEqualsBPK(iobjOther As BaseData) As Boolean

        ' Nothing or any other type fails this TypeOf test and gives False.
        If TypeOf iobjOther Is ClientOfficeData Then
            With CType(iobjOther, ClientOfficeData)

                ' Codes are compared as trimmed text, so 5 against 5 becomes "5" = "5" and gives
                ' True.
                If strCheckNothing(.strOffice_Code).Trim <> strCheckNothing(Me.strOffice_Code.ToString).Trim Then Return False
            End With
        Else
            Return False
        End If


        Return True

    End Function

End Class
