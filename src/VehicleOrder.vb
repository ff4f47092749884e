''' <summary>
''' Holds order, status and key-code data for a vehicle; Eta, OrderDate and StatusDate are kept as
''' text, while LocationStatusDate is a nullable Date.
''' </summary>
Public Class VehicleOrder
    Public Property InvoiceNumber As String
    Public Property Price As Decimal
    Public Property Status As String
    Public Property Eta As String
    Public Property EstimatedCost As Decimal
    Public Property OrderDate As String
    Public Property StatusDate As String
    Public Property IgnitionKeyCode As String
    Public Property DoorKeyCode As String
    Public Property Description As String
    Public Property LocationStatus As String
    Public Property LocationStatusDate As Date?
End Class
