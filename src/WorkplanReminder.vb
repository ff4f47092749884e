''' <summary>
''' Plain data classes for workplan reminders, with no behaviour beyond a computed key. The reminder
''' and its contact variant build Id the same way, so records with equal serial and ReminderId share
''' a key. The contact variant adds notes, name, email and phone fields. Both list the employees
''' tied to a reminder through WorkplanUserRole entries.
''' </summary>
Public Class WorkplanReminderContact
    Public ReadOnly Property Id As String
        Get
            ' Serial is lowercased so serials differing only in case give the same key. A Nothing
            ' SerialNumber leaves "/" first. Example: "AB12" gives "ab12/" plus the 36-character
            ' hyphenated GUID.
            Return SerialNumber?.ToLower() & "/" & ReminderId.ToString
        End Get
    End Property

    Public Property ReminderId As Guid
    Public Property SerialNumber As String
    Public Property ContactRef As Guid
    Public Property SourceRef As Guid
    Public Property DueDate As DateTime
    Public Property CompletedDate As DateTime?
    Public Property Status As String
    Public Property UserRefs As List(Of WorkplanUserRole) = New List(Of WorkplanUserRole)()
    Public Property Summary As String
    Public Property Details As String
    Public Property Notes As String
    Public Property FirstName As String
    Public Property LastName As String
    Public Property EmailAddress As String
    Public Property HomePhone As String
    Public Property CellPhone As String
End Class

''' <summary>
''' Reminder without contact details; its fields match the first part of WorkplanReminderContact.
''' </summary>
Public Class WorkplanReminder
    Public ReadOnly Property Id As String
        Get
            ' Same key rule as WorkplanReminderContact.Id, so both types can be matched by key.
            Return SerialNumber?.ToLower() & "/" & ReminderId.ToString
        End Get
    End Property

    Public Property ReminderId As Guid
    Public Property SerialNumber As String
    Public Property ContactRef As Guid
    Public Property SourceRef As Guid
    Public Property DueDate As DateTime
    Public Property CompletedDate As DateTime?
    Public Property Status As String
    ''' <summary>
    ''' Starts as an empty list, so a new reminder's UserRefs is never Nothing unless a caller
    ''' assigns Nothing.
    ''' </summary>
    Public Property UserRefs As List(Of WorkplanUserRole) = New List(Of WorkplanUserRole)()
    Public Property Summary As String
    Public Property Details As String
End Class

''' <summary>
''' Holds only an employee GUID. Reminders link to employees through lists of these.
''' </summary>
Public Class WorkplanUserRole
    Public Property EmployeeRef As Guid
End Class
