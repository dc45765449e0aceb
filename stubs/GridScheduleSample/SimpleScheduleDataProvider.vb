' Stand-in for the GridScheduleSample classes SimpleScheduleDataProvider and SimpleScheduleAppointmentList
' (a schedule sample that is not served by a registry here): the data provider the schedule control reads,
' holding its appointments in memory. The program names them from its own namespace
' (NorreNor.GridScheduleSample), so they live there.
Imports Syncfusion.Schedule

Namespace NorreNor.GridScheduleSample
    Public Class SimpleScheduleAppointmentList
        Inherits ScheduleAppointmentList
    End Class

    Public Class SimpleScheduleDataProvider
        Inherits ScheduleDataProvider

        Public Sub New()
            MyBase.MasterList = New SimpleScheduleAppointmentList
        End Sub

        Public Shadows Property MasterList As SimpleScheduleAppointmentList
            Get
                Return TryCast(MyBase.MasterList, SimpleScheduleAppointmentList)
            End Get
            Set(value As SimpleScheduleAppointmentList)
                MyBase.MasterList = value
            End Set
        End Property

        ''' <summary>The appointments of the day last asked for with GetScheduleForDay.</summary>
        Public ReadOnly Property DayHasAppointmentList As New ScheduleAppointmentList

        Public Overrides Function GetScheduleForDay(day As DateTime) As ScheduleAppointmentList
            Dim result = MyBase.GetScheduleForDay(day)
            DayHasAppointmentList.Clear()
            DayHasAppointmentList.AddRange(result)
            Return result
        End Function
    End Class
End Namespace
