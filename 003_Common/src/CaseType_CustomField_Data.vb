''' <summary>
''' A custom field defined for a case type: its name, its kind (intTheType) and whether cases can
''' be searched by it.
''' </summary>
Public Class CaseType_CustomField_Data
    Inherits BaseData

    Private _arrGetPK() As String = {"intTheCode"}
    Public Overrides ReadOnly Property arrGetPK() As String()
        Get
            Return _arrGetPK
        End Get
    End Property

    <DBColumn()> Public Property intTheCode As Nullable(Of Long)
    <DBColumn()> Public Property intCaseTypeCode As Nullable(Of Long)
    <DBColumn()> Public Property strTheName As String
    <DBColumn()> Public Property intTheType As Nullable(Of Long)
    <DBColumn()> Public Property IsSearchable As Nullable(Of Long)
    <DBColumn()> Public Property strOpr As String
    <DBColumn()> Public Property strError As String

    Public Overrides Function blnEqualsBPK(iobjOther As BaseData) As Boolean
        If TypeOf iobjOther Is CaseType_CustomField_Data Then
            Dim m As CaseType_CustomField_Data = CType(iobjOther, CaseType_CustomField_Data)
            Return strCheckNothing(m.intCaseTypeCode).Trim() = strCheckNothing(intCaseTypeCode).Trim() AndAlso
                   strCheckNothing(m.strTheName).Trim() = strCheckNothing(strTheName).Trim()
        End If
        Return False
    End Function
End Class
