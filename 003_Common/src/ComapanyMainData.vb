''' <summary>
''' Holds one company record as nullable numeric and date fields plus text fields, exposed through
''' plain get/set properties that only store and return values. The constructor names intCompanyCode
''' as the key that arrGetPK returns. Both comparison overrides, however, decide equality by
''' strCompanyName alone, so the key list and the equality rules follow different fields. Several
''' values come in pairs of a numeric code and a text field with the same stem, such as
''' intCompanyType and strCompanyType, and the class keeps no link between the two halves of a pair.
''' </summary>
Public Class ComapanyMainData
    Inherits BaseData

#Region "Declarations"
    Private _intCompanyCode As Nullable(Of Long)
    Private _strCompanyName As String
    Private _strCompanyType As String
    Private _intCompanyType As Nullable(Of Long)
    Private _strCompanyField As String
    Private _intCompanyInitYear As Nullable(Of Long)
    ''' <summary>
    ''' Both numbers are held as text, so leading zeros or separators are kept exactly as assigned
    ''' and no format is checked.
    ''' </summary>
    Private _strCompanyNO As String
    Private _strCompanyNationalNO As String
    Private _intCompanyEstablishment As Nullable(Of Long)
    Private _strCompanyEstablishmentName As String
    Private _strCompanyEstablishment As String
    Private _intCompanyStatus As Nullable(Of Long)
    Private _strCompanyStatus As String
    ''' <summary>
    ''' Capital, dividend and paid capital are strings, so this class does no numeric parsing,
    ''' rounding or range check. Callers must convert them before doing arithmetic.
    ''' </summary>
    Private _strCompanyCapital As String
    Private _strCompanyDividend As String
    Private _strCompanyCapitalPaid As String
    Private _strCompanyEmail As String
    Private _strCompanyTel As String
    Private _strCompanyFax As String
    Private _strCompanyAddress As String
    Private _intActive As Nullable(Of Long)
    Private _dtmCompanyCreationDate As Nullable(Of Date)
    Private _strOpr As String
    Private _strError As String
    Private _strLastUpdatedBy As String
    Private _strCompanyCurrency As String
    Private _intCompanyTypeCodeTwo As Nullable(Of Long)
    Private _strCompanyTypeTwo As String
    Private _intPartyCode As Nullable(Of Long)
    Private _strPartyName As String
    Private _intCompanyDBYearly As Nullable(Of Long)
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
    ''' <summary>
    ''' strPartyName and intPartyCode are stored independently; nothing here keeps them in step.
    ''' </summary>
    <DBColumn()>
    Public Property strPartyName As String
        Get
            Return _strPartyName
        End Get
        Set(value As String)
            _strPartyName = value
        End Set
    End Property
    ''' <summary>
    ''' The only read-write property in this class without DBColumn, so code that picks members by
    ''' that attribute passes over it.
    ''' </summary>
    Public Property intCompanyDBYearly As Nullable(Of Long)
        Get
            Return _intCompanyDBYearly
        End Get
        Set(value As Nullable(Of Long))
            _intCompanyDBYearly = value
        End Set
    End Property
    <DBColumn()>
    Public Property intPartyCode() As Nullable(Of Long)
        Get
            Return _intPartyCode
        End Get
        Set(ByVal Value As Nullable(Of Long))
            _intPartyCode = Value
        End Set
    End Property
    ''' <summary>
    ''' A nullable date: leaving it unset keeps HasValue False rather than storing Date.MinValue.
    ''' </summary>
    <DBColumn()>
    Public Property dtmCompanyCreationDate() As Nullable(Of Date)
        Get
            Return _dtmCompanyCreationDate
        End Get
        Set(ByVal Value As Nullable(Of Date))
            _dtmCompanyCreationDate = Value
        End Set
    End Property
    <DBColumn()>
    Public Property strCompanyCurrency As String
        Get
            Return _strCompanyCurrency
        End Get
        Set(value As String)
            _strCompanyCurrency = value
        End Set
    End Property
    ''' <summary>
    ''' Returns the array created in the constructor, the same object on every call.
    ''' </summary>
    Public Overrides ReadOnly Property arrGetPK As String()
        Get
            Return _arrGetPK
        End Get
    End Property
    <DBColumn()>
    Public Property strCompanyEmail As String
        Get
            Return _strCompanyEmail
        End Get
        Set(value As String)
            _strCompanyEmail = value
        End Set
    End Property
    <DBColumn()>
    Public Property strCompanyEstablishmentName As String
        Get
            Return _strCompanyEstablishmentName
        End Get
        Set(value As String)
            _strCompanyEstablishmentName = value
        End Set
    End Property
    <DBColumn()>
    Public Property strCompanyTel As String
        Get
            Return _strCompanyTel
        End Get
        Set(value As String)
            _strCompanyTel = value
        End Set
    End Property
    <DBColumn()>
    Public Property strCompanyFax As String
        Get
            Return _strCompanyFax
        End Get
        Set(value As String)
            _strCompanyFax = value
        End Set
    End Property
    <DBColumn()>
    Public Property strCompanyAddress As String
        Get
            Return _strCompanyAddress
        End Get
        Set(value As String)
            _strCompanyAddress = value
        End Set
    End Property
    <DBColumn()>
    Public Property strCompanyName As String
        Get
            Return _strCompanyName
        End Get
        Set(value As String)
            _strCompanyName = value
        End Set
    End Property
    <DBColumn()>
    Public Property strCompanyTypeTwo As String
        Get
            Return _strCompanyTypeTwo
        End Get
        Set(value As String)
            _strCompanyTypeTwo = value
        End Set
    End Property
    <DBColumn()>
    Public Property strCompanyCapitalPaid As String
        Get
            Return _strCompanyCapitalPaid
        End Get
        Set(value As String)
            _strCompanyCapitalPaid = value
        End Set
    End Property
    <DBColumn()>
    Public Property strCompanyDividend As String
        Get
            Return _strCompanyDividend
        End Get
        Set(value As String)
            _strCompanyDividend = value
        End Set
    End Property
    <DBColumn()>
    Public Property strCompanyStatus As String
        Get
            Return _strCompanyStatus
        End Get
        Set(value As String)
            _strCompanyStatus = value
        End Set
    End Property
    ''' <summary>
    ''' intCompanyStatus and strCompanyStatus are separate fields; setting one leaves the other
    ''' unchanged.
    ''' </summary>
    <DBColumn()>
    Public Property intCompanyStatus() As Nullable(Of Long)
        Get
            Return _intCompanyStatus
        End Get
        Set(value As Nullable(Of Long))
            _intCompanyStatus = value
        End Set
    End Property
    <DBColumn()>
    Public Property intCompanyTypeCodeTwo() As Nullable(Of Long)
        Get
            Return _intCompanyTypeCodeTwo
        End Get
        Set(value As Nullable(Of Long))
            _intCompanyTypeCodeTwo = value
        End Set
    End Property
    <DBColumn()>
    Public Property strCompanyCapital As String
        Get
            Return _strCompanyCapital
        End Get
        Set(ByVal value As String)
            _strCompanyCapital = value
        End Set
    End Property
    <DBColumn()>
    Public Property intCompanyEstablishment() As Nullable(Of Long)
        Get
            Return _intCompanyEstablishment
        End Get
        Set(ByVal Value As Nullable(Of Long))
            _intCompanyEstablishment = Value
        End Set
    End Property
    <DBColumn()>
    Public Property strCompanyEstablishment As String
        Get
            Return _strCompanyEstablishment
        End Get
        Set(value As String)
            _strCompanyEstablishment = value
        End Set
    End Property
    <DBColumn()>
    Public Property strCompanyNO As String
        Get
            Return _strCompanyNO
        End Get
        Set(value As String)
            _strCompanyNO = value
        End Set
    End Property
    <DBColumn()>
    Public Property strCompanyNationalNO As String
        Get
            Return _strCompanyNationalNO
        End Get
        Set(value As String)
            _strCompanyNationalNO = value
        End Set
    End Property
    ''' <summary>
    ''' Accepts any Long or no value; no year range is enforced here.
    ''' </summary>
    <DBColumn()>
    Public Property intCompanyInitYear() As Nullable(Of Long)
        Get
            Return _intCompanyInitYear
        End Get
        Set(value As Nullable(Of Long))
            _intCompanyInitYear = value
        End Set
    End Property
    <DBColumn()>
    Public Property strCompanyField As String
        Get
            Return _strCompanyField
        End Get
        Set(value As String)
            _strCompanyField = value
        End Set
    End Property
    <DBColumn()>
    Public Property intCompanyType() As Nullable(Of Long)
        Get
            Return _intCompanyType
        End Get
        Set(value As Nullable(Of Long))
            _intCompanyType = value
        End Set
    End Property
    <DBColumn()>
    Public Property strCompanyType As String
        Get
            Return _strCompanyType
        End Get
        Set(value As String)
            _strCompanyType = value
        End Set
    End Property
    ''' <summary>
    ''' A plain stored string; this class never assigns or reads strOpr or strError itself.
    ''' </summary>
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
    ''' The property named in arrGetPK, although neither comparison method in this class reads it.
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
    <DBColumn()>
    Public Property strLastUpdatedBy As String
        Get
            Return _strLastUpdatedBy
        End Get
        Set(value As String)
            _strLastUpdatedBy = value
        End Set
    End Property
