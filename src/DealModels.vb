Public Class ContractValidationFile
  Public Property FileName As String
  Public Property Description As String
  Public Property Notes As String
  Public Property Data As Byte()
End Class

Public Class ContractValidationField
  Public Property Key As String
  Public Property Value As String
End Class

Public Class CustomField
  Public Property Key As String
  Public Property Value As String
  Public Property Type As String
End Class

''' <summary>
''' Every collection and scenario member starts as an empty instance on a new Deal, so code can add
''' to them without creating them first.
''' </summary>
Public Class Deal
  Public ReadOnly Property Id As String
    Get
      ' Id starts with "/" when SerialNumber is Nothing, so SerialNumber must be set first. Both
      ' parts are lowercased, so serial "Lot7" yields "lot7/" followed by the lowercase Guid text,
      ' whatever case the serial arrived in.
      Return SerialNumber?.ToLower + "/" + DealId.ToString.ToLower
    End Get
  End Property
  Public Property DealId As Guid
  Public Property SerialNumber As String
  Public Property DealKey As String = ""
  Public Property DealType As String = ""
  Public Property UserRoles As New List(Of DealUserRole)
  ''' <summary>
  ''' CreationDate and LastUpdate are DateTime, unlike the nullable milestone dates, so they always
  ''' hold a value.
  ''' </summary>
  Public Property CreationDate As DateTime 'Immutable: Date record was created in the PartnerHub DB
  Public Property ContractDate As Date? 'Mutable: Date in which the Deal was contracted
  Public Property PaymentDate As Date? 'Mutable: Date in which the Deal was paid
  Public Property DeliveryDate As Date? 'Mutable: Date in which the Deal was delivered
  Public Property SystemDeliveryDate As Date? 'Mutable: Date that the Deal is designated in PartnerHub as completed and delivered
  Public Property SoldDate As Date? 'Mutable: Date that the Deal is designated as Sold in PartnerHub
  Public Property DeliveryStepsCompleted As New List(Of String) 'Mutable: Status field, names of completed delivery steps
  Public Property Conditions As String = "" 'Mutable: Additional considerations and market rules for completing a deal
  Public Property Status As String = ""
  Public Property SaleType As String = ""
  Public Property TaxCode As String = ""
  Public Property Notes As String = ""
  Public Property AmortizationTerm As Integer = 0
  Public Property PaymentTerm As Integer = 0
  Public Property PaymentTermMonths As Integer = 0
  Public Property PaymentsPerYear As Integer = 0
  Public Property Price As Decimal = 0
  Public Property BuyerRef As Guid
  Public Property CoBuyerRefs As New List(Of Guid)
  Public Property LastUpdate As DateTime 'Immutable: Date of last update (LastUpdate)
  Public Property Fees As New List(Of DealFee)
  Public Property Accessories As New List(Of DealAccessory)
  Public Property Warranties As New List(Of DealWarranty)
  Public Property Protections As New List(Of DealProtection)
  Public Property Insurance As New List(Of DealInsurance)
  Public Property Trades As New List(Of DealTrade)
  Public Property Rebates As New List(Of DealRebate)

  Public Property Allowances As New List(Of DealAllowance)
  Public Property BackEndAllowances As New List(Of DealAllowance)
  Public Property Adjustments As New List(Of DealVehicleAdjustment)

  Public Property Vehicles As New List(Of DealVehicle)

  Public Property VehicleInsurance As New DealVehicleInsurance

  Public Property CashInfo As New DealCashScenario
  Public Property FinanceInfo As New DealFinanceScenario
  Public Property LeaseInfo As New DealLeaseScenario

  Public Property Gross As New DealGross
  ''' <summary>
  ''' ProspectRef is nullable, so "no prospect" is Nothing. BuyerRef is not, so an unset buyer still
  ''' carries a Guid value.
  ''' </summary>
  Public Property ProspectRef As Guid?
  Public Property DealTags As New List(Of DealTagInfo)
  Public Property LeadRef As String = ""
  Public Property LeadSource As String = ""
  Public Property LeadType As String = ""
  Public Property ProspectType As String = ""
  Public Property StatusInfo As New List(Of DealStatus)
  Public Property SystemStatus As String = ""
  Public Property DealInterestType As String = ""

  Public Property DealCommissions As Decimal = 0
  Public Property DealActivityInfo As New List(Of DealActivity)

  ''' <summary>
  ''' These members are still kept in the contract. New code should read the per-scenario values
  ''' named in the attribute.
  ''' </summary>
  <Obsolete("Please use FinanceInfo.CashOnDelivery, LeaseInfo.CashOnDelivery, or CashInfo.DueOnDelivery")>
  Public Property CashOnDelivery As Decimal = 0

  <Obsolete("Please use FinanceInfo.APR or LeaseInfo.APR")>
  Public Property APR As Decimal = 0
End Class

Public Class DealVehicle
  Public Property VehicleRef As Guid
  Public Property StockNumber As String = ""
  Public Property VIN As String = ""
  Public Property IsNewVehicle As Boolean
  Public Property SaleOdometer As Integer
  Public Property Cost As Decimal = 0
End Class

Public Class DealUserRole
  Public Property EmployeeRef As Guid
  Public Property Name As String = ""
  ''' <summary>
  ''' A role added without setting Primary counts as primary.
  ''' </summary>
  Public Property Primary As Boolean = True
  Public Property Role As String = ""
End Class

Public Class DealFee
  Public Property Name As String = ""
  Public Property Amount As Decimal = 0
  ''' <summary>
  ''' Nothing means capitalization was not specified, which is kept apart from an explicit False.
  ''' </summary>
  Public Property Capitalized As Boolean? = Nothing
  Public Property Cost As Decimal = 0
  Public Property GrossType As String = String.Empty
  Public Property OEMType As String = ""
End Class

Public Class DealTagInfo
End Class
