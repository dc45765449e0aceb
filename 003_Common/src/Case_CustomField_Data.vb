''' <summary>
''' The value a case holds for one custom field of its case type.
''' </summary>
Public Class Case_CustomField_Data
    Inherits BaseData

    Private _arrGetPK() As String = {"intTheCode", "intCaseCode"}
    Public Overrides ReadOnly Property arrGetPK() As String()
        Get
            Return _arrGetPK
        End Get
    End Property

    <DBColumn()> Public Property intTheCode As Nullable(Of Long)
    <DBColumn()> Public Property intCaseTypeCode As Nullable(Of Long)
    <DBColumn()> Public Property intCaseCode As Nullable(Of Long)
    <DBColumn()> Public Property strTheName As String
    <DBColumn()> Public Property strTheValue As String
    <DBColumn()> Public Property strOpr As String

    Public Overrides Function blnEqualsBPK(iobjOther As BaseData) As Boolean
        If TypeOf iobjOther Is Case_CustomField_Data Then
            Dim m As Case_CustomField_Data = CType(iobjOther, Case_CustomField_Data)
            Return strCheckNothing(m.intTheCode).Trim() = strCheckNothing(intTheCode).Trim() AndAlso
                   strCheckNothing(m.intCaseCode).Trim() = strCheckNothing(intCaseCode).Trim()
        End If
        Return False
    End Function
End Class
