''' <summary>
''' Part price figures, each Decimal starting at zero; the lite pricing class keeps only the
''' original, list and cost prices.
''' </summary>
Public Class PartsInventoryPricing
	Property OriginalPrice As Decimal = 0
	Property ListPrice As Decimal = 0
	Property TradePrice As Decimal = 0
	Property ExchangePrice As Decimal = 0
	Property CostPrice As Decimal = 0
	Property JobberPrice As Decimal = 0
	Property FlatPrice As Decimal = 0
End Class

Public Class PartsInventoryLitePricing
	Property OriginalPrice As Decimal = 0
	Property ListPrice As Decimal = 0
	Property CostPrice As Decimal = 0
End Class
