' Vehicle save request, hidden from metadata listings and answered with a Confirmation;
' VehicleInfo starts non-null.
Imports ServiceStack.ServiceHost
<Restrict(VisibilityTo:=EndpointAttributes.None)>
Public Class VehicleSave
  Implements IReturn(Of Confirmation)
  Public Property VehicleInfo As New Vehicle
  Public Property UserRequest As String
  Public Property TriggeringSerialNumber As String
End Class
