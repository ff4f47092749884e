' ServiceStack request by serial number and optional ModifiedSince date, answered by a wrapper
' holding DealStatusSetups in Response.
Imports ServiceStack.ServiceHost

Public Class DealStatusSetupsGet
    Implements IReturn(Of DealStatusSetupsGetResponse)

    Public Property SerialNumber As String
    Public Property ModifiedSince As Date?

End Class

Public Class DealStatusSetupsGetResponse
    Public Property Response As DealStatusSetups
End Class
