Public Class VehicleMake
    Public ReadOnly Property Id As String
        Get
            ' Lowercasing gives serials that differ only by case the same key. A Nothing
            ' SerialNumber leaves "/" first.
            Return String.Format("{0}/{1}", SerialNumber?.ToLower(), MakeId)
        End Get
    End Property
    Public Property SerialNumber As String
    Public Property MakeId As Guid
    Public Property Name As String
    Public Property Inactive As Boolean
    Public Property IsDefault As Boolean
    Public Property LastUpdate As Date
End Class
