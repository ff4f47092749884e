' Models a parts shipment as a header keyed by serial and shipment number. Each line records an
' ordered part's shipped, back-ordered and cancelled quantities, with an optional ETA and a cost.
' Id is read-only and rebuilt on each read.
Imports ServiceStack

Public Class PartsShipment
    'Primary Keys
    Public ReadOnly Property Id As String
        Get
            ' Both parts are lowercased: "AB12" and "SH-9A" give "ab12/sh-9a". A Nothing in
            ' either part throws.
            Return $"{SerialNumber.ToLower()}/{ShipmentNumber.ToLower()}"
        End Get
    End Property

    ''' <summary>
    ''' Defaults to empty, so Id ends with "/" until a number is set.
    ''' </summary>
    Public Property ShipmentNumber As String = ""

    Public Property ShipmentDate As DateTime

    Public Property ShipmentLines As New List(Of PartsShipmentLine)

    Public Property SerialNumber As String = ""

    Public Property LastUpdate As DateTime
End Class

Public Class PartsShipmentLine
    Public Property OrderNumber As String
    Public Property PartNumber As String
    Public Property FormerPartNumber As String
    Public Property Shipped As Decimal
    Public Property BackOrdered As Decimal
    Public Property Cancelled As Decimal
    ''' <summary>
    ''' Nullable, so a line can have no ETA.
    ''' </summary>
    Public Property ETA As Date?
    Public Property BackOrderReference As String
    Public Property Comment As String
    Public Property OrderQuantity As Decimal
    Public Property Cost As Decimal
End Class
