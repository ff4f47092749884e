''' <summary>
''' Holds the price, taxes, deposit, amount due on delivery and bank details of a cash deal.
''' </summary>
Public Class DealCashScenario
  Public Property MSRP As Decimal = 0
  Public Property Taxes As List(Of DealTax) = New List(Of DealTax)
  Public Property Deposit As Decimal = 0
  Public Property DueOnDelivery As Decimal = 0
  Public Property BankInfo As DealBankInfo = New DealBankInfo
End Class

Public Class DealBankInfo
End Class
