' Holds one appointment together with the contact details of the person it concerns, as plain
' properties each backed by a private field and stored without any check. It repeats the
' appointment fields of WorkplanAppointment except Notes, and adds first and last name, email
' address and home and cell phone, so one object carries both. The read-only Id is built on every
' read from SerialNumber and AppointmentId only; the contact fields play no part in it. UserRefs
' starts as an empty list.
Imports ServiceStack

Public Class WorkplanAppointmentContact
    ''' <summary>
    ''' The value to which an entity's Id property will be set to when either assigned to an int/long Id, a wildcard string Id (e.g. in routes) or is implicitly converted in ToOptimizedResult.
    ''' </summary>
    Public ReadOnly Property Id As String
        Get
            ' Starts with "/" when SerialNumber is Nothing. ToLower uses the
            ' current culture, and serials that differ only by case map to one key. Example:
            ' "AB12" with an AppointmentId gives "ab12/" followed by the 36-character
            ' lowercase, hyphenated Guid.
            Return SerialNumber?.ToLower & "/" & AppointmentId.ToString
        End Get
    End Property


    ''' <summary>
    ''' Combined with SerialNumber in Id by the same formula WorkplanAppointment uses, so a contact
    ''' record with the same serial and AppointmentId as an appointment yields an identical Id
    ''' string.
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
    ''' <summary>
    ''' ContactRef is a Guid that defaults to Guid.Empty; the name, email and phone fields below are
    ''' stored beside it, not derived from it, so nothing here keeps them in step with whatever it
    ''' refers to.
    ''' </summary>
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
    ''' Non-nullable, so an unset DueDate reads as Date.MinValue, while CompletedDate below uses
    ''' Nothing for the unset case.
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
    ''' Readers must check HasValue first; Nothing here is the only sign that no completion date was
    ''' recorded.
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
    ''' A fresh empty list per instance; the setter keeps the caller's reference rather than a copy,
    ''' and accepts Nothing.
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

    'Contact Info
    Private _FirstName As String
    ''' <summary>
    ''' The contact fields are free strings: EmailAddress, HomePhone and CellPhone get no format
    ''' check, and any of them may be Nothing or empty.
    ''' </summary>
    Public Property FirstName As String
        Get
            Return _FirstName
        End Get
        Set(value As String)
            _FirstName = value
        End Set
    End Property

    Private _LastName As String
    Public Property LastName As String
        Get
            Return _LastName
        End Get
        Set(value As String)
            _LastName = value
        End Set
    End Property

    Private _EmailAddress As String
    Public Property EmailAddress As String
        Get
            Return _EmailAddress
        End Get
        Set(value As String)
            _EmailAddress = value
        End Set
    End Property

    Private _HomePhone As String
    Public Property HomePhone As String
        Get
            Return _HomePhone
        End Get
        Set(value As String)
            _HomePhone = value
        End Set
    End Property

    Private _CellPhone As String
    Public Property CellPhone As String
        Get
            Return _CellPhone
        End Get
        Set(value As String)
            _CellPhone = value
        End Set
    End Property

End Class
