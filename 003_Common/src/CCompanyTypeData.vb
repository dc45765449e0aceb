''' <summary>
''' A company type (the company's legal capacity) lookup entry, kept by CCompanyTypeCls.
''' </summary>
Public Class CCompanyTypeData
    Inherits BaseData

    Private _arrGetPK() As String = {"intCCompanyTypeCode"}
    Public Overrides ReadOnly Property arrGetPK() As String()
        Get
            Return _arrGetPK
        End Get
    End Property

    <DBColumn()> Public Property intCCompanyTypeCode As Nullable(Of Long)
    <DBColumn()> Public Property strCCompanyTypeName As String
    <DBColumn()> Public Property intActive As Nullable(Of Long)
    <DBColumn()> Public Property strOpr As String
    <DBColumn()> Public Property strError As String

    Public Overrides Function blnEqualsBPK(iobjOther As BaseData) As Boolean
        If TypeOf iobjOther Is CCompanyTypeData Then
            Dim m As CCompanyTypeData = CType(iobjOther, CCompanyTypeData)
            Return strCheckNothing(m.strCCompanyTypeName).Trim() = strCheckNothing(strCCompanyTypeName).Trim()
        End If
        Return False
    End Function
End Class
