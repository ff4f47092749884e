' Vehicle transfer request with optional date and index ranges, hidden from metadata listings and
' answered with a Confirmation.
Imports ServiceStack.ServiceHost

<Restrict(VisibilityTo:=EndpointAttributes.None)>
Public Class VehicleTransfer
  Implements IReturn(Of Confirmation)
  Public Property StartDate As Date?
  Public Property EndDate As Date?
  Public Property FilterByInStock As Boolean = False
  Public Property StartIndex As Integer?
  Public Property EndIndex As Integer?
  Public Property ResetTransferIndex As Boolean = False
End Class
