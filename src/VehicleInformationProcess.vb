' Request to process information for one vehicle by VIN, answered with a Confirmation and hidden
' from ServiceStack metadata listings.
Imports ServiceStack.ServiceHost
<Restrict(VisibilityTo:=EndpointAttributes.None)>
Public Class VehicleInformationProcess
  Implements IReturn(Of Confirmation)

  Public Property VIN As String = ""
  Public Property SerialNumber As String = ""
  Public Property Requestor As String = ""
  Public Property Mileage As Integer = 0
  Public Property CustomerName As String = ""
  Public Property Language As String = ""
End Class
