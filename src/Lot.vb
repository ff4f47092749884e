''' <summary>
''' Holds one lot code per serial, keyed by the lowercased serial, a slash, then the LotId.
''' </summary>
Public Class Lot
  Public ReadOnly Property Id As String
    Get
      Return SerialNumber?.ToLower & "/" & LotId.ToString.ToLower
    End Get
  End Property
  Public Property SerialNumber As String
  Public Property LotId As Guid
  Public Property Code As String
  Public Property Description As String
  Public Property Inactive As Boolean
  Public Property LastUpdate As Date
End Class
