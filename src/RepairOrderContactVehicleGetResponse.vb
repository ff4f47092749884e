''' <summary>
''' Reply to RepairOrderContactVehicleGet, whose Items list is Nothing until assigned.
''' </summary>
Public Class RepairOrderContactVehicleGetResponse

    Public Property Items As List(Of RepairOrderContactVehicle)

End Class
