''' <summary>
''' A part's stocking targets; each Decimal starts at zero.
''' </summary>
Public Class PartsInventoryStocking
	Property BestStockingLevel As Decimal
	Property Minimum As Decimal
	Property Maximum As Decimal
End Class
