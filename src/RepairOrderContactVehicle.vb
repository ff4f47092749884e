''' <summary>
''' Holds one repair order together with its contact and its vehicle as a single flat object. It has
''' only properties and no methods, grouped by the RepairOrder, Contact and Vehicle prefixes. Most
''' contact and vehicle strings start as empty text, while most repair order strings and VehicleFuel
''' start as Nothing. Lists and summary objects are created for each new instance, but the loaner
''' and the alternate addresses are not.
''' </summary>
Public Class RepairOrderContactVehicle
    Public Property RepairOrderId As Guid
    Public Property SerialNumber As String
    Public Property RepairOrderNumber As Integer
    ''' <summary>
    ''' Starts as empty text, while RepairOrderNumber defaults to 0. The class does not keep the
    ''' text and numeric forms consistent.
    ''' </summary>
    Public Property RawRepairOrderNumber As String = String.Empty
    Public Property RepairOrderDateOpened As Date
    ''' <summary>
    ''' The nullable dates stay Nothing until set. RepairOrderDateOpened is not nullable, so it
    ''' defaults to the minimum Date value.
    ''' </summary>
    Public Property RepairOrderDateCashiered As Date?
    Public Property RepairOrderDatePromised As Date?
    Public Property RepairOrderCSR As String
    ''' <summary>
    ''' Any code that uses this property gets a compile-time warning. It is stored separately from
    ''' RepairOrderBookingUserRef, and nothing here keeps the two in sync.
    ''' </summary>
    <Obsolete("This field is being deprecated. Please use the new internal id 'RepairOrderBookingUserRef' instead of user editable id value. The values for this field can be found under EmployeeId of the Employee table.")>
    Public Property RepairOrderBookingUser As String
    Public Property RepairOrderBookingUserRef As Guid
    ''' <summary>
    ''' These references are independent of ContactId and VehicleId below. Setting one does not
    ''' update the other.
    ''' </summary>
    Public Property RepairOrderContactRef As Guid
    Public Property RepairOrderVehicleRef As Guid
    Public Property RepairOrderMileageIn As Integer
    Public Property RepairOrderMileageOut As Integer
    Public Property RepairOrderTag As String
    Public Property RepairOrderLocation As String
    Public Property RepairOrderIsWaiter As Boolean
    Public Property RepairOrderIsComeback As Boolean
    Public Property RepairOrderShop As String
    Public Property RepairOrderChargeType As String
    Public Property RepairOrderPurchaseOrderNumber As String
    Public Property RepairOrderTransportation As String
    Public Property RepairOrderStatus As String
    ''' <summary>
    ''' Each instance gets its own empty list, so callers can add to it without a null check. No
    ''' code here moves a request between this list and the pending, deferred or cancelled lists.
    ''' </summary>
    Public Property RepairOrderRequests As New List(Of RepairOrderRequest)
    ''' <summary>
    ''' The customer, warranty and internal summaries are three separate objects, so changing one
    ''' does not affect the others.
    ''' </summary>
    Public Property RepairOrderCustomerSummary As New RepairOrderSummary
    Public Property RepairOrderWarrantySummary As New RepairOrderSummary
    Public Property RepairOrderInternalSummary As New RepairOrderSummary
    ''' <summary>
    ''' Has no initializer, so it is Nothing until assigned and must be checked before use.
    ''' </summary>
    Public Property RepairOrderLoaner As RepairOrderLoaner
    Public Property RepairOrderMemo As String
    Public Property RepairOrderMemoCustomerCopy As Boolean
    Public Property RepairOrderAppointmentNumber As Integer
    ''' <summary>
    ''' Nullable, unlike RepairOrderAppointmentNumber, which reads 0 when no appointment is set.
    ''' </summary>
    Public Property RepairOrderAppointmentRef As Guid?
    Public Property RepairOrderLastUpdate As Date
    Public Property RepairOrderDateCustomerNotified As Date?
    ''' <summary>
    ''' Defaults to True rather than False, so a new instance reads as printed unless a caller
    ''' clears it.
    ''' </summary>
    Public Property RepairOrderIsHardCopyPrinted As Boolean = True
    Public Property RepairOrderPendingRequests As New List(Of RepairOrderRequest)
    Public Property RepairOrderDeferredRequests As New List(Of RepairOrderRequest)
    Public Property RepairOrderCancelledRequests As New List(Of RepairOrderRequest)
    Public Property RepairOrderTodayPhoneNumber As String
    Public Property RepairOrderVINInquiryPerformed As Boolean = False
    Public Property RepairOrderDateVehicleCompleted As Date?
    Public Property RepairOrderAlternateStartAddress As AlternateAddress = Nothing
    Public Property RepairOrderAlternateEndAddress As AlternateAddress = Nothing
    Public Property ContactId As Guid
    Public Property ContactCode As String = ""
    Public Property ContactLastName As String = ""
    Public Property ContactFirstName As String = ""
    Public Property ContactSalutation As String = ""
    Public Property ContactMiddleName As String = ""
    Public Property ContactContactName As String = ""
    ''' <summary>
    ''' The nullable Booleans have three states. Nothing means the value was never set, which is
    ''' different from False.
    ''' </summary>
    Public Property ContactIsInactive As Boolean?
    Public Property ContactIsBusiness As Boolean?
    Public Property ContactApartmentNumber As String = ""
    Public Property ContactAddress As String = ""
    Public Property ContactCity As String = ""
    Public Property ContactCounty As String = ""
    Public Property ContactState As String = ""
    Public Property ContactZipCode As String = ""
    Public Property ContactBusinessPhone As String = ""
    Public Property ContactHomePhone As String = ""
    Public Property ContactCellPhone As String = ""
    Public Property ContactFaxNumber As String = ""
    Public Property ContactEmailAddress As String = ""
    Public Property ContactNotes As String = ""
    Public Property ContactCriticalMemo As String = ""
    Public Property ContactBirthDate As Date?
    Public Property ContactGender As String = ""
    Public Property ContactDriverLicense As String = ""
    ''' <summary>
    ''' Starts as an empty list for each instance.
    ''' </summary>
    Public Property ContactPreferredContactMethods As New List(Of String)
    Public Property ContactCommunicationPreferences As New ContactCommunicationPreference
    Public Property ContactRepairOrderRequiresPO As Boolean?
    Public Property VehicleId As Guid
    Public Property VehicleStockNumber As String = ""
    Public Property VehicleVIN As String = ""
    Public Property VehicleLicenseNumber As String = ""
    Public Property VehicleFleetNumber As String = ""
    Public Property VehicleStatus As String = ""
    Public Property VehicleModelNumber As String = ""
    Public Property VehicleMake As String = ""
    Public Property VehicleModel As String = ""
    Public Property VehicleTrim As String = ""
    Public Property VehicleType As String = ""
    ''' <summary>
    ''' Stored as text, so year comparisons are string comparisons unless the caller converts the
    ''' value.
    ''' </summary>
    Public Property VehicleYear As String = ""
    Public Property VehicleOdometer As Integer = 0
    Public Property VehicleExteriorColor As New VehicleColor
    Public Property VehicleInteriorColor As New VehicleColor
    Public Property VehicleEngine As String = ""
    Public Property VehicleCylinders As String = ""
    Public Property VehicleTransmission As String = ""
    ''' <summary>
    ''' Unlike its neighbours, this has no initializer, so it is Nothing rather than empty text.
    ''' </summary>
    Public Property VehicleFuel As String
    Public Property VehicleInServiceDate As Date?
    Public Property VehicleLastServiceDate As Date?
    ''' <summary>
    ''' Defaults to 0, the same as VehicleOdometer, so a fresh instance cannot tell "no mileage
    ''' recorded" from zero.
    ''' </summary>
    Public Property VehicleLastServiceMileage As Integer = 0
    Public Property VehicleNotes As String = ""
    Public Property VehicleCriticalMemo As String = ""

End Class
