''' <summary>
''' Holds the inputs and computed figures of a lease deal: capitalized cost and its taxes, residual,
''' mileage, rate, payment and amounts due at signing. Every member defaults to zero, an empty
''' string, False or a new empty list, so a fresh instance is usable before anything fills it, and
''' nothing here ties one value to another.
''' </summary>
Public Class DealLeaseScenario
  Public Property MSRP As Decimal = 0
  Public Property CapTaxes As List(Of DealTax) = New List(Of DealTax)
  ''' <summary>
  ''' A separate list from CapTaxes; nothing here keeps the two in step or matches entries by Name.
  ''' </summary>
  Public Property CapSettings As List(Of DealLeaseCapTaxSetting) = New List(Of DealLeaseCapTaxSetting)
  Public Property CapCost As Decimal = 0
  Public Property CashOnDelivery As Decimal = 0
  Public Property CapReduction As Decimal = 0
  Public Property NetLease As Decimal = 0
  Public Property ResidualPercent As Decimal = 0
  Public Property ResidualAmount As Decimal = 0
  Public Property InceptionMilesAllowed As Integer = 0
  Public Property InceptionMileageRate As Decimal = 0
  ''' <summary>
  ''' Has no initializer, so it starts as False like any Boolean.
  ''' </summary>
  Public Property InceptionMileageIncluded As Boolean
  Public Property MileageCategory As String = ""
  Public Property MileageAllowed As Integer = 0
  Public Property MileageExpected As Integer = 0
  Public Property MileageRate As Decimal = 0
  Public Property ExcessMileageRate As Decimal = 0
  Public Property MileageCharges As Decimal = 0
  Public Property ResidualNet As Decimal = 0
  Public Property ResidualAdjustment As Decimal = 0
  Public Property Depreciation As Decimal = 0
  Public Property Bank As String = ""
  Public Property BankInfo As DealBankInfo = New DealBankInfo
  Public Property LeaseCalculationModel As String = ""
  Public Property Rate As Decimal = 0
  Public Property EffectiveRate As Decimal = 0
  Public Property PaymentsPerYear As Integer = 0
  Public Property PaymentTerm As Integer = 0
  Public Property PaymentTermMonths As Integer = 0
  Public Property AmortizationTerm As Integer = 0
  Public Property PaymentBase As Decimal = 0
  ''' <summary>
  ''' Each tax list gets its own New instance, so adding to PaymentTaxes never changes CapTaxes or
  ''' UpfrontTaxes.
  ''' </summary>
  Public Property PaymentTaxes As List(Of DealTax) = New List(Of DealTax)
  Public Property Payment As Decimal = 0
  Public Property UpfrontTaxes As List(Of DealTax) = New List(Of DealTax)
  Public Property SecurityDeposit As Decimal = 0
  Public Property DriveOffLease As Decimal = 0
  Public Property PayableOnDelivery As Decimal = 0
  Public Property Term As Integer = 0
  Public Property FinanceCharges As Decimal = 0
  Public Property TotalPayments As Decimal = 0
  Public Property MoneyFactor As Decimal = 0
  ''' <summary>
  ''' Obsolete like the finance APR and stored independently, so setting Rate leaves this value
  ''' unchanged.
  ''' </summary>
  <Obsolete("Replaced by the Rate property")> Public Property APR As Decimal = 0
End Class
