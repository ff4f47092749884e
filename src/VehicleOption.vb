''' <summary>
''' One vehicle option line under a group and code, with price, cost and residual amounts that
''' default to zero.
''' </summary>
Public Class VehicleOption
    Public Property Group As String = ""
    Public Property Code As String = ""
    Public Property Description As String = ""
    Public Property AdditionalInfo As String = ""
    Public Property Price As Decimal = 0
    Public Property Cost As Decimal = 0
    Public Property Residual As Decimal = 0
End Class
