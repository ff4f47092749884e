''' <summary>
''' Carries no Restrict attribute, so unlike the save request it shows on the ServiceStack
''' metadata pages.
''' </summary>
Public Class PartsShipmentGet
    Implements IReturn(Of PartsShipmentGetResponse)

    Public Sub New()
        ' Only ShipmentNumber gets a default, while SerialNumber and both date bounds stay
        ' Nothing.
        ShipmentNumber = String.Empty
    End Sub

    ''' <summary>
    ''' Primary serial number to seach or filter data
    ''' </summary>
    Public Property SerialNumber As String

    ''' <summary>
    ''' Filters the above serial number shipment while retriving
    ''' </summary>
    Public Property ShipmentNumber As String

    ''' <summary>
    ''' Shipments Ship Since Date Filter
    ''' </summary>
    Public Property ShipmentSince As Date?

    ''' <summary>
    ''' Shipments Ship Until Date Filter
    ''' </summary>
    Public Property ShipmentUntil As Date?

End Class

Public Class PartsShipmentGetResponse

    Public Property PartsShipments As List(Of PartsShipment)

End Class
