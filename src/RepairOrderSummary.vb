''' <summary>
''' Carries a repair order's totals by category, from labour and parts through fees, discounts and
''' deductibles to subtotal, two taxes, invoice total and grand total, plus status and cashiered
''' date. Values are only stored; nothing here computes or checks how the totals relate.
''' </summary>
Public Class RepairOrderSummary
    Public Property Labour As Decimal
    Public Property Parts As Decimal
    Public Property OilGas As Decimal
    Public Property SubletTow As Decimal
    Public Property Misc As Decimal
    Public Property Environment As Decimal
    Public Property ShopSupplies As Decimal
    Public Property Freight As Decimal
    Public Property WarrantyDeductible As Decimal
    Public Property Discount As Decimal
    Public Property SubTotal As Decimal
    Public Property Tax1 As Decimal
    Public Property Tax2 As Decimal
    Public Property InvoiceTotal As Decimal
    Public Property CustomerDeductible As Decimal
    Public Property CustomerDeductibleBillableDescription As String
    Public Property GrandTotal As Decimal
    Public Property Status As String
    ''' <summary>
    ''' Nullable, so the summary can exist without a cashiered date.
    ''' </summary>
    Public Property DateCashiered As DateTime?
    Public Property LabourDiscount As Decimal
    Public Property PartDiscount As Decimal
    Public Property ServiceFeeTotal As Decimal
    Public Property OEMDiscount As Decimal
End Class
