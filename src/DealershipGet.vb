' Request for dealership records by serial number, hidden from metadata pages, that returns a
' Dealership list.
Imports ServiceStack.ServiceHost

<Restrict(VisibilityTo:=EndpointAttributes.None)>
Public Class DealershipGet
    Implements IReturn(Of DealershipGetResponse)
    Public Property SerialNumber As String
End Class

Public Class DealershipGetResponse
    Public Property Dealership As List(Of Dealership)
End Class
