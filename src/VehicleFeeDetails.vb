''' <summary>
''' One named fee with its charged amount and cost, both defaulting to zero.
''' </summary>
Public Class VehicleFeeDetails
    Public Property FeeRef As Guid
    Public Property FeeName As String = ""
    Public Property Amount As Decimal = 0
    Public Property Cost As Decimal = 0
End Class
