''' <summary>
''' Holds one management entry of a company as nullable codes, their text names and a start and end
''' date, behind plain DBColumn-tagged properties. The constructor names intCompanyCode as the key
''' exposed by arrGetPK. No field value takes part in either comparison override.
''' </summary>
Public Class CompanyMgtData
    Inherits BaseData

#Region "Declarations"
    Private _intCompanyCode As Nullable(Of Long)
    Private _intMgtCode As Nullable(Of Long)
    Private _intMgtRoleCode As Nullable(Of Long)
    Private _strMgtRoleName As String
    Private _intMgtPartyCode As Nullable(Of Long)
    Private _strMgtPartyName As String
    ''' <summary>
    ''' The start and end dates are independent nullable values; nothing here checks that either is
    ''' set or that the end falls after the start.
    ''' </summary>
    Private _dtmMgtStartDate As Nullable(Of Date)
    Private _dtmMgtEndDate As Nullable(Of Date)
    Private _strOpr As String
    Private _strError As String
    Private _arrGetPK As String()
#End Region

#Region "Constructors"
    ''' <summary>
    ''' Builds a fresh one-element key list naming intCompanyCode for each instance.
    ''' </summary>
    Public Sub New()
        _arrGetPK = {"intCompanyCode"}
    End Sub
#End Region

#Region "Properties"
    Public Overrides ReadOnly Property arrGetPK As String()
        Get
            Return _arrGetPK
        End Get
    End Property

    <DBColumn()>
    Public Property strOpr As String
        Get
            Return _strOpr
        End Get
        Set(value As String)
            _strOpr = value
        End Set
    End Property

    <DBColumn()>
    Public Property strError As String
        Get
            Return _strError
        End Get
        Set(value As String)
            _strError = value
        End Set
    End Property

    ''' <summary>
    ''' intMgtCode is not part of arrGetPK and is not read by either comparison.
    ''' </summary>
    <DBColumn()>
    Public Property intMgtCode() As Nullable(Of Long)
        Get
            Return _intMgtCode
        End Get
        Set(value As Nullable(Of Long))
            _intMgtCode = value
        End Set
    End Property

    <DBColumn()>
    Public Property intMgtRoleCode() As Nullable(Of Long)
        Get
            Return _intMgtRoleCode
        End Get
        Set(value As Nullable(Of Long))
            _intMgtRoleCode = value
        End Set
    End Property

    <DBColumn()>
    Public Property strMgtRoleName As String
        Get
            Return _strMgtRoleName
        End Get
        Set(value As String)
            _strMgtRoleName = value
        End Set
    End Property

    ''' <summary>
    ''' intMgtPartyCode and strMgtPartyName are stored independently; setting one does not update
    ''' the other.
    ''' </summary>
    <DBColumn()>
    Public Property intMgtPartyCode() As Nullable(Of Long)
        Get
            Return _intMgtPartyCode
        End Get
        Set(value As Nullable(Of Long))
            _intMgtPartyCode = value
        End Set
    End Property

    <DBColumn()>
    Public Property strMgtPartyName As String
        Get
            Return _strMgtPartyName
        End Get
        Set(value As String)
            _strMgtPartyName = value
        End Set
    End Property

    <DBColumn()>
    Public Property dtmMgtStartDate() As Nullable(Of Date)
        Get
            Return _dtmMgtStartDate
        End Get
        Set(value As Nullable(Of Date))
            _dtmMgtStartDate = value
        End Set
    End Property

    <DBColumn()>
    Public Property dtmMgtEndDate() As Nullable(Of Date)
        Get
            Return _dtmMgtEndDate
        End Get
        Set(value As Nullable(Of Date))
            _dtmMgtEndDate = value
        End Set
    End Property

    ''' <summary>
    ''' The property named by arrGetPK.
    ''' </summary>
    <DBColumn()>
    Public Property intCompanyCode() As Nullable(Of Long)
        Get
            Return _intCompanyCode
        End Get
        Set(value As Nullable(Of Long))
            _intCompanyCode = value
        End Set
    End Property

#End Region
#Region "Functions"
    ''' <summary>
    ''' Any CompanyMgtData argument returns True whatever its values, so rows with a different role,
    ''' party or dates compare as equal. Nothing and other types return False.
    ''' </summary>
    Public Overrides Function blnCompareTwoObjects(ByVal other As BaseData) As Boolean
        If TypeOf (other) Is CompanyMgtData Then
            Return True
        End If
        Return False
    End Function
    Public Overrides Function blnEqualsBPK(ByVal iobjOther As BaseData) As Boolean
        If TypeOf (iobjOther) Is CompanyCommData Then
            Dim _CompanyMgtData As CompanyCommData = iobjOther
        End If
        Return False
    End Function
#End Region
End Class
