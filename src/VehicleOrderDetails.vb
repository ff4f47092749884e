''' <summary>
''' Wraps order-level details; only the distributor name is held.
''' </summary>
Public Class VehicleOrderDetails
    Public Property Distributor As String
End Class
