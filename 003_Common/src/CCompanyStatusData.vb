''' <summary>
''' A company status lookup entry, kept by CCompanyStatusCls.
''' </summary>
Public Class CCompanyStatusData
    Inherits BaseData

    Private _arrGetPK() As String = {"intCCompanyStatusCode"}
    Public Overrides ReadOnly Property arrGetPK() As String()
        Get
            Return _arrGetPK
        End Get
    End Property

    <DBColumn()> Public Property intCCompanyStatusCode As Nullable(Of Long)
    <DBColumn()> Public Property strCCompanyStatusName As String
    <DBColumn()> Public Property intActive As Nullable(Of Long)
    <DBColumn()> Public Property strOpr As String
    <DBColumn()> Public Property strError As String

    Public Overrides Function blnEqualsBPK(iobjOther As BaseData) As Boolean
        If TypeOf iobjOther Is CCompanyStatusData Then
            Dim m As CCompanyStatusData = CType(iobjOther, CCompanyStatusData)
            Return strCheckNothing(m.strCCompanyStatusName).Trim() = strCheckNothing(strCCompanyStatusName).Trim()
        End If
        Return False
    End Function
End Class
