' Vehicle upload request carrying raw bytes and a list of Vehicle records, hidden from metadata
' listings and answered with a Confirmation.
Imports ServiceStack.ServiceHost

<Restrict(VisibilityTo:=EndpointAttributes.None)>
Public Class VehicleUpload
  Implements IReturn(Of Confirmation)

  Public Property MessageId As Integer = -1
  Public Property IsAsynchronous As Boolean = True
  Public Property SerialNumber As String = ""
  Public Property VehicleInfo As Byte()
  Public Property VehicleSaves As List(Of Vehicle) = New List(Of Vehicle)

End Class
