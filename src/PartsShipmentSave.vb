' Request that carries one parts shipment to be saved and is answered with a Confirmation.
Imports VELVATIX.Common.ServiceModel
Imports ServiceStack.ServiceHost

<Restrict(VisibilityTo:=EndpointAttributes.None)>
Public Class PartsShipmentSave
    Implements IReturn(Of Confirmation)

    Public Sub New()
        ' Starts with an empty shipment, so the property is not Nothing until a caller replaces
        ' it.
        PartsShipmentInfo = New PartsShipment
    End Sub

    Public Property PartsShipmentInfo As PartsShipment

End Class
