' Query message for a ServiceStack service that is typed to return
' RepairOrderContactVehicleGetResponse and holds filter values for repair orders, contacts and
' vehicles, with paired since/until date bounds.
Imports ServiceStack.ServiceHost

Public Class RepairOrderContactVehicleGet
    Implements IReturn(Of RepairOrderContactVehicleGetResponse)

    Public Property SerialNumber As String

    ''' <summary>
    ''' The text and Guid filters start as String.Empty and Guid.Empty, not Nothing.
    ''' </summary>
    Public Property RepairOrderId As Guid = Guid.Empty

    Public Property RepairOrderNumber As String = String.Empty

    Public Property RawRepairOrderNumber As String = String.Empty

    Public Property Tag As String = String.Empty

    Public Property ContactRef As Guid = Guid.Empty

    ''' <summary>
    ''' The list filters have no initializer and stay Nothing until assigned.
    ''' </summary>
    Public Property ContactRefList As List(Of Guid)

    Public Property ContactLastName As String = String.Empty

    Public Property VehicleRef As Guid = Guid.Empty

    Public Property VehicleRefList As List(Of Guid)

    Public Property VehicleVIN As String = String.Empty

    Public Property VehicleLicense As String = String.Empty

    Public Property Status As String = String.Empty

    ''' <summary>
    ''' These are nullable, so Nothing marks an unset bound.
    ''' </summary>
    Public Property CashieredSince As Date?

    Public Property CashieredUntil As Date?

    Public Property OpenDateSince As Date?

    Public Property OpenDateUntil As Date?

    Public Property ModifiedSince As Date?

    Public Property ModifiedUntil As Date?

    Public Property Shop As String = String.Empty

End Class
