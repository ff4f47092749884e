' Holds one event and the people it goes to: WorkplanEvent carries Guid references to contact,
' source, task, user and account, an event date, action, summary and details, and a list of
' WorkplanEventRecipient entries, each with its own id, name, address, type and flags. All members
' are plain properties backed by private fields with no checks. The read-only Id is rebuilt on
' every read from SerialNumber and EventId. A single UserRef sits beside a UserRefs list marked
' Obsolete.
Imports ServiceStack

''' <summary>
''' Address and Type are free strings; nothing here checks that an Address fits the kind named by
''' Type.
''' </summary>
Public Class WorkplanEventRecipient
    Private _RecipientId As Guid
    Public Property RecipientId As Guid
        Get
            Return _RecipientId
        End Get
        Set(value As Guid)
            _RecipientId = value
        End Set
    End Property

    Private _Name As String
    Public Property Name As String
        Get
            Return _Name
        End Get
        Set(value As String)
            _Name = value
        End Set
    End Property

    Private _Address As String
    Public Property Address As String
        Get
            Return _Address
        End Get
        Set(value As String)
            _Address = value
        End Set
    End Property

    Private _Type As String
    Public Property Type As String
        Get
            Return _Type
        End Get
        Set(value As String)
            _Type = value
        End Set
    End Property


    ''' <summary>
    ''' Flags is one string, not a collection; any splitting or meaning of its content is left to
    ''' the code that reads it.
    ''' </summary>
    Private _Flags As String
    Public Property Flags As String
        Get
            Return _Flags
        End Get
        Set(value As String)
            _Flags = value
        End Set
    End Property
End Class

''' <summary>
''' Unlike the recipient class, this one has a composite Id, so events are keyed by serial and
''' EventId.
''' </summary>
Public Class WorkplanEvent
    ''' <summary>
    ''' The value to which an entity's Id property will be set to when either assigned to an int/long Id, a wildcard string Id (e.g. in routes) or is implicitly converted in ToOptimizedResult.
    ''' </summary>
    Public ReadOnly Property Id As String
        Get
            ' Starts with "/" when SerialNumber is Nothing. Example: "AB12"
            ' gives "ab12/" followed by the lowercase, hyphenated EventId.
            Return SerialNumber?.ToLower & "/" & EventId.ToString
        End Get
    End Property


    ''' <summary>
    ''' Two events with the same serial, in any letter case, and the same EventId produce the same
    ''' Id string.
    ''' </summary>
    Private _EventId As Guid
    Public Property EventId As Guid
        Get
            Return _EventId
        End Get
        Set(value As Guid)
            _EventId = value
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
    ''' TaskRef, UserRef and AccountRef are non-nullable Guids, so an unset reference reads as
    ''' Guid.Empty rather than Nothing.
    ''' </summary>
    Private _TaskRef As Guid
    Public Property TaskRef As Guid
        Get
            Return _TaskRef
        End Get
        Set(value As Guid)
            _TaskRef = value
        End Set
    End Property

    Private _UserRefs As New List(Of WorkplanUserRole)
    ''' <summary>
    ''' Obsolete makes the compiler warn at each use, but the list is still created empty per
    ''' instance and can still be read and assigned like any other property.
    ''' </summary>
    <Obsolete>
    Public Property UserRefs As List(Of WorkplanUserRole)
        Get
            Return _UserRefs
        End Get
        Set(value As List(Of WorkplanUserRole))
            _UserRefs = value
        End Set
    End Property

    ''' <summary>
    ''' A single user Guid; nothing here keeps it in step with the UserRefs list, so the two can
    ''' disagree.
    ''' </summary>
    Private _UserRef As Guid
    Public Property UserRef As Guid
        Get
            Return _UserRef
        End Get
        Set(value As Guid)
            _UserRef = value
        End Set
    End Property

    Private _AccountRef As Guid
    Public Property AccountRef As Guid
        Get
            Return _AccountRef
        End Get
        Set(value As Guid)
            _AccountRef = value
        End Set
    End Property

    Private _EventDate As Date
    Public Property EventDate As Date
        Get
            Return _EventDate
        End Get
        Set(value As Date)
            _EventDate = value
        End Set
    End Property

    Private _Action As String
    Public Property Action As String
        Get
            Return _Action
        End Get
        Set(value As String)
            _Action = value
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
    ''' <summary>
    ''' Non-nullable, unlike DispositionRef below, so an unset SourceTriggerDate reads as
    ''' Date.MinValue.
    ''' </summary>
    Private _SourceTriggerDate As Date
    Public Property SourceTriggerDate As Date
        Get
            Return _SourceTriggerDate
        End Get
        Set(value As Date)
            _SourceTriggerDate = value
        End Set
    End Property


    ''' <summary>
    ''' Starts as an empty list per instance; the setter keeps the caller's reference and accepts
    ''' Nothing.
    ''' </summary>
    Private _Recipients As New List(Of WorkplanEventRecipient)
    Public Property Recipients As List(Of WorkplanEventRecipient)
        Get
            Return _Recipients
        End Get
        Set(value As List(Of WorkplanEventRecipient))
            _Recipients = value
        End Set
    End Property


    ''' <summary>
    ''' Nullable Integer, so Nothing is distinct from 0 and an unset disposition can be told apart
    ''' from a zero one.
    ''' </summary>
    Private _DispositionRef As Integer?
    Public Property DispositionRef As Integer?
        Get
            Return _DispositionRef
        End Get
        Set(value As Integer?)
            _DispositionRef = value
        End Set
    End Property
End Class
