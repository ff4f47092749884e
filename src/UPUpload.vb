' Request carrying a raw byte payload plus a list of UP records, answered with a Confirmation and
' hidden from ServiceStack metadata listings.
Imports ServiceStack.ServiceHost

<Restrict(VisibilityTo:=EndpointAttributes.None)>
Public Class UPUpload
  Implements IReturn(Of Confirmation)

  Public Property MessageId As Integer = -1
  Public Property IsAsynchronous As Boolean = True
  Public Property SerialNumber As String = ""
  Public Property UPInfo As Byte()
  Public Property UPSaves As List(Of UP) = New List(Of UP)

End Class
