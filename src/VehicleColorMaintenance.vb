''' <summary>
''' Holds one color record for a vehicle serial, keyed by a composite Id built from the lowercased
''' serial and the color Guid.
''' </summary>
Public Class VehicleColorMaintenance

    Public ReadOnly Property Id As String
        Get
            Return SerialNumber?.ToLower & "/" & ColorId.ToString.ToLower
        End Get
    End Property
    Public Property Code As String
    Public Property SerialNumber As String
    Public Property BaseColor As String
    Public Property ColorId As Guid
    Public Property LastUpdate As Date
    Public Property Inactive As Boolean

End Class
