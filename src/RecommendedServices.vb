' Request and response types for recommended services. A lookup gives a serial number, vehicle,
' work item and odometer-in reading, and the reply gives a status and a list.
Imports ServiceStack.ServiceHost

Public Class RecommendedServiceGet : Implements IReturn(Of RecommendedServiceGetResponse)
    Public Property SerialNumber As String
    Public Property VehicleRef As Guid
    Public Property WorkitemRef As Guid
    Public Property OdomIn As Integer
End Class

Public Class RecommendedServiceGetResponse
    Public Property Status As String
    Public Property VehicleRef As Guid
    Public Property Services As List(Of RecommendedService)
End Class
