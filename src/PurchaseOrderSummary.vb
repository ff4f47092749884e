''' <summary>
''' Holds a purchase order's money totals: subtotal, two tax amounts and total.
''' </summary>
Public Class PurchaseOrderSummary
    Public Property SubTotal As Decimal
    Public Property Tax1 As Decimal
    Public Property Tax2 As Decimal
    Public Property Total As Decimal
End Class
