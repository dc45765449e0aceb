''' <summary>
''' Holds one office profile as string fields, each behind a get/set property carrying the DBColumn
''' attribute that stores and returns the value unchanged. Its two BaseData overrides look at no
''' field at all. Any two OfficeData instances compare as equal and share the same business key;
''' only Nothing or another type gives False. A caller relying on either method therefore cannot
''' tell two offices apart.
''' </summary>
Public Class OfficeData
    Inherits BaseData

#Region "Private Data"
    ''' <summary>
    ''' Every field is a String, so Nothing and an empty string are two different ways of meaning no
    ''' value, and no property converts one into the other.
    ''' </summary>
    Dim _strOfficeName As String
    Dim _strOfficeNameTwo As String
    Dim _strAddress As String
    Dim _strLawerName As String
    Dim _strBuilding As String
    ''' <summary>
    ''' The three office numbers, two mobiles and the fax are separate free-text fields with no
    ''' format check; nothing here orders or merges them.
    ''' </summary>
    Dim _strOfficeNo As String
    Dim _strOfficeNo2 As String
    Dim _strOfficeNo3 As String
    Dim _strOfficeMobile As String
    Dim _strOfficeMobile2 As String
    Dim _strOfficeFax As String
    Dim _strEmail As String
    Dim _strOpr As String
    Dim _strWebSite As String
    Dim _strPBox As String
    Dim _strPBoxCode As String
    ''' <summary>
    ''' Holds whatever text the caller stores; no file or image is loaded here.
    ''' </summary>
    Dim _strReportLogo As String
#End Region

#Region "Public Property"
    ''' <summary>
    ''' The same per-instance array is returned on every read; it holds the single name
    ''' intCourtCode.
    ''' </summary>
    Dim _arrGetPK() As String = {"intCourtCode"}
    Public Overrides ReadOnly Property arrGetPK() As String()
        Get
            Return _arrGetPK
        End Get
    End Property
    <DBColumn>
    Public Property strOpr() As String
        Get
            Return _strOpr
        End Get
        Set(ByVal value As String)
            _strOpr = value
        End Set
    End Property
    <DBColumn>
    Public Property strOfficeName() As String
        Get
            Return _strOfficeName
        End Get
        Set(ByVal value As String)
            _strOfficeName = value
        End Set
    End Property
    <DBColumn>
    Public Property strOfficeNameTwo() As String
        Get
            Return _strOfficeNameTwo
        End Get
        Set(ByVal value As String)
            _strOfficeNameTwo = value
        End Set
    End Property
    <DBColumn>
    Public Property strAddress() As String
        Get
            Return _strAddress
        End Get
        Set(ByVal value As String)
            _strAddress = value
        End Set
    End Property
    <DBColumn>
    Public Property strLawerName() As String
        Get
            Return _strLawerName
        End Get
        Set(ByVal value As String)
            _strLawerName = value
        End Set
    End Property
    <DBColumn>
    Public Property strBuilding() As String
        Get
            Return _strBuilding
        End Get
        Set(ByVal value As String)
            _strBuilding = value
        End Set
    End Property
    <DBColumn>
    Public Property strOfficeNo() As String
        Get
            Return _strOfficeNo
        End Get
        Set(ByVal value As String)
            _strOfficeNo = value
        End Set
    End Property
    <DBColumn>
    Public Property strOfficeNo2() As String
        Get
            Return _strOfficeNo2
        End Get
        Set(ByVal value As String)
            _strOfficeNo2 = value
        End Set
    End Property
    <DBColumn>
    Public Property strOfficeNo3() As String
        Get
            Return _strOfficeNo3
        End Get
        Set(ByVal value As String)
            _strOfficeNo3 = value
        End Set
    End Property
    <DBColumn>
    Public Property strOfficeMobile() As String
        Get
            Return _strOfficeMobile
        End Get
        Set(ByVal value As String)
            _strOfficeMobile = value
        End Set
    End Property
    <DBColumn>
    Public Property strOfficeMobile2() As String
        Get
            Return _strOfficeMobile2
        End Get
        Set(ByVal value As String)
            _strOfficeMobile2 = value
        End Set
    End Property
    <DBColumn>
    Public Property strOfficeFax() As String
        Get
            Return _strOfficeFax
        End Get
        Set(ByVal value As String)
            _strOfficeFax = value
        End Set
    End Property
    <DBColumn>
    Public Property strEmail() As String
        Get
            Return _strEmail
        End Get
        Set(ByVal value As String)
            _strEmail = value
        End Set
    End Property
    <DBColumn>
    Public Property strWebSite() As String
        Get
            Return _strWebSite
        End Get
        Set(ByVal value As String)
            _strWebSite = value
        End Set
    End Property
    <DBColumn>
    Public Property strPBox() As String
        Get
            Return _strPBox
        End Get
        Set(ByVal value As String)
            _strPBox = value
        End Set
    End Property
    <DBColumn>
    Public Property strPBoxCode() As String
        Get
            Return _strPBoxCode
        End Get
        Set(ByVal value As String)
            _strPBoxCode = value
        End Set
    End Property
    <DBColumn>
    Public Property strReportLogo() As String
        Get
            Return _strReportLogo
        End Get
        Set(ByVal value As String)
            _strReportLogo = value
        End Set
    End Property
#End Region

#Region "Public Methods"
    ''' <summary>
    ''' Type test only: Nothing or another BaseData type gives False, and any OfficeData gives True
    ''' whatever its field values. For example, two offices with different names and addresses still
    ''' compare equal.
    ''' </summary>
    Public Overrides Function blnCompareTwoObjects(ByVal other As BaseData) As Boolean
        If TypeOf (other) Is OfficeData Then
            Return True
        End If
        Return False
    End Function
    ''' <summary>
    ''' Also a type test only. The key list from arrGetPK is not consulted, so any two OfficeData
    ''' objects share a business key.
    ''' </summary>
    Public Overrides Function blnEqualsBPK(ByVal iobjOther As BaseData) As Boolean
        If TypeOf (iobjOther) Is OfficeData Then
            Dim objOther As OfficeData = iobjOther
            Return True
        End If
        Return False
    End Function
#End Region

End Class
