' ServiceStack request keyed by serial number, typed to return DealSourceSetupsGetResponse.
Imports ServiceStack.ServiceHost

<Restrict(VisibilityTo:=EndpointAttributes.None)>
Public Class DealSourceSetupsGet
    Implements IReturn(Of DealSourceSetupsGetResponse)

    Public Property SerialNumber As String

End Class
