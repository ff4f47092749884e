''' <summary>
''' Plain data holder for one vehicle's identifying details; Year is kept as text rather than as a
''' number.
''' </summary>
Public Class VehicleLotValidationVehicle
    Public Property Id As Guid
    Public Property Make As String
    Public Property Model As String
    Public Property Year As String
    Public Property Trim As String
    Public Property StockNumber As String
    Public Property Colour As String
    Public Property VIN As String
End Class
