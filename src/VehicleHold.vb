''' <summary>
''' Records a hold on a vehicle between two times, linked by Guid to a user and a contact.
''' </summary>
Public Class VehicleHold
    Public Property VehicleRef() As Guid
    Public Property HoldFrom() As DateTime
    Public Property HoldUntil() As DateTime
    Public Property UserRef() As Guid
    Public Property ContactRef() As Guid
    Public Property Comments() As String
End Class
