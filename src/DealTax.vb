''' <summary>
''' Plain data holders for a named tax line with its rate and amount, and for per-tax lease
''' capitalization flags.
''' </summary>
Public Class DealTax
  Public Property Name As String = ""
  Public Property Rate As Decimal = 0
  Public Property Amount As Decimal = 0
End Class

Public Class DealLeaseCapTaxSetting
  Public Property Name As String = ""
  Public Property Rate As Decimal = 0
  ''' <summary>
  ''' These flags have no initializers, so they start as False.
  ''' </summary>
  Public Property LeaseCapitalized As Boolean
  Public Property TradeCapitalized As Boolean
  Public Property RebateCapitalized As Boolean
  Public Property CodCapitalized As Boolean
End Class
