''' <summary>
''' The calendar reminder the dashboards keep (Claneder_Reminder); no member of it is used yet.
''' </summary>
Public Class ReminderCls
End Class
