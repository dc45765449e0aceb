' Get_DashBoard_Summary returns 0 and leaves its ByRef lists as the caller passed them.
Imports Common
Public Class DashBoardService
    Public Shared Function Get_DashBoard_Summary(ByRef lstAllDashBoardData As SerializableList(Of DashBoard_CaseData), ByRef Case_last As SerializableList(Of CaseData), ByRef CaseResult As SerializableList(Of CaseResultData), ByRef Hearing As SerializableList(Of HearingData)) As Long?
        Return 0
    End Function

End Class
