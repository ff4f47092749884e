''' <summary>
''' Carries one deal's header, pricing, contact and vehicle data as a single flat object with no
''' behavior of its own. The lists and nested objects created with New, such as the role, trade and
''' vehicle lists and the finance, lease, color and preference objects, exist on every fresh
''' instance, so callers can add to them without a null check. Most strings start empty, but a few
''' have no initializer and start as Nothing. Optional dates and flags use nullable types, so
''' Nothing marks a missing value.
''' </summary>
Public Class DealContactVehicle

    ''' <summary>
    ''' These four strings have no initializer, so they start as Nothing rather than "", and string
    ''' tests on them must allow for both.
    ''' </summary>
    Public Property DealSerialNumber As String
    Public Property DealId As Guid
    Public Property DealKey As String
    ''' <summary>
    ''' A plain Date cannot be empty, so an unset one holds Date.MinValue (1/1/0001), unlike the
    ''' nullable ContractDate.
    ''' </summary>
    Public Property DealCreationDate As Date
    Public Property DealStatus As String
    Public Property SystemStatus As String
    Public Property DealLastUpdate As Date
    Public Property DealSystemDeliveryDate As Date
    ''' <summary>
    ''' Each instance gets its own new list, so lists are never shared between deals.
    ''' </summary>
    Public Property DealUserRoles As New List(Of DealUserRole)
    Public Property DealType As String = ""
    Public Property ContractDate As Date?
    Public Property SaleType As String = ""
    ''' <summary>
    ''' Numeric fields default to 0, so an unset term, count or amount cannot be told apart from a
    ''' real zero.
    ''' </summary>
    Public Property PaymentTerm As Integer = 0
    Public Property PayementsPerYear As Integer = 0
    Public Property Price As Decimal = 0
    Public Property CashOnDelivery As Decimal = 0
    Public Property FinanceInfo As New DealFinanceScenario
    Public Property LeaseInfo As New DealLeaseScenario
    Public Property ContactId As Guid
    Public Property ContactCode As String = ""
    Public Property ContactLastName As String = ""
    Public Property ContactFirstName As String = ""
    Public Property ContactSalutation As String = ""
    Public Property ContactMiddleName As String = ""
    Public Property ContactContactName As String = ""
    ''' <summary>
    ''' Nothing means the flag was not supplied, while False means it was supplied as false.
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
    Public Property ContactPreferredContactMethods As New List(Of String)
    Public Property ContactCommunicationPreferences As New ContactCommunicationPreference
    Public Property ContactLanguage As String = ""
    ''' <summary>
    ''' Vehicles and Trades are separate from the flat Vehicle fields below, and this class copies
    ''' nothing between them.
    ''' </summary>
    Public Property Vehicles As New List(Of DealVehicle)
    Public Property Trades As New List(Of DealTrade)
    Public Property VehicleId As Guid
    Public Property VehicleStockNumber As String = ""
    Public Property VehicleVIN As String = ""
    Public Property VehicleLicenseNumber As String = ""
    Public Property VehicleStatus As String = ""
    Public Property VehicleModelNumber As String = ""
    Public Property VehicleMake As String = ""
    Public Property VehicleModel As String = ""
    Public Property VehicleTrim As String = ""
    Public Property VehicleType As String = ""
    Public Property VehicleYear As String = ""
    Public Property VehicleOdometer As Integer = 0
    Public Property VehicleExteriorColor As New VehicleColor
    Public Property VehicleInteriorColor As New VehicleColor
    Public Property VehicleEngine As String = ""
    Public Property VehicleCylinders As String = ""
    Public Property VehicleTransmission As String = ""
    ''' <summary>
    ''' Unlike its neighbors, VehicleFuel has no initializer and starts as Nothing.
    ''' </summary>
    Public Property VehicleFuel As String
    Public Property VehicleNotes As String = ""
    Public Property VehicleCriticalMemo As String = ""
    Public Property VehicleDriveWheel As String = ""
    Public Property VehicleWeight As Integer = 0
    Public Property VehicleIsCertified As Boolean?
    Public Property VehicleInServiceDate As Date?

End Class
