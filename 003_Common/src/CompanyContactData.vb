''' <summary>
''' Holds one contact row for a company, two nullable codes plus three text values, behind plain
''' DBColumn-tagged properties. Its comparisons use typed equality instead of text.
''' blnCompareTwoObjects requires every field except strOpr and strError to match, and blnEqualsBPK
''' requires both codes to match, while arrGetPK names only intCompanyCode.
''' </summary>
Public Class CompanyContactData
    Inherits BaseData

#Region "Declarations"

    Private _intCompanyCode As Nullable(Of Long)
    Private _intContactCode As Nullable(Of Long)
    Private _strContactTel As String
    Private _strContactNote As String
    Private _strPartyName As String
    Private _strOpr As String
    Private _strError As String
    Private _arrGetPK As String()
#End Region

#Region "Constructors"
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
    <DBColumn()>
    Public Property intContactCode() As Nullable(Of Long)
        Get
            Return _intContactCode
        End Get
        Set(value As Nullable(Of Long))
            _intContactCode = value
        End Set
    End Property

    <DBColumn()>
    Public Property strContactNote As String
        Get
            Return _strContactNote
        End Get
        Set(value As String)
            _strContactNote = value
        End Set
    End Property

    <DBColumn()>
    Public Property strContactTel As String
        Get
            Return _strContactTel
        End Get
        Set(value As String)
            _strContactTel = value
        End Set
    End Property

    <DBColumn()>
    Public Property strPartyName As String
        Get
            Return _strPartyName
        End Get
        Set(value As String)
            _strPartyName = value
        End Set
    End Property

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
    Public Overrides Function blnCompareTwoObjects(ByVal other As BaseData) As Boolean
        If TypeOf (other) Is CompanyContactData Then
            ' DirectCast only converts the reference; the TypeOf test above ensures it succeeds.
            Dim _CompanyContactData As CompanyContactData = DirectCast(other, CompanyContactData)
            ' Nullable.Equals is True when both codes are unset or both hold the same value, and
            ' False when only one is set. String.Equals is an ordinal, case-sensitive test in
            ' which Nothing matches only Nothing. A Nothing note and an empty note therefore
            ' differ here, even though the VB = operator would treat them as equal.
            Return Nullable.Equals(_intCompanyCode, _CompanyContactData.intCompanyCode) AndAlso
                Nullable.Equals(_intContactCode, _CompanyContactData.intContactCode) AndAlso
                String.Equals(_strContactTel, _CompanyContactData.strContactTel) AndAlso
                String.Equals(_strContactNote, _CompanyContactData.strContactNote) AndAlso
                String.Equals(_strPartyName, _CompanyContactData.strPartyName)
        End If
        Return False
    End Function
    ''' <summary>
    ''' The key match needs both intCompanyCode and intContactCode, so contacts 1 and 2 of company
    ''' 10 are different keys even though arrGetPK lists only intCompanyCode. Two instances with
    ''' both codes unset count as the same key. Nothing and other types return False.
    ''' </summary>
    Public Overrides Function blnEqualsBPK(ByVal iobjOther As BaseData) As Boolean
        If TypeOf (iobjOther) Is CompanyContactData Then
            Dim _CompanyContactData As CompanyContactData = DirectCast(iobjOther, CompanyContactData)
            Return Nullable.Equals(_intCompanyCode, _CompanyContactData.intCompanyCode) AndAlso
                Nullable.Equals(_intContactCode, _CompanyContactData.intContactCode)
        End If
        Return False
    End Function
#End Region
End Class
