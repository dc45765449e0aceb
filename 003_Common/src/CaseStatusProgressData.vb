''' <summary>
''' One step in a case's status history: the status it moved to and when.
''' </summary>
Public Class CaseStatusProgressData
    Inherits BaseData

    Private _arrGetPK() As String = {"intCaseCode", "intCaseStatusCode", "dtmCaseStatusDate"}
    Public Overrides ReadOnly Property arrGetPK() As String()
        Get
            Return _arrGetPK
        End Get
    End Property

    <DBColumn()> Public Property intCaseCode As Nullable(Of Long)
    <DBColumn()> Public Property intCaseStatusCode As Nullable(Of Long)
    <DBColumn()> Public Property strCaseStatusName As String
    <DBColumn()> Public Property dtmCaseStatusDate As Nullable(Of Date)
    <DBColumn()> Public Property strOpr As String

    Public Overrides Function blnEqualsBPK(iobjOther As BaseData) As Boolean
        If TypeOf iobjOther Is CaseStatusProgressData Then
            Dim m As CaseStatusProgressData = CType(iobjOther, CaseStatusProgressData)
            Return strCheckNothing(m.intCaseCode).Trim() = strCheckNothing(intCaseCode).Trim() AndAlso
                   strCheckNothing(m.intCaseStatusCode).Trim() = strCheckNothing(intCaseStatusCode).Trim() AndAlso
                   strCheckNothing(m.dtmCaseStatusDate).Trim() = strCheckNothing(dtmCaseStatusDate).Trim()
        End If
        Return False
    End Function
End Class
