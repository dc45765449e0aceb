' Reads and writes court appearances and the judges linked to them through AppearanceJudgesCls.
' GetJudgesAppearance loads appearances, judges and appearance-judge links for a court type and
' location at once. Results come back through ByRef parameters and the return value.
' SaveAppearance either deletes an appearance or rewrites its whole judge list and then saves the
' appearance itself.
Imports Common

Public Class JudgesService


    ''' <summary>
    ''' Court type 2 and location 5 are copied into all three query objects, so every list returned
    ''' is filtered to the same court and location.
    ''' </summary>
    Public Shared Function GetJudgesAppearance(ByVal intCourtType As Integer, ByVal intLocationCode As Integer, ByRef lstAppData As SerializableList(Of AppearanceData), ByRef lstAppearance As SerializableList(Of AppearanceJudgesData),
                                               ByRef lstAssignedJudges As SerializableList(Of JudgeData)) As SerializableList(Of JudgeData)
        Dim lstJudges As New SerializableList(Of JudgeData)
        Dim objNewAppData As New AppearanceData
        Dim lstNewAppearance As New SerializableList(Of AppearanceJudgesData)
        Dim NewJudgeData As New JudgeData
        Dim objJDataSelect As New JudgeData
        Dim lstNewAppearanceJudges As New SerializableList(Of AppearanceJudgesData)
        Dim objAppJudgesData As New AppearanceJudgesData
        NewJudgeData.intJudgeCourt = intCourtType
        NewJudgeData.intJudgeLocation = intLocationCode

        objAppJudgesData.intAppearanceCourtCode = intCourtType
        objAppJudgesData.intAppearanceLocationCode = intLocationCode

        objNewAppData.intAppearanceLocationCode = intLocationCode
        objNewAppData.intAppearanceCourtCode = intCourtType
        If Not lstAssignedJudges Is Nothing Then
            lstAssignedJudges.Clear()
        End If
        ' Callers always get back a new empty list here; the old one is cleared first.
        lstAssignedJudges = New SerializableList(Of JudgeData)
        objNewAppData.strOpr = "Select"

        lstAppData = AppearanceJudgesCls.Sql_Appearance_Trans(objNewAppData)

        lstJudges = AppearanceJudgesCls.Sql_GetJudges(NewJudgeData)
        lstNewAppearanceJudges = AppearanceJudgesCls.Sql_GetAppearanceJudges(objAppJudgesData)

        ' The view string is built from intCourtType, e.g. "[intAppearanceCourtCode=(2) Asc]" for
        ' court type 2.
        lstAppearance = lstNewAppearanceJudges.lstDefaultView("[intAppearanceCourtCode=(" & intCourtType.ToString & ") Asc]")

        Return lstJudges

    End Function
    ''' <summary>
    ''' Requires a non-empty ilstAppJudgeData, and Sql_Appearance_Trans must return at least one
    ''' item, since index 0 is read unguarded. iobjAppData.strOpr is not set here, so the caller's
    ''' value decides the appearance operation.
    ''' </summary>
    Public Shared Function SaveAppearance(ByVal ilstAppJudgeData As SerializableList(Of JudgeData), ByVal iobjAppData As AppearanceData, ByVal strOpr As String) As String

        Dim lstAppData As New SerializableList(Of AppearanceData)
        If strOpr = "Delete" Then
            ilstAppJudgeData(0).intAppearanceCode = iobjAppData.intAppearanceCode()
            ilstAppJudgeData(0).strOpr = "Delete"
            lstAppData = AppearanceJudgesCls.Sql_Appearance_Trans(iobjAppData)
            ' Judge links are removed only when the appearance call reports the code "-300".
            If lstAppData(0).strError = "-300" Then
                AppearanceJudgesCls.Sql_AppearanceJudges_Trans(ilstAppJudgeData(0))
            End If
        Else
            ilstAppJudgeData(0).intAppearanceCode = iobjAppData.intAppearanceCode()
            ' The first item doubles as the request that clears every existing link for the
            ' appearance. The loop then reuses it as an Add, so the list fully replaces the old
            ' links.
            ilstAppJudgeData(0).strOpr = "Delete"
            AppearanceJudgesCls.Sql_AppearanceJudges_Trans(ilstAppJudgeData(0))
            For j As Integer = 0 To ilstAppJudgeData.Count - 1
                ilstAppJudgeData(j).strOpr = "Add"
                ilstAppJudgeData(j).intAppearanceCode = iobjAppData.intAppearanceCode
                ilstAppJudgeData(j).strAppearanceName = iobjAppData.strAppearanceName


                AppearanceJudgesCls.Sql_AppearanceJudges_Trans(ilstAppJudgeData(j))
            Next
            lstAppData = AppearanceJudgesCls.Sql_Appearance_Trans(iobjAppData)
        End If

        Return lstAppData(0).strError

    End Function
End Class
