''' <summary>
''' A reduced part record with identity, key text fields and stock figures; it reuses the OnHand and
''' OnOrder types but takes a three-price pricing type.
''' </summary>
Public Class PartsInventoryLite
	Property PartId As Guid
	Property PartNumber As String
	Property SupersessionPart As String = ""
	Property Description As String = ""
	Property Bin1 As String = ""
	Property Bin2 As String = ""
	Property Source As String = ""
	Property Supplier As String = ""
	Property Status As String = ""

	Property Pricing As New PartsInventoryLitePricing
	Property OnHand As New PartsInventoryOnHand
	Property OnOrder As New PartsInventoryOnOrder

	Property NextSupersessionPart As Nullable(Of System.Guid)
End Class
