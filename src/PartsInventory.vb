' Holds one inventory part record as a plain data object: identity, numbering, descriptive text,
' bin locations, status and dates, plus grouped sub-objects for pricing, stocking levels,
' manufacturer suggestions, on-hand and on-order quantities. Id is the only computed member, built
' from SerialNumber and PartId on each read. Each instance creates its own collections and
' sub-objects, so none of them start as Nothing. Most text fields start empty.
Imports System.Collections.Generic

Public Class PartsInventory
	Public ReadOnly Property Id As String
		Get
			' Derived on every read, so it follows SerialNumber and PartId. SerialNumber has
			' no default and must be set first, or Id starts with "/". Serial "AB12" gives "ab12/"
			' then the lowercase GUID.
			Return SerialNumber?.ToLower & "/" & PartId.ToString().ToLower()
		End Get
	End Property

	Property PartId As System.Guid
	''' <summary>
	''' Only the Id getter lowercases this value, so the stored SerialNumber keeps its original
	''' case.
	''' </summary>
	Property SerialNumber As String
	Property PartNumber As String
	Property StrippedNumber As String
	''' <summary>
	''' The empty-string defaults let readers use these text fields without a Nothing check unless a
	''' caller assigns Nothing.
	''' </summary>
	Property SupersessionPart As String = ""
	Property AlternateParts() As New List(Of String)
	Property Description As String = ""
	Property Comments As String = ""
	Property Bin1 As String = ""
	Property Bin2 As String = ""
	Property Group As String = ""
	Property [Class] As String = ""
	Property Source As String = ""
	Property Manufacturer As String = ""
	Property Supplier As String = ""
	Property PartMaster As String = ""
	Property Status As String = ""
	Property PackageQuantity As Integer = 0

	''' <summary>
	''' Each record gets its own nested objects, so a caller can set members such as
	''' Pricing.ListPrice straight away.
	''' </summary>
	Property Pricing As New PartsInventoryPricing()
	Property Stocking As New PartsInventoryStocking()
	Property ManufacturerSuggestedStocking As New PartsInventoryManufacturerSuggestedStocking()
	Property OnHand As New PartsInventoryOnHand()
	Property OnOrder As New PartsInventoryOnOrder()
	Property SalesHits() As New List(Of PartsInventorySalesHit)

	''' <summary>
	''' Nullable dates stay Nothing until set, which tells "never recorded" apart from a real date.
	''' </summary>
	Property LastReceipt As System.Nullable(Of DateTime)
	Property LastSale As System.Nullable(Of DateTime)
	Property EntryDate As System.Nullable(Of DateTime)
	''' <summary>
	''' LastUpdate is not nullable, so if it is never set it reads as DateTime.MinValue rather than
	''' Nothing.
	''' </summary>
	Property LastUpdate As DateTime
	Property LastOrderDate As System.Nullable(Of DateTime)
	Property LastPhysicalInventoryDate As System.Nullable(Of DateTime)

	Property LastReceiptedQuantity As Decimal = 0
	Property OrderQuantityReceivedMTD As Decimal = 0
	Property LastAdjusted As System.Nullable(Of DateTime)
	Property LastLostSale As System.Nullable(Of DateTime)
	Property LastClosedSaleDate As System.Nullable(Of DateTime)

	Property PerJobQuantity As Integer = 0
	''' <summary>
	''' Like SerialNumber, PartNumber and StrippedNumber, this has no default and starts as Nothing.
	''' </summary>
	Property ReturnCode As String

	Property CustomFields() As New List(Of CustomField)

	Property NextSupersessionPart As Nullable(Of System.Guid)
End Class

Public Class PartsInventorySalesHit
End Class
