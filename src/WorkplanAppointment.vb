' Holds one appointment as plain properties, each backed by a private field with no check in its
' getter or setter, so any value, including Nothing, is stored as given. The only derived value is
' the read-only Id, rebuilt on every read from SerialNumber and AppointmentId, so changing either
' changes the key at once. UserRefs is the only member that starts filled, with an empty list, so
' entries can be added without first assigning one.
Imports ServiceStack

Public Class WorkplanAppointment
    ''' <summary>
    ''' The value to which an entity's Id property will be set to when either assigned to an int/long Id, a wildcard string Id (e.g. in routes) or is implicitly converted in ToOptimizedResult.
    ''' </summary>
    Public ReadOnly Property Id As String
        Get
            ' Starts with "/" when SerialNumber is Nothing, and the
            ' culture-sensitive ToLower merges serials that differ only by case. Example:
            ' "XY9" gives "xy9/" plus the lowercase, hyphenated 36-character Guid.
            Return SerialNumber?.ToLower & "/" & AppointmentId.ToString
        End Get
    End Property


    ''' <summary>
    ''' Read by the Id getter each time rather than cached, so a new value here shows up in Id on
    ''' the next read.
    ''' </summary>
    Private _AppointmentId As Guid
    Public Property AppointmentId As Guid
        Get
            Return _AppointmentId
        End Get
        Set(value As Guid)
            _AppointmentId = value
        End Set
    End Property
    Private _SerialNumber As String

    Public Property SerialNumber As String
        Get
            Return _SerialNumber
        End Get
        Set(value As String)
            _SerialNumber = value
        End Set
    End Property
    Private _ContactRef As Guid
    Public Property ContactRef As Guid
        Get
            Return _ContactRef
        End Get
        Set(value As Guid)
            _ContactRef = value
        End Set
    End Property
    Private _SourceRef As Guid
    Public Property SourceRef As Guid
        Get
            Return _SourceRef
        End Get
        Set(value As Guid)
            _SourceRef = value
        End Set
    End Property
    ''' <summary>
    ''' DueDate is a non-nullable Date, so an unset value reads as Date.MinValue rather than
    ''' Nothing.
    ''' </summary>
    Private _DueDate As Date
    Public Property DueDate As Date
        Get
            Return _DueDate
        End Get
        Set(value As Date)
            _DueDate = value
        End Set
    End Property
    Private _TimeAllowed As Integer
    Public Property TimeAllowed As Integer
        Get
            Return _TimeAllowed
        End Get
        Set(value As Integer)
            _TimeAllowed = value
        End Set
    End Property

    ''' <summary>
    ''' Nullable, unlike DueDate: Nothing is how this class shows that no completion date was set,
    ''' so readers must test HasValue before using Value.
    ''' </summary>
    Private _CompletedDate As Date?
    Public Property CompletedDate As Date?
        Get
            Return _CompletedDate
        End Get
        Set(value As Date?)
            _CompletedDate = value
        End Set
    End Property
    Private _Recurrence As String
    Public Property Recurrence As String
        Get
            Return _Recurrence
        End Get
        Set(value As String)
            _Recurrence = value
        End Set
    End Property
    ''' <summary>
    ''' Status is free text; no set of allowed values is enforced here, and Recurrence is likewise
    ''' an unchecked string.
    ''' </summary>
    Private _Status As String

    Public Property Status As String
        Get
            Return _Status
        End Get
        Set(value As String)
            _Status = value
        End Set
    End Property

    ''' <summary>
    ''' Each instance gets its own empty list here; the setter stores the caller's list reference,
    ''' so later changes to that list show through this property, and assigning Nothing makes reads
    ''' return Nothing.
    ''' </summary>
    Private _UserRefs As New List(Of WorkplanUserRole)
    Public Property UserRefs As List(Of WorkplanUserRole)
        Get
            Return _UserRefs
        End Get
        Set(value As List(Of WorkplanUserRole))
            _UserRefs = value
        End Set
    End Property

    Private _Summary As String
    Public Property Summary As String
        Get
            Return _Summary
        End Get
        Set(value As String)
            _Summary = value
        End Set
    End Property
    Private _Details As String
    Public Property Details As String
        Get
            Return _Details
        End Get
        Set(value As String)
            _Details = value
        End Set
    End Property

    Private _AppointmentType As String
    Public Property AppointmentType As String
        Get
            Return _AppointmentType
        End Get
        Set(value As String)
            _AppointmentType = value
        End Set
    End Property

    Private _Notes As String
    Public Property Notes As String
        Get
            Return _Notes
        End Get
        Set(value As String)
            _Notes = value
        End Set
    End Property
End Class
