''' <summary>
''' Holds one repair order as a plain data object: identifying numbers, GUID references to the
''' contact, vehicle and employees, dates (several with a UTC companion), mileage, status and
''' billing text, plus the order's requests. The requests are kept in four separate lists (Requests,
''' PendingRequests, DeferredRequests, CancelledRequests), alongside customer, warranty and internal
''' summaries. The constructor creates all of these collections and summaries, so callers can add to
''' them without null checks. Id builds a composite key from SerialNumber and RepairOrderId.
''' </summary>
Public Class RepairOrder
    ''' <summary>
    ''' SerialNumber, Loaner and the string fields not assigned here stay Nothing. Value-type fields
    ''' not assigned here take their defaults, such as Guid.Empty, 0 and False.
    ''' </summary>
    Public Sub New()
        CSRRef = Guid.Empty
        BookingUserRef = Guid.Empty
        Requests = New List(Of RepairOrderRequest)
        CustomerSummary = New RepairOrderSummary
        WarrantySummary = New RepairOrderSummary
        InternalSummary = New RepairOrderSummary
        ' A new order starts as already printed, so code creating an unprinted order must set this
        ' to False.
        IsHardCopyPrinted = True
        PendingRequests = New List(Of RepairOrderRequest)
        DeferredRequests = New List(Of RepairOrderRequest)
        CancelledRequests = New List(Of RepairOrderRequest)
        NotifyType = String.Empty
        VINInquiryPerformed = False
        SONote = String.Empty
        AlternateStartAddress = Nothing
        AlternateEndAddress = Nothing
    End Sub

    ''' <summary>
    ''' Id starts with "/" until SerialNumber is set, because the constructor leaves SerialNumber as
    ''' Nothing. Serial "AB12" with a given RepairOrderId yields "ab12/" followed by the lowercase
    ''' GUID.
    ''' </summary>
    Public ReadOnly Property Id As String
        Get
            Return Me.SerialNumber?.ToLower + "/" + Me.RepairOrderId.ToString.ToLower
        End Get
    End Property

    Public Property RepairOrderId As Guid

    Public Property SerialNumber As String

    Public Property RepairOrderNumber As Long

    Public Property RawRepairOrderNumber As String

    Public Property DateOpened As DateTime
    ''' <summary>
    ''' DateOpened is not nullable, so an unset value reads as DateTime.MinValue, while its UTC
    ''' companion reads as Nothing.
    ''' </summary>
    Public Property DateOpenedUTC As Nullable(Of DateTime)

    Public Property DateCashiered As Nullable(Of DateTime)
    Public Property DateCashieredUTC As Nullable(Of DateTime)

    Public Property DatePromised As Nullable(Of DateTime)
    Public Property DatePromisedUTC As Nullable(Of DateTime)

    Public Property DateVehicleCompleted As Nullable(Of DateTime)

    Public Property DateCustomerNotified As Nullable(Of DateTime)

    ''' <summary>
    ''' The Obsolete attribute makes the compiler warn at every use of CSR, steering callers to the
    ''' GUID reference.
    ''' </summary>
    <Obsolete("This field is being deprecated. Please use the new internal id 'CSRRef' instead of user editable id value. The values for this field can be found under EmployeeId of the Employee table.")>
    Public Property CSR As String

    ''' <summary>
    ''' Guid.Empty stands for no employee linked, matching the constructor's default.
    ''' </summary>
    Public Property CSRRef As Guid

    <Obsolete("This field is being deprecated. Please use the new internal id 'BookingUserRef' instead of user editable id value. The values for this field can be found under EmployeeId of the Employee table.")>
    Public Property BookingUser As String

    Public Property BookingUserRef As Guid

    Public Property ContactRef As Guid

    Public Property VehicleRef As Guid

    Public Property MileageIn As System.Int32

    Public Property MileageOut As System.Int32

    Public Property Tag As String

    Public Property Location As String

    Public Property IsWaiter As Boolean

    Public Property IsComeback As Boolean

    Public Property Shop As String

    Public Property ChargeType As String

    Public Property PurchaseOrderNumber As String

    Public Property Transportation As String

    Public Property Status As String

    Public Property Requests As List(Of RepairOrderRequest)

    Public Property CustomerSummary As RepairOrderSummary
    Public Property WarrantySummary As RepairOrderSummary
    Public Property InternalSummary As RepairOrderSummary

    Public Property Loaner As RepairOrderLoaner

    Public Property Memo As String
    Public Property MemoCustomerCopy As Boolean

    Public Property AppointmentNumber As System.Int32

    Public Property AppointmentRef As Nullable(Of System.Guid)

    Public Property LastUpdate As System.DateTime

    Public Property IsHardCopyPrinted As Boolean

    ''' <summary>
    ''' Each list is a separate instance from the constructor, so adding to one does not change the
    ''' others.
    ''' </summary>
    Public Property PendingRequests As List(Of RepairOrderRequest)
    Public Property DeferredRequests As List(Of RepairOrderRequest)

    Public Property CancelledRequests As List(Of RepairOrderRequest)

    Public Property Priority As Int32

    Public Property TodayPhoneNumber As String

    Public Property NotifyType As String

    ''' <summary>
    ''' Nullable allows a third state, Nothing, distinct from explicit True or False.
    ''' </summary>
    Public Property IncludeInternalPricing As Nullable(Of Boolean)

    Public Property VINInquiryPerformed As Boolean

    Public Property SONote As String

    ''' <summary>
    ''' Nothing here means no alternate address was given.
    ''' </summary>
    Public Property AlternateStartAddress As AlternateAddress

    Public Property AlternateEndAddress As AlternateAddress
End Class
