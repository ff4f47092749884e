''' <summary>
''' Records a lost sale of one part, with its quantity, reason and source, under a lowercased
''' serial/LostSaleId key.
''' </summary>
Public Class LostSale
  Public ReadOnly Property Id As String
    Get
      Return SerialNumber?.ToLower & "/" & LostSaleId.ToString.ToLower
    End Get
  End Property
  Public Property LostSaleId As Guid
  Public Property SerialNumber As String
  Public Property PartRef As Guid
  Public Property PartNumber As String
  ''' <summary>
  ''' The brackets are needed because Date is a VB keyword.
  ''' </summary>
  Public Property [Date] As Date
  Public Property Reason As String
  Public Property Quantity As Decimal
  Public Property Comments As String
  Public Property SourceType As String
End Class
