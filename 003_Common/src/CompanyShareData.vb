''' <summary>
''' Holds one shareholding row of a company behind plain DBColumn-tagged properties. The dividend
''' and PIK shares are kept twice, once as nullable Double and once as text, next to party codes, a
''' party name and a note. arrGetPK names intCompanyCode, and blnEqualsBPK matches on that code
''' alone, while blnCompareTwoObjects accepts any CompanyShareData.
''' </summary>
Public Class CompanyShareData
    Inherits BaseData

#Region "Declarations"

    Private _intCompanyCode As Nullable(Of Long)
    Private _intShareHolderCode As Nullable(Of Long)
    ''' <summary>
    ''' The Double and string forms of each share are separate fields. Setting dblShare_dividend
    ''' does not change strShare_dividend, so callers must keep each pair in step.
    ''' </summary>
    Private _dblShare_dividend As Nullable(Of Double)
    Private _dblShare_PIK As Nullable(Of Double)
    Private _strShare_dividend As String
    Private _strShare_PIK As String
    Private _intPartyCode As Nullable(Of Long)
    Private _strPartyName As String
    Private _strCompanyPartyNote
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

    <DBColumn()>
    Public Property intCompanyCode() As Nullable(Of Long)
        Get
            Return _intCompanyCode
        End Get
        Set(value As Nullable(Of Long))
            _intCompanyCode = value
        End Set
    End Property

    ''' <summary>
    ''' intShareHolderCode is not part of arrGetPK, and neither comparison reads it.
    ''' </summary>
    <DBColumn()>
    Public Property intShareHolderCode() As Nullable(Of Long)
        Get
            Return _intShareHolderCode
        End Get
        Set(value As Nullable(Of Long))
            _intShareHolderCode = value
        End Set
    End Property

    <DBColumn()>
    Public Property intPartyCode() As Nullable(Of Long)
        Get
            Return _intPartyCode
        End Get
        Set(value As Nullable(Of Long))
            _intPartyCode = value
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
    Public Property strCompanyPartyNote As String
        Get
            Return _strCompanyPartyNote
        End Get
        Set(value As String)
            _strCompanyPartyNote = value
        End Set
    End Property

    <DBColumn()>
    Public Property strShare_dividend As String
        Get
            Return _strShare_dividend
        End Get
        Set(value As String)
            _strShare_dividend = value
        End Set
    End Property

    <DBColumn()>
    Public Property strShare_PIK As String
        Get
            Return _strShare_PIK
        End Get
        Set(value As String)
            _strShare_PIK = value
        End Set
    End Property

    <DBColumn()>
    Public Property dblShare_dividend() As Nullable(Of Double)
        Get
            Return _dblShare_dividend
        End Get
        Set(value As Nullable(Of Double))
            _dblShare_dividend = value
        End Set
    End Property
    <DBColumn()>
    Public Property dblShare_PIK() As Nullable(Of Double)
        Get
            Return _dblShare_PIK
        End Get
        Set(value As Nullable(Of Double))
            _dblShare_PIK = value
        End Set
    End Property

#End Region
#Region "Functions"
    ''' <summary>
    ''' Returns True for any CompanyShareData, whatever its values; Nothing and other types return
    ''' False.
    ''' </summary>
    Public Overrides Function blnCompareTwoObjects(ByVal other As BaseData) As Boolean
        If TypeOf (other) Is CompanyShareData Then
            Return True
        End If
        Return False
    End Function
    ''' <summary>
    ''' The key match uses Nullable.Equals on intCompanyCode only: codes 10 and 10 match, 10 and 11
    ''' do not, and two unset codes match. Every holder row of company 10 therefore shares one key,
    ''' even when intShareHolderCode differs.
    ''' </summary>
    Public Overrides Function blnEqualsBPK(ByVal iobjOther As BaseData) As Boolean
        If TypeOf (iobjOther) Is CompanyShareData Then
            Dim _CompanyShareData As CompanyShareData = DirectCast(iobjOther, CompanyShareData)
            Return Nullable.Equals(_intCompanyCode, _CompanyShareData.intCompanyCode)
        End If
        Return False
    End Function
#End Region
End Class
