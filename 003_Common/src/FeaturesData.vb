''' <summary>
''' The office's licence and subscription features: the connection string, the FTP account, the
''' licence period and the feature flags (0 = on, 1 or Nothing = locked). Stored in Features.lic
''' by FileSerializer and read from the head office by SubscriptionCls.Sql_GetSubData.
''' </summary>
<Serializable()>
Public Class FeaturesData

    Public Property SubscriptionCode As String
    Public Property OfficeCode As String
    Public Property ConnString As String
    Public Property myDataBaseName As String
    Public Property myFolderName As String
    Public Property VersionNo As String
    Public Property MachineCode As String
    Public Property MaxUsersAllowed As Nullable(Of Long)

    Public Property FTP_Address As String
    Public Property FTP_UserName As String
    Public Property FTP_Password As String
    Public Property FTP_Port As String
    Public Property FTpSizeLimitation As Nullable(Of Long)
    Public Property FStorageUnit As Nullable(Of Long)

    Public Property dtmStart As Date
    Public Property dtmEnd As Date
    Public Property dtmlastAccess As Date
    Public Property RemainDays As Double
    Public Property TotalDays As Double
    Public Property blnActive As Nullable(Of Long)

    Public Property FDocSearch As Nullable(Of Long)
    Public Property FOnlineFTP As Nullable(Of Long)
    Public Property FOnlineDB As Nullable(Of Long)
    Public Property FWork As Nullable(Of Long)
    Public Property FCaseCustom As Nullable(Of Long)
    Public Property FDashBoard As Nullable(Of Long)
    Public Property FCompany As Nullable(Of Long)
    Public Property FIN As Nullable(Of Long)
    Public Property FOUT As Nullable(Of Long)
    Public Property FCollect As Nullable(Of Long)
    Public Property FFolderSystem As Nullable(Of Long)

End Class
