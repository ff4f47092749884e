''' <summary>
''' A part's quantity breakdown; each Decimal starts at zero.
''' </summary>
Public Class PartsInventoryOnHand
	Property Total As Decimal
	Property Allocated As Decimal
	Property Available As Decimal
	Property OpenWork As Decimal
End Class
