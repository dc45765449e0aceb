''' <summary>
''' Holds the license state that LicBizcls saves to and reads from App.lic through FileSerializer.
''' The Serializable attribute lets BinaryFormatter write every field, including fields with no
''' property of their own. Dates and counters are nullable, so a new instance starts with no
''' effective, expiry or last sign-in date and no day count. CheckLicInformation reads
''' intDaysLeft.Value and dtmLastSignIn.Value, which throw when empty. mId receives a new Guid on
''' construction, and a stored Guid is restored on load because deserialization does not rerun field
''' initializers.
''' </summary>
<Serializable()>
Public Class LicInfo

    Private mId As Guid = Guid.NewGuid
    Private _intDaysLeft As Nullable(Of Int64)
    Public Property intDaysLeft As Nullable(Of Int64)
        Get
            Return _intDaysLeft
        End Get
        Set(value As Nullable(Of Int64))
            Me._intDaysLeft = value
        End Set
    End Property
    Private _dtmEff As Nullable(Of DateTime)
    Private _dtmExp As Nullable(Of DateTime)
    Private _dtmLastSignIn As Nullable(Of Date)
    Private _strMachinID As String
    Public Property strMachinID As String
        Get
            Return _strMachinID
        End Get
        Set(value As String)
            Me._strMachinID = value
        End Set
    End Property

    ''' <summary>
    ''' This field backs the intFirstTime property, despite the different spelling.
    ''' </summary>
    Private _intDFirstTime As Nullable(Of Int64)
    Private _strClientID As String
    Private _strLicType As String
    Private _intEmailIsSent As Nullable(Of Int64)
    Public Property strClientID As String
        Get
            Return _strClientID
        End Get
        Set(value As String)
            Me._strClientID = value
        End Set
    End Property
    Public Property strLicType As String
        Get
            Return _strLicType
        End Get
        Set(value As String)
            Me._strLicType = value
        End Set
    End Property

    Public Property intEmailIsSent As Nullable(Of Int64)
        Get
            Return _intEmailIsSent
        End Get
        Set(value As Nullable(Of Int64))
            Me._intEmailIsSent = value
        End Set
    End Property

    Dim _IsLicensed As Nullable(Of Int64)
    Public Property IsLicensed As Nullable(Of Int64)
        Get
            Return _IsLicensed
        End Get
        Set(value As Nullable(Of Int64))
            Me._IsLicensed = value
        End Set
    End Property

    Public Property dtmEff As Nullable(Of DateTime)
        Get
            Return _dtmEff
        End Get
        Set(value As Nullable(Of DateTime))
            Me._dtmEff = value
        End Set
    End Property
    Public Property dtmExp As Nullable(Of DateTime)
        Get
            Return _dtmExp
        End Get
        Set(value As Nullable(Of DateTime))
            Me._dtmExp = value
        End Set
    End Property
    Public Property dtmLastSignIn As Nullable(Of Date)
        Get
            Return _dtmLastSignIn
        End Get
        Set(value As Nullable(Of Date))
            Me._dtmLastSignIn = value
        End Set
    End Property
    Public Property intFirstTime As Nullable(Of Int64)
        Get
            Return _intDFirstTime
        End Get
        Set(value As Nullable(Of Int64))
            Me._intDFirstTime = value
        End Set
    End Property

End Class
