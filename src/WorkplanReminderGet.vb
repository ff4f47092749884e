' Workplan reminder query request that gets a WorkplanReminderGetResponse back, with nullable
' reference filters and nullable start and end bounds for due and completed dates.
Imports ServiceStack.ServiceHost

Public Class WorkplanReminderGet
    Implements IReturn(Of WorkplanReminderGetResponse)

    Public Property SerialNumber() As String
    Public Property Id() As Guid?
    Public Property UserRef() As Guid?
    Public Property SourceRef() As Guid?
    Public Property ContactRef() As Guid?
    ''' <summary>
    ''' Unlike the other filters this is a plain Boolean, so it defaults to False instead of
    ''' Nothing.
    ''' </summary>
    Public Property FilterByActive As Boolean = False
    Public Property DueDateStart() As Date?
    Public Property DueDateEnd() As Date?
    Public Property CompletedDateStart() As Date?
    Public Property CompletedDateEnd() As Date?

End Class

Public Class WorkplanReminderGetResponse

    Public Property Reminders() As List(Of WorkplanReminder) = New List(Of WorkplanReminder)

End Class
