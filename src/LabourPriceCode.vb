''' <summary>
''' Holds one labour price code per serial number: its hourly rate, markup, type, ledger account
''' codes, GST and PST flags (including for warranty deductibles) and active state.
''' </summary>
Public Class LabourPriceCode
  ''' <summary>
  ''' The empty body leaves every property at its type's default value until a caller or
  ''' deserializer sets it.
  ''' </summary>
  Public Sub New()

  End Sub
  ''' <summary>
  ''' Same key form as the other models: the lowercased serial, a slash, then the lowercased
  ''' LabourPriceCodeId. Starts with "/" if SerialNumber is Nothing.
  ''' </summary>
  Public ReadOnly Property Id As String
    Get
      ' Lowercasing the serial means serial numbers "Shop1" and "SHOP1" produce the same Id when
      ' their LabourPriceCodeId values match.
      Return SerialNumber?.ToLower & "/" & LabourPriceCodeId.ToString.ToLower
    End Get
  End Property
  Public Property SerialNumber As String
  Public Property LabourPriceCodeId As Guid
  Public Property Code As String
  Public Property PriceCodeRef As Guid
  Public Property Description As String
  Public Property HourlyRate As Decimal
  Public Property Type As Integer
  Public Property SalesAccount As String
  Public Property CostAccount As String
  Public Property WIPAccount As String
  Public Property GSTAccount As String
  Public Property PSTAccount As String
  Public Property Prompt As Boolean
  Public Property GST As Boolean
  Public Property PST As Boolean
  Public Property WarrantyReceivableAccount As String
  Public Property WarrantyDeductibleAccount As String
  Public Property WarrantyDeductibleGST As Boolean
  Public Property WarrantyDeductiblePST As Boolean
  Public Property WarrantyCustomerDeductibleAccount As String
  Public Property WarrantyCustomerDeductibleGST As Boolean
  Public Property WarrantyCustomerDeductiblePST As Boolean
  Public Property SystemDefault As Boolean
  Public Property UseShop As Boolean
  Public Property MarkUpFactor As Decimal
  Public Property MatrixCode As String
  Public Property IsInactive As Boolean
  Public Property LastUpdate As Date
End Class
