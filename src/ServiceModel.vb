' Declares the ServiceStack request and response messages for warranty claims and workplan
' appointments, events, reminders, history and document setups. Each request type names its
' response through IReturn(Of T), so typed clients know what to deserialize: the query requests
' return a response wrapper, and the upload, save and change requests return Confirmation. Query
' requests take a serial number plus nullable filters, while upload requests share a MessageId,
' IsAsynchronous and SerialNumber header beside their payload.
Imports ServiceStack.ServiceHost

''' <summary>
''' VisibilityTo:=EndpointAttributes.None keeps this type out of ServiceStack's metadata listing.
''' The same restriction is on the upload, save and transfer requests, while the Get requests and
''' WorkplanAppointmentChange stay listed.
''' </summary>
<RestrictAttribute(VisibilityTo:=EndpointAttributes.None)>
Public Class WarrantyProcess
    Implements IReturn(Of Confirmation)

    Public Property Country As String
    Public Property SerialNumber As String
    Public Property DealerCode As String
    ''' <summary>
    ''' Collection properties are created with New, so a freshly constructed request has an empty
    ''' list that callers can add to directly.
    ''' </summary>
    Public Property ClaimInfo As New List(Of WarrantyClaim)

End Class

Public Class WorkplanAppointmentContactGet
    Implements IReturn(Of WorkplanAppointmentContactGetResponse)

    Public Property SerialNumber As String
    ''' <summary>
    ''' Guid? and Date? filters stay Nothing when the client leaves them out, which keeps an unsent
    ''' value apart from Guid.Empty or a default date.
    ''' </summary>
    Public Property Id As Guid?
    Public Property UserRef As Guid?
    Public Property ContactRef As Guid?
    Public Property SourceRef As Guid?
    ''' <summary>
    ''' Due and completed dates come as start and end pairs, so each range can be bounded on one
    ''' side or both.
    ''' </summary>
    Public Property DueDateStart As Date?
    Public Property DueDateEnd As Date?
    Public Property CompletedDateStart As Date?
    Public Property CompletedDateEnd As Date?
    Public Property FilterByActive As Boolean = False
    Public Property FilterByOpen As Boolean = False

End Class

Public Class WorkplanAppointmentContactGetResponse

    Public Property Appointments As New List(Of WorkplanAppointmentContact)

End Class

<RestrictAttribute(VisibilityTo:=EndpointAttributes.None)>
Public Class WorkplanAppointmentUpload
    Implements IReturn(Of Confirmation)

    ''' <summary>
    ''' MessageId starts at -1, IsAsynchronous at True and SerialNumber at an empty string instead
    ''' of Nothing. An uploader that sets only the payload still sends these values.
    ''' </summary>
    Public Property MessageId As Integer = -1
    Public Property IsAsynchronous As Boolean = True
    Public Property SerialNumber As String = ""
    ''' <summary>
    ''' The byte array has no initializer and stays Nothing unless set, unlike the list beside it.
    ''' </summary>
    Public Property AppointmentInfo As Byte()
    Public Property AppointmentSaves As New List(Of WorkplanAppointment)

End Class

<RestrictAttribute(VisibilityTo:=EndpointAttributes.None)>
Public Class WorkplanEventUpload
    Implements IReturn(Of Confirmation)

    Public Property MessageId As Integer = -1
    Public Property IsAsynchronous As Boolean = True
    Public Property SerialNumber As String = ""
    Public Property EventInfo As Byte()
    Public Property EventSaves As New List(Of WorkplanEvent)

End Class

