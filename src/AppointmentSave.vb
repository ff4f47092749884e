' Appointment save request that gets a Confirmation back and that ServiceStack restricts to
' internal network access.
Imports ServiceStack.ServiceHost

<Restrict(VisibilityTo:=EndpointAttributes.InternalNetworkAccess)>
Public Class AppointmentSave
	Implements IReturn(Of Confirmation)

	Public Property AppointmentInfo() As Appointment = New Appointment

End Class
