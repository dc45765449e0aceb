''' <summary>
''' A company establishment kind lookup entry, kept by CCompanyEstablishCls.
''' </summary>
Public Class CCompanyEstablishData
    Inherits BaseData

    Private _arrGetPK() As String = {"intCCompanyEstablishCode"}
    Public Overrides ReadOnly Property arrGetPK() As String()
        Get
            Return _arrGetPK
        End Get
    End Property

    <DBColumn()> Public Property intCCompanyEstablishCode As Nullable(Of Long)
    <DBColumn()> Public Property strCCompanyEstablishName As String
    <DBColumn()> Public Property intActive As Nullable(Of Long)
    <DBColumn()> Public Property strOpr As String
    <DBColumn()> Public Property strError As String

    Public Overrides Function blnEqualsBPK(iobjOther As BaseData) As Boolean
        If TypeOf iobjOther Is CCompanyEstablishData Then
            Dim m As CCompanyEstablishData = CType(iobjOther, CCompanyEstablishData)
            Return strCheckNothing(m.strCCompanyEstablishName).Trim() = strCheckNothing(strCCompanyEstablishName).Trim()
        End If
        Return False
    End Function
End Class
