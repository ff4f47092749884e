' Appointment query request typed through IReturn to get an AppointmentGetResponse back, which
' holds a list of Appointment. The constructor sets empty GUIDs, zero and empty strings instead of
' Nothing. The date bounds stay Nothing, and both number lists are left unset.
Imports ServiceStack.ServiceHost

Public Class AppointmentGet
    Implements IReturn(Of AppointmentGetResponse)

    Public Sub New()

        AppointmentId = Guid.Empty
        AppointmentNumber = 0
        RawAppointmentNumber = String.Empty
        ContactRef = Guid.Empty
        VehicleRef = Guid.Empty
        Status = String.Empty
        Shop = String.Empty
        HasServiceLead = False

    End Sub

    Public Property SerialNumber() As String
    Public Property AppointmentId() As Guid
    Public Property AppointmentNumber() As Integer
    Public Property RawAppointmentNumber() As String
    Public Property ContactRef() As Guid
    Public Property VehicleRef() As Guid
    Public Property Status() As String
    ''' <summary>
    ''' These four bounds are nullable, so each one can be left as Nothing on its own.
    ''' </summary>
    Public Property AppointmentSince() As Date?
    Public Property AppointmentUntil() As Date?
    Public Property ModifiedSince() As Date?
    Public Property ModifiedUntil() As Date?
    Public Property Shop() As String
    Public Property AppointmentNumberList() As List(Of Integer)
    Public Property RawAppointmentNumberList() As List(Of String)
    Public Property HasServiceLead() As Boolean

End Class

Public Class AppointmentGetResponse

    ''' <summary>
    ''' No default is set, so this list is Nothing until it is assigned.
    ''' </summary>
    Public Property Appointments() As List(Of Appointment)

End Class
