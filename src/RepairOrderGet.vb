''' <summary>
''' Repair order query filters answered with a RepairOrderGetResponse. RepairOrderId has no
''' access modifier but is still Public, the VB default for properties.
''' </summary>
Public Class RepairOrderGet
    Implements IReturn(Of RepairOrderGetResponse)

    ''' <summary>
    ''' Single-value filters default to Guid.Empty or empty strings, while SerialNumber, both
    ''' reference lists and all date bounds stay Nothing.
    ''' </summary>
    Public Sub New()
        RepairOrderId = Guid.Empty
        RepairOrderNumber = String.Empty
        RawRepairOrderNumber = String.Empty
        Tag = String.Empty
        ContactRef = Guid.Empty
        VehicleRef = Guid.Empty
        Status = String.Empty
        Shop = String.Empty
    End Sub

    ''' <summary>
    ''' Serial Number implies from which repair orders are to be queried.
    ''' </summary>
    Public Property SerialNumber As String

    ''' <summary>
    ''' Primary Key of the Repair Order
    ''' </summary>
    ''' <remarks>This parameter is used only for this id</remarks>
    Property RepairOrderId As Guid

    ''' <summary>
    ''' Human readable Number
    ''' </summary>
    Public Property RepairOrderNumber As String

    ''' <summary>
    ''' Raw Repair Order Number from where it is generated.
    ''' </summary>
    Public Property RawRepairOrderNumber As String

    ''' <summary>
    ''' Content Owner System of the Repair Order
    ''' </summary>
    Public Property Tag As String

    ''' <summary>
    ''' Contact Information of the Repair Orders customer Base
    ''' </summary>
    Public Property ContactRef As Guid
    ''' <summary>
    ''' Not initialized, so a client that omits it sends Nothing, separate from the single
    ''' ContactRef.
    ''' </summary>
    Public Property ContactRefList As List(Of Guid)

    ''' <summary>
    ''' Vehicle against which the Repair Order is created
    ''' </summary>
    Public Property VehicleRef As Guid
    Public Property VehicleRefList As List(Of Guid)

    ''' <summary>
    ''' Last snapshot of the repair order Status
    ''' </summary>
    ''' <remarks>
    ''' Repair Order on various stages of completion goes through multiple Cashieredes. 
    ''' This field flags the last stage of its completion.
    ''' </remarks>
    Public Property Status As String

    ''' <summary>
    ''' Each Since and Until pair is a nullable range, and Nothing leaves that bound unset.
    ''' </summary>
    Public Property CashieredSince As Date?
    Public Property CashieredUntil As Date?

    Public Property OpenDateSince As Date?
    Public Property OpenDateUntil As Date?

    Public Property ModifiedSince As Date?
    Public Property ModifiedUntil As Date?

    Public Property Shop As String

End Class

Public Class RepairOrderGetResponse

    Public Property RepairOrders As List(Of RepairOrder)

End Class
