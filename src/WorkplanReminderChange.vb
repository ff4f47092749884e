' Workplan reminder change request that gets a Confirmation back, defaulting to an empty reminder
' and asynchronous handling.
Imports ServiceStack.ServiceHost

Public Class WorkplanReminderChange
    Implements IReturn(Of Confirmation)

    Public Property ReminderInfo() As WorkplanReminder = New WorkplanReminder
    Public Property IsAsynchronous() As Boolean = True

End Class
