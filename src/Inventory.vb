' Defines a vehicle's inventory record as one mutable data class, with a small color type used for
' its exterior and interior colors. The record has no behavior beyond the computed Id, which is
' rebuilt from SerialNumber and VehicleId on every read, so it is never stored or cached. Most
' string, decimal, list and nested-object properties start with a value, so a new Vehicle reads
' them as empty rather than Nothing. Properties without an initializer keep the language default.
Imports System.Collections.Generic

Public Class Vehicle
    'Required
    Public ReadOnly Property Id As String
        Get
            ' Lowercases both parts so the key does not depend on case. A null SerialNumber
            ' leaves "/" first. Example: "AB12" with a Guid gives "ab12/"
            ' followed by the Guid text.
            Return Me.SerialNumber?.ToLower() + "/" + Me.VehicleId.ToString().ToLower()
        End Get
    End Property
    ''' <summary>
    ''' Id is built from this and SerialNumber on each read, so changing either one changes Id at
    ''' once.
    ''' </summary>
    Public Property VehicleId As Guid
    ''' <summary>
    ''' Unlike most strings here, this has no initializer, so it is Nothing until set.
    ''' </summary>
    Public Property SerialNumber As String
    Public Property StockNumber As String = ""
    Public Property VIN As String = ""
    Public Property LicenseNumber As String = ""
    Public Property FleetNumber As String = ""
    Public Property Status As String = ""
    Public Property OwnerRef As Guid = Guid.Empty
    Public Property ModelNumber As String = ""

    'VehicleDetails
    Public Property Make As String = ""
    Public Property Model As String = ""
    Public Property Trim As String = ""
    Public Property VehicleType As String = ""
    Public Property Year As String = ""
    Public Property Odometer As Integer = 0
    ''' <summary>
    ''' Each Vehicle creates its own VehicleColor instances, so editing one vehicle's colors never
    ''' touches another's.
    ''' </summary>
    Public Property ExteriorColor As VehicleColor = New VehicleColor()
    Public Property InteriorColor As VehicleColor = New VehicleColor()
    Public Property Engine As String = ""
    Public Property Cylinders As String = ""
    Public Property Transmission As String = ""
    Public Property DriveWheel As String = ""
    ''' <summary>
    ''' Fuel, SeatingCapacity and StyleRef also have no initializer and stay Nothing until assigned.
    ''' </summary>
    Public Property Fuel As String
    ''' <summary>
    ''' With no initializer, Weight and SalesDivision take the Integer default of 0.
    ''' </summary>
    Public Property Weight As Integer
    Public Property InServiceDate As Nullable(Of Date)
    Public Property LastServiceDate As Nullable(Of Date)
    Public Property LastServiceMileage As Integer = 0
    Public Property Lot As String = String.Empty
    Public Property LotDescription As String = String.Empty
    Public Property Category As String = ""
    ''' <summary>
    ''' A new list is created for each Vehicle, so callers can Add without a null check unless the
    ''' property is replaced with Nothing.
    ''' </summary>
    Public Property Options As New List(Of VehicleOption)
    Public Property Refurbishments As New List(Of VehicleRefurbishment)

    'Order
    Public Property Order As VehicleOrder = New VehicleOrder()
    Public Property MSR As Decimal = Decimal.Zero
    Public Property BaseMSR As Decimal = Decimal.Zero
    Public Property Retail As Decimal = Decimal.Zero
    Public Property DateReceived As Nullable(Of Date)
    Public Property InternetPrice As Decimal = Decimal.Zero
    Public Property Lotpack As Decimal = Decimal.Zero
    Public Property Holdback As Decimal = Decimal.Zero
    Public Property InternetNotes As String = ""
    Public Property Notes As String = ""
    Public Property CriticalMemo As String = ""

    ''' <summary>
    ''' Reading or writing IsCertified raises an obsolete warning that points to CertifiedStatus.
    ''' The two properties are not linked, so setting one leaves the other unchanged.
    ''' </summary>
    <Obsolete("Please Use Certified Status")>
    Public Property IsCertified As Nullable(Of Boolean)
    Public Property CertifiedStatus As String = String.Empty
    Public Property LastSaleDate As Nullable(Of Date)
    ''' <summary>
    ''' As a plain Date, this holds Date's minimum value when never set, while the nullable dates
    ''' stay Nothing.
    ''' </summary>
    Public Property LastUpdate As Date
    Public Property AppraisedValue As Decimal = Decimal.Zero
    Public Property Warranties As New List(Of VehicleWarranty)
    Public Property Freight As Decimal = Decimal.Zero
    Public Property Air As Decimal = Decimal.Zero
    Public Property Inventory As Decimal = Decimal.Zero
    ''' <summary>
    ''' Nothing here means unknown, which is distinct from False.
    ''' </summary>
    Public Property IsInactive As Nullable(Of Boolean)
    Public Property CustomFields As New List(Of CustomField)
    Public Property FloorPlanCode As String = ""
    Public Property FloorPlanAmount As Decimal = Decimal.Zero
    Public Property Insurance As New VehicleInsurance()

    Public Property Body As String = ""
    Public Property ShortVIN As String = ""

    Public Property AdditionalDrivers As New List(Of Guid)()
    Public Property OrderDetails As VehicleOrderDetails = New VehicleOrderDetails()
    Public Property PrimaryImageRef As Guid = Guid.Empty
    Public Property Hold As VehicleHold = New VehicleHold()
    Public Property SeatingCapacity As String
    Public Property DeliveryDate As Nullable(Of Date)
    Public Property WarrantyExpiry As Nullable(Of Date)
    Public Property IsConditionallySold As Nullable(Of Boolean)
    Public Property SalesDivision As Integer
    Public Property StyleRef As String
    Public Property TotalCost As Decimal = Decimal.Zero
    Public Property BlueBookValue As Decimal = Decimal.Zero
    Public Property VideoURL As String = ""
    Public Property ShowOnWeb As System.Nullable(Of Boolean)
    Public Property PDI As Decimal = Decimal.Zero
    Public Property Configuration As String = ""
    Public Property DisplayTrim As String = ""
    Public Property IsBuild As Boolean = False
    Public Property VehicleFees As New List(Of VehicleFeeDetails)
    ''' <summary>
    ''' This is stored separately and not summed from VehicleFees, so the two can disagree.
    ''' </summary>
    Public Property VehicleFeeTotal As Decimal?
    'New
    Public Property ListedPrice As Decimal?
End Class

''' <summary>
''' All three parts start as empty strings, so a default color reads as blank rather than Nothing.
''' </summary>
Public Class VehicleColor
    Public Property Code As String = ""
    Public Property Description As String = ""
    Public Property BaseColor As String = String.Empty
End Class
