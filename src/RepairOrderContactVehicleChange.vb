' Request message for a ServiceStack service that carries contact, vehicle and repair-order data
' and is typed to return Confirmation.
Imports ServiceStack.ServiceHost

Public Class RepairOrderContactVehicleChange
    Implements IReturn(Of Confirmation)

    ''' <summary>
    ''' Each info object is created with New, so a fresh instance never holds Nothing here.
    ''' </summary>
    Public Property ContactInfo As New Contact

    Public Property VehicleInfo As New Vehicle

    Public Property RepairOrderInfo As New RepairOrder

    Public Property IsAsynchronous As Boolean = True

    Public Property UserRequest As String

    Public Property UserRef As Guid = Guid.Empty

End Class