Public Class WorkplanHistoryGet
    Implements IReturn(Of WorkplanHistoryGetResponse)

    Public Property SerialNumber As String
    Public Property ContactRef As Guid?
    Public Property SourceRef As Guid?

    ''' <summary>
    ''' ItemLimit is a plain Integer, so an unset limit arrives as 0 rather than Nothing.
    ''' </summary>
    Public Property ItemLimit As Integer

End Class

Public Class WorkplanHistoryGetResponse

    Public Property History As New List(Of WorkplanHistory)

End Class

Public Class WorkplanReminderContactGet
    Implements IReturn(Of WorkplanReminderContactGetResponse)

    ''' <summary>
    ''' These are the appointment contact filters without FilterByOpen, listed in another order.
    ''' ServiceStack binds properties by name, so the order has no effect.
    ''' </summary>
    Public Property SerialNumber As String
    Public Property Id As Guid?
    Public Property UserRef As Guid?
    Public Property SourceRef As Guid?
    Public Property ContactRef As Guid?
    Public Property FilterByActive As Boolean = False
    Public Property DueDateStart As Date?
    Public Property DueDateEnd As Date?
    Public Property CompletedDateStart As Date?
    Public Property CompletedDateEnd As Date?

End Class

Public Class WorkplanReminderContactGetResponse

    Public Property Reminders As New List(Of WorkplanReminderContact)

End Class

<RestrictAttribute(VisibilityTo:=EndpointAttributes.None)>
Public Class WorkplanReminderUpload
    Implements IReturn(Of Confirmation)

    Public Property MessageId As Integer = -1
    Public Property IsAsynchronous As Boolean = True
    Public Property SerialNumber As String = ""
    Public Property ReminderInfo As Byte()
    Public Property ReminderSaves As New List(Of WorkplanReminder)

End Class

Public Class WorkplanDocumentSetupsGet
    Implements IReturn(Of WorkplanDocumentSetupsGetResponse)

    Public Property SerialNumber As String
    Public Property ModifiedSince As Date?
End Class

Public Class WorkplanDocumentSetupsGetResponse
    ''' <summary>
    ''' This wraps a single WorkplanDocumentSetups object rather than a list.
    ''' </summary>
    Public Property Response As WorkplanDocumentSetups
End Class

<RestrictAttribute(VisibilityTo:=EndpointAttributes.None)>
Public Class WorkplanDocumentSetupsTransfer
    Implements IReturn(Of Confirmation)


End Class

<RestrictAttribute(VisibilityTo:=EndpointAttributes.None)>
Public Class WorkplanDocumentSetupsUpload
    Implements IReturn(Of Confirmation)

    Public Property MessageId As Integer = -1
    Public Property IsAsynchronous As Boolean = True
    Public Property SerialNumber As String = ""
    Public Property WorkplandDocumentsSetupData As WorkplanDocumentSetups

End Class

''' <summary>
''' This type is left visible and carries IsAsynchronous but no MessageId or SerialNumber, unlike
''' the upload requests.
''' </summary>
Public Class WorkplanAppointmentChange
    Implements IReturn(Of Confirmation)

    Public Property AppointmentInfo As New WorkplanAppointment

    Public Property IsAsynchronous As Boolean = True

End Class

''' <summary>
''' It takes the same filters as WorkplanAppointmentContactGet but returns WorkplanAppointment items
''' instead of contact items.
''' </summary>
Public Class WorkplanAppointmentGet
    Implements IReturn(Of WorkplanAppointmentGetResponse)

    Public Property SerialNumber As String
    Public Property Id As Guid?
    Public Property UserRef As Guid?
    Public Property ContactRef As Guid?
    Public Property SourceRef As Guid?
    Public Property DueDateStart As Date?
    Public Property DueDateEnd As Date?
    Public Property CompletedDateStart As Date?
    Public Property CompletedDateEnd As Date?
    Public Property FilterByActive As Boolean = False
    Public Property FilterByOpen As Boolean = False

End Class

Public Class WorkplanAppointmentGetResponse

    Public Property Appointments As New List(Of WorkplanAppointment)

End Class

<RestrictAttribute(VisibilityTo:=EndpointAttributes.None)>
Public Class WorkplanAppointmentSave
    Implements IReturn(Of Confirmation)

    ''' <summary>
    ''' The restricted save takes one appointment and has no IsAsynchronous flag.
    ''' </summary>
    Public Property AppointmentInfo As New WorkplanAppointment

End Class
