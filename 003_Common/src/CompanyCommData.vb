''' <summary>
''' Holds one record tied to a company through intCompanyCode, combining numeric codes, their text
''' names, an issue date and free text behind plain DBColumn-tagged properties. The constructor
''' names intCompanyCode as the key exposed through arrGetPK. Both comparison overrides, however,
''' match on strCommPartyName alone, so records are told apart, or merged, by party name rather than
''' by any code.
''' </summary>
Public Class CompanyCommData
    Inherits BaseData

#Region "Declarations"
    Private _intCompanyCode As Nullable(Of Long)
    Private _intCommCode As Nullable(Of Long)
    Private _intCommTypeCode As Nullable(Of Long)
    Private _strCommTypeName As String
    Private _intCommPartyCode As Nullable(Of Long)
    Private _strCommPartyName As String
    Private _dtmCommIssueDate As Nullable(Of Date)
    Private _strCommlawNo As String
    Private _strCommNote As String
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
    ''' intCommCode is not part of arrGetPK, and neither comparison reads it.
    ''' </summary>
    <DBColumn()>
    Public Property intCommCode() As Nullable(Of Long)
        Get
            Return _intCommCode
        End Get
        Set(value As Nullable(Of Long))
            _intCommCode = value
        End Set
    End Property
    <DBColumn()>
    Public Property intCommTypeCode() As Nullable(Of Long)
        Get
            Return _intCommTypeCode
        End Get
        Set(value As Nullable(Of Long))
            _intCommTypeCode = value
        End Set
    End Property

    <DBColumn()>
    Public Property intCommPartyCode() As Nullable(Of Long)
        Get
            Return _intCommPartyCode
        End Get
        Set(value As Nullable(Of Long))
            _intCommPartyCode = value
        End Set
    End Property

    <DBColumn()>
    Public Property strCommPartyName As String
        Get
            Return _strCommPartyName
        End Get
        Set(value As String)
            _strCommPartyName = value
        End Set
    End Property

    ''' <summary>
    ''' Held as text with no format check; it is stored and returned unchanged.
    ''' </summary>
    <DBColumn()>
    Public Property strCommlawNo As String
        Get
            Return _strCommlawNo
        End Get
        Set(value As String)
            _strCommlawNo = value
        End Set
    End Property

    <DBColumn()>
    Public Property strCommNote As String
        Get
            Return _strCommNote
        End Get
        Set(value As String)
            _strCommNote = value
        End Set
    End Property

    <DBColumn()>
    Public Property strCommTypeName As String
        Get
            Return _strCommTypeName
        End Get
        Set(value As String)
            _strCommTypeName = value
        End Set
    End Property

    <DBColumn()>
    Public Property dtmCommIssueDate() As Nullable(Of Date)
        Get
            Return _dtmCommIssueDate
        End Get
        Set(value As Nullable(Of Date))
            _dtmCommIssueDate = value
        End Set
    End Property

    ''' <summary>
    ''' The property named by arrGetPK; both comparisons ignore it.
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
    ''' Compares strCommPartyName after strCheckNothing, with both results trimmed. Two records
    ''' whose party names differ only by a trailing space, and whose intCommCode values differ,
    ''' count as equal. Nothing and non-CompanyCommData arguments return False.
    ''' </summary>
    Public Overrides Function blnCompareTwoObjects(ByVal other As BaseData) As Boolean
        If TypeOf (other) Is CompanyCommData Then

            If strCheckNothing(CType(other, CompanyCommData).strCommPartyName).Trim <> strCheckNothing(strCommPartyName).Trim Then
                Return False
            Else
                Return True
            End If
        End If
        Return False
    End Function
    ''' <summary>
    ''' The same test as blnCompareTwoObjects, so in this class the key match and the full match
    ''' always give the same answer.
    ''' </summary>
    Public Overrides Function blnEqualsBPK(ByVal iobjOther As BaseData) As Boolean
        If TypeOf (iobjOther) Is CompanyCommData Then
            If strCheckNothing(CType(iobjOther, CompanyCommData).strCommPartyName).Trim <> strCheckNothing(strCommPartyName).Trim Then
                Return False
            Else
                Return True
            End If
        End If
        Return False
    End Function
#End Region
End Class
