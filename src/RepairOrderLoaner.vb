''' <summary>
''' Tracks a loaned vehicle's pickup and drop-off dates and odometer readings plus agreement
''' details.
''' </summary>
Public Class RepairOrderLoaner
    Public Property VehicleRef As Guid
    Public Property FriendlyId As String
    Public Property DatePickup As DateTime
    ''' <summary>
    ''' Nullable, unlike DatePickup and both odometer readings.
    ''' </summary>
    Public Property DateDropOff As DateTime?
    Public Property OdomPickup As Integer
    Public Property OdomDropOff As Integer
    Public Property AgreementNumber As Integer
    Public Property Comments As String
End Class
