' Manufacturer stocking guidance: levels, obsolete and managed flags, program text, and a list of
' key/value pairs that each instance creates empty.
Imports System.Collections.Generic

Public Class PartsInventoryManufacturerSuggestedStocking
	Property ManufacturerManaged As Boolean
	Property BestStockingLevel As Decimal
	Property ReOrderPoint As Decimal
	Property MaximumStockLevel As Decimal
	Property AdditionalInformation As String = ""
	Property ProgramType As String = ""
	Property ManufacturerObsolete As Boolean
	Property ManufacturerInfo() As New List(Of PartsInventoryManufacturerField)
End Class

Public Class PartsInventoryManufacturerField
	Property Key As String
	Property Value As String
End Class
