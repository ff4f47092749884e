' Appointment change request typed through IReturn to get a Confirmation back, defaulting to a new
' empty Appointment, asynchronous handling and an empty user reference.
Imports ServiceStack.ServiceHost

Public Class AppointmentChange
    Implements IReturn(Of Confirmation)

    Public Property AppointmentInfo() As Appointment = New Appointment
    Public Property CreateNewAppointment() As Boolean = False
    Public Property IsAsynchronous() As Boolean = True
    Public Property UserRequest() As String
    Public Property UserRef() As Guid = Guid.Empty

End Class
