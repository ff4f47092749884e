' Holds a parts quote as plain data: a header with identity, status and dates, part lines, a
' shipping address and a money summary. The lines and the address are created inline, but Summary
' is not, so it is Nothing until assigned. Nothing here computes totals.
Imports System
Public Class PartsQuote

    ''' <summary>
    ''' Same key form as PartPriceCode.Id: lowercased SerialNumber, "/", then lowercased
    ''' QuoteID. It starts with "/" if SerialNumber is Nothing.
    ''' </summary>
    Public ReadOnly Property Id As String
        Get
            Return SerialNumber?.ToLower & "/" & QuoteID.ToString.ToLower
        End Get
    End Property

    Public Property QuoteID As Guid
    Public Property SerialNumber As String
    Public Property QuoteNumber As Integer
    ''' <summary>
    ''' QuoteNumber in its raw format, which is occasionally not numeric
    ''' </summary>
    Public Property RawPartsQuoteNumber As String
    Public Property ContactRef As Guid
    Public Property Reference As String
    Public Property Status As String
    ''' <summary>
    ''' All three dates are nullable, so an open quote with no close or expiry date holds Nothing
    ''' rather than Date.MinValue.
    ''' </summary>
    Public Property DateOpened As Date?
    Public Property DateClosed As Date?
    Public Property DateExpires As Date?
    Public Property PartLines As List(Of PartsQuotePartsLine) = New List(Of PartsQuotePartsLine)
    Public Property ShippingAddress As PartsQuoteShippingAddress = New PartsQuoteShippingAddress
    Public Property LastUpdate As Date
    Public Property Source As String
    Public Property PendingRequest As Boolean
    Public Property Memo As String
    ''' <summary>
    ''' Unlike PartLines and ShippingAddress, no initializer creates this summary, so code that
    ''' reads its totals must handle Nothing.
    ''' </summary>
    Public Property Summary As PartsQuoteSummary

End Class

Public Class PartsQuoteSummary

    Public Property Discount As Decimal
    Public Property Sales As Decimal
    Public Property Tax1 As Decimal
    Public Property Tax2 As Decimal
    ''' <summary>
    ''' The total is stored as given, not summed from Sales and the taxes.
    ''' </summary>
    Public Property TotalQuote As Decimal
    Public Property TaxExempt As Boolean

End Class

''' <summary>
''' A quote line keeps the pricing and quantity fields of an invoice line, but has no comment, kit,
''' bin or coupon fields.
''' </summary>
Public Class PartsQuotePartsLine

    <Obsolete("This field is being deprecated. Please use the new internal id 'CSRRef' instead of user editable id value. The values for this field can be found under EmployeeId of the Employee table.")>
    Public Property CSR As String

    ''' <summary>
    ''' Guid.Empty is already the default for a Guid, so this initializer only makes the unset value
    ''' explicit.
    ''' </summary>
    Public Property CSRRef As Guid = Guid.Empty
    Public Property PartRef As Guid
    Public Property PartNumber As String
    Public Property PartDescription As String
    Public Property Requested As Decimal
    Public Property Shipped As Decimal
    Public Property Ordered As Decimal
    Public Property PriceCode As String
    Public Property Cost As Decimal
    Public Property UnitPrice As Decimal
    Public Property ExtendedPrice As Decimal
    Public Property NoHistory As Boolean
    Public Property MSRP As Decimal
    Public Property PartMaster As String
    Public Property Manufacturer As String

End Class

Public Class PartsQuoteShippingAddress

    Public Property Name As String
    Public Property Address As String
    Public Property City As String
    Public Property Province As String
    Public Property PostalCode As String
    Public Property AdditionalInfo As String
    Public Property ShipVia As String

End Class
