' Holds a parts invoice as plain data: a header with identity, status and dates, part lines, a
' money summary with coupons, and a shipping address. The constructors create the lists and child
' objects, so a new invoice can take lines and coupons straight away, while a line's single coupon
' stays Nothing. No member computes totals or checks lines, and Id only joins the serial number
' and the invoice GUID.
Imports ServiceStack

Public Class PartsInvoice

    Public Sub New()
        PartLines = New List(Of PartsInvoicePartsLine)()
        Summary = New PartsInvoiceSummary()
        ShippingAddress = New PartsInvoiceShippingAddress()
    End Sub

    ''' <summary>
    ''' The key uses InvoiceId, not InvoiceNumber. For example, serial "SN01" gives "sn01/"
    ''' followed by the lower-case GUID. SerialNumber is not set here, so Id starts with "/" until it
    ''' is assigned.
    ''' </summary>
    Public ReadOnly Property Id As String
        Get
            Return SerialNumber?.ToLower() + "/" + InvoiceId.ToString().ToLower()
        End Get
    End Property

    Public Property InvoiceId As Guid
    Public Property SerialNumber As String
    ''' <summary>
    ''' Nothing here derives InvoiceNumber from RawPartsInvoiceNumber or the reverse, so the two are
    ''' set separately.
    ''' </summary>
    Public Property InvoiceNumber As Integer
    Public Property RawPartsInvoiceNumber As String
    Public Property ContactRef As Guid
    Public Property Reference As String
    Public Property PurchaseOrderNumber As String
    Public Property ChargeType As String
    Public Property Status As String
    Public Property DateOpened As Date
    ''' <summary>
    ''' This date is nullable, so an invoice that has not been cashiered can hold Nothing;
    ''' DateOpened is not nullable and reads as Date.MinValue until it is set.
    ''' </summary>
    Public Property DateCashiered As Date?
    Public Property PartLines As List(Of PartsInvoicePartsLine)
    Public Property Summary As PartsInvoiceSummary
    Public Property ShippingAddress As PartsInvoiceShippingAddress
    Public Property QuoteReference As Guid?
    Public Property LastUpdate As Date
    Public Property Memo As String

End Class

Public Class PartsInvoicePartsLine

    Public Sub New()
        CSRRef = Guid.Empty
    End Sub

    <Obsolete("This field is being deprecated. Please use the new internal id 'CSRRef' instead of user editable id value. The values for this field can be found under EmployeeId of the Employee table.")>
    Public Property CSR As String
    Public Property CSRRef As Guid
    Public Property PartRef As Guid
    Public Property PartNumber As String
    Public Property PartDescription As String
    Public Property Requested As Decimal
    Public Property Shipped As Decimal
    Public Property Ordered As Decimal
    Public Property PriceCode As String
    Public Property Cost As Decimal
    Public Property UnitPrice As Decimal
    ''' <summary>
    ''' The value is stored as given; nothing here multiplies UnitPrice by a quantity to fill it.
    ''' </summary>
    Public Property ExtendedPrice As Decimal
    Public Property NoHistory As Boolean
    Public Property MSRP As Decimal
    Public Property Comment As String
    Public Property IsPartsKit As Boolean
    Public Property PartsKitName As String
    Public Property PartMaster As String
    Public Property Manufacturer As String
    Public Property BIN As String
    Public Property IsTransferred As Boolean
    Public Property IsPickTicketPrinted As Boolean
    Public Property SpecialOrderRef As Guid
    Public Property DateAdded As Date
    ''' <summary>
    ''' The constructor does not create this coupon, unlike Summary.InvoiceCoupons, so it is Nothing
    ''' until it is assigned.
    ''' </summary>
    Public Property PartLineCoupon As PartCoupon

End Class

Public Class PartsInvoiceSummary

    Public Sub New()
        Me.InvoiceCoupons = New List(Of PartCoupon)()
    End Sub

    Public Property Discount As Decimal
    Public Property InvoiceCoupons As List(Of PartCoupon)
    Public Property Sales As Decimal
    Public Property Tax1 As Decimal
    Public Property Tax2 As Decimal
    ''' <summary>
    ''' The total is stored as given, not summed from Sales, the taxes, Freight and RestockingFee,
    ''' so changing one of those leaves it as it was.
    ''' </summary>
    Public Property TotalInvoice As Decimal
    Public Property TaxExempt As Boolean
    Public Property Freight As Decimal
    Public Property RestockingFee As Decimal

End Class

Public Class PartCoupon

    Public Property CouponRef As Guid
    Public Property CouponCode As String
    Public Property Amount As Decimal

End Class

''' <summary>
''' The class has no properties, so an instance carries no address data.
''' </summary>
Public Class PartsInvoiceShippingAddress
End Class
