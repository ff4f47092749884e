' Vehicle change request answered with a Confirmation; VehicleInfo starts as a new, non-null
' Vehicle.
Imports ServiceStack.ServiceHost
Public Class VehicleChange
  Implements IReturn(Of Confirmation)
  Public Property VehicleInfo As New Vehicle
  Public Property IsAsynchronous As Boolean = True

  Public Property UserRequest As String
  Public Property UserRef As Guid = Guid.Empty

End Class
