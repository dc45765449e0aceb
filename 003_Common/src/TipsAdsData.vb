''' <summary>
''' Holds one tip or advert entry with a code, name, description, link and last-update stamp, each
''' behind a plain get/set property. Its comparisons use typed equality rather than text conversion.
''' blnCompareTwoObjects requires the code, name, description and link to match, and blnEqualsBPK
''' matches on the code alone, which arrGetPK also names as the key.
''' </summary>
Public Class TipsAdsData
    Inherits BaseData

#Region "Private Data"
    Dim _intTACode As Long?
    Dim _strTAName As String
    Dim _strTADesc As String
    Dim _strTALink As String
    Dim _strOpr As String
    Dim _strError As String
    Dim _strLastUpdatedBy As String
    ''' <summary>
    ''' A plain Date rather than a nullable one, so an instance that was never set reads as Date's
    ''' default value instead of Nothing.
    ''' </summary>
    Dim _dtmLastUpdatedDate As Date
#End Region

#Region "Public Property"
    Dim _arrGetPK() As String = {"intTACode"}
    Public Overrides ReadOnly Property arrGetPK() As String()
        Get
            Return _arrGetPK
        End Get
    End Property
    <DBColumn>
    Public Property strTAName() As String
        Get
            Return _strTAName
        End Get
        Set(ByVal value As String)
            _strTAName = value
        End Set
    End Property
    <DBColumn>
    Public Property strTADesc() As String
        Get
            Return _strTADesc
        End Get
        Set(ByVal value As String)
            _strTADesc = value
        End Set
    End Property
    <DBColumn>
    Public Property strTALink() As String
        Get
            Return _strTALink
        End Get
        Set(ByVal value As String)
            _strTALink = value
        End Set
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
    Public Property strError() As String
        Get
            Return _strError
        End Get
        Set(ByVal value As String)
            _strError = value
        End Set
    End Property
    <DBColumn>
    Public Property intTACode() As Long?
        Get
            Return _intTACode
        End Get
        Set(ByVal value As Long?)
            _intTACode = value
        End Set
    End Property
    <DBColumn>
    Public Property strLastUpdatedBy() As String
        Get
            Return _strLastUpdatedBy
        End Get
        Set(ByVal value As String)
            _strLastUpdatedBy = value
        End Set
    End Property
    <DBColumn>
    Public Property dtmLastUpdatedDate() As Date
        Get
            Return _dtmLastUpdatedDate
        End Get
        Set(ByVal value As Date)
            _dtmLastUpdatedDate = value
        End Set
    End Property
#End Region

#Region "Public Methods"
    Public Overrides Function blnCompareTwoObjects(ByVal other As BaseData) As Boolean
        If TypeOf (other) Is TipsAdsData Then
            Dim objOther As TipsAdsData = DirectCast(other, TipsAdsData)
            ' Nullable.Equals treats two unset codes as equal and an unset code against a set one
            ' as unequal. The strings use VB '=', under which Nothing and an empty string compare
            ' equal. No trimming is done, so 'Tip' and 'Tip ' differ. The last-update fields are
            ' ignored.
            Return Nullable.Equals(_intTACode, objOther.intTACode) AndAlso _strTAName = objOther.strTAName AndAlso _strTADesc = objOther.strTADesc AndAlso _strTALink = objOther.strTALink
        End If
        Return False
    End Function
    Public Overrides Function blnEqualsBPK(ByVal iobjOther As BaseData) As Boolean
        If TypeOf (iobjOther) Is TipsAdsData Then
            Dim objOther As TipsAdsData = DirectCast(iobjOther, TipsAdsData)
            ' Two entries that both have no code count as the same record, since Nothing equals
            ' Nothing here.
            Return Nullable.Equals(_intTACode, objOther.intTACode)
        End If
        Return False
    End Function
#End Region
End Class