#End Region
#Region "Functions"
    ''' <summary>
    ''' Decides on strCompanyName alone, after passing both names through strCheckNothing. Codes,
    ''' type, status and every other field are ignored, so two companies with the same name but
    ''' different intCompanyCode values count as equal.
    ''' </summary>
    Public Overrides Function blnCompareTwoObjects(ByVal other As BaseData) As Boolean
        If TypeOf (other) Is ComapanyMainData Then

            If strCheckNothing(CType(other, ComapanyMainData).strCompanyName).Trim <> strCheckNothing(strCompanyName) Then
                Return False
            Else
                Return True
            End If
        End If
        ' Reached for Nothing or for any other BaseData subtype.
        Return False
    End Function
    ''' <summary>
    ''' The key check also uses the name: both names go through strCheckNothing and are then
    ''' trimmed, so spaces at either end do not prevent a match. Because arrGetPK names
    ''' intCompanyCode while this method compares names, a change to the key rule must be made in
    ''' both places.
    ''' </summary>
    Public Overrides Function blnEqualsBPK(ByVal iobjOther As BaseData) As Boolean
        If TypeOf (iobjOther) Is ComapanyMainData Then
            If strCheckNothing(CType(iobjOther, ComapanyMainData).strCompanyName).Trim <> strCheckNothing(strCompanyName).Trim Then
                Return False
            Else
                Return True
            End If
        End If

        Return False
    End Function
#End Region
End Class
