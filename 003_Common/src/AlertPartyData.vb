''' <summary>
''' A party or user invited to an alert or calendar task, with the e-mail the invitation goes to.
''' </summary>
Public Class AlertPartyData
    Inherits BaseData

    Private _arrGetPK() As String = {"intAlertCode", "intPartyCode"}
    Public Overrides ReadOnly Property arrGetPK() As String()
        Get
            Return _arrGetPK
        End Get
    End Property

    <DBColumn()> Public Property intAlertCode As Nullable(Of Long)
    <DBColumn()> Public Property intPartyCode As Nullable(Of Long)
    <DBColumn()> Public Property intPartyTypeCode As Nullable(Of Long)
    <DBColumn()> Public Property intUserCode As Nullable(Of Long)
    <DBColumn()> Public Property strPartyEmail As String
    <DBColumn()> Public Property strPartyName As String
    <DBColumn()> Public Property strOpr As String

    Public Overrides Function blnEqualsBPK(iobjOther As BaseData) As Boolean
        If TypeOf iobjOther Is AlertPartyData Then
            Dim m As AlertPartyData = CType(iobjOther, AlertPartyData)
            Return strCheckNothing(m.intAlertCode).Trim() = strCheckNothing(intAlertCode).Trim() AndAlso
                   strCheckNothing(m.intPartyCode).Trim() = strCheckNothing(intPartyCode).Trim()
        End If
        Return False
    End Function
End Class
