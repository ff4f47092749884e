''' <summary>
''' Plain holder for a financed deal's inputs and results, all defaulting to zero or empty; nothing
''' here computes or links the values.
''' </summary>
Public Class DealFinanceScenario
  Public Property MSRP As Decimal = 0
  Public Property Deposit As Decimal = 0
  Public Property CashOnDelivery As Decimal = 0
  Public Property Bank As String = ""
  Public Property BankInfo As DealBankInfo = New DealBankInfo
  Public Property Rate As Decimal = 0
  Public Property EffectiveRate As Decimal = 0
  Public Property PaymentsPerYear As Integer = 0
  Public Property PaymentTerm As Integer = 0
  Public Property PaymentTermMonths As Integer = 0
  Public Property AmortizationTerm As Integer = 0
  Public Property Balloon As Decimal = 0
  Public Property BalanceToFinance As Decimal = 0
  Public Property FinanceCharges As Decimal = 0
  Public Property TotalBalanceDue As Decimal = 0
  Public Property PaymentBase As Decimal = 0
  ''' <summary>
  ''' Starts empty, never Nothing, so tax lines can be added directly.
  ''' </summary>
  Public Property PaymentTaxes As List(Of DealTax) = New List(Of DealTax)
  Public Property Payment As Decimal = 0
  Public Property Term As Integer = 0

  ''' <summary>
  ''' The Obsolete attribute makes the compiler warn on any use; the value is stored apart from
  ''' Rate.
  ''' </summary>
  <Obsolete("Replaced by the Rate property")> Public Property APR As Decimal = 0
End Class
