''' <summary>
''' Plain data holder for one lot: its Guid key, code and description.
''' </summary>
Public Class VehicleLotValidationLot
    Public Property Id As Guid
    Public Property Code As String
    Public Property Description As String
End Class
