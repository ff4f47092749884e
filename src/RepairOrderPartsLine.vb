''' <summary>
''' Holds one parts line of a repair order as a plain data object with no behavior of its own: the
''' part, quantities, pricing, tax, discount, serial numbers and picking and transfer flags.
''' RepairOrderRequest keeps instances of it in two separate lists, PartLines and PartRequestLines.
''' </summary>
Public Class RepairOrderPartsLine
    ''' <summary>
    ''' Guid is a structure, so this is Guid.Empty until assigned.
    ''' </summary>
    Public Property RepairOrderPartsLineRef As Guid
    Public Property RepairOrderPartsLineId As Integer = 0

    ''' <summary>
    ''' Any code that uses CSR is flagged as obsolete. CSRRef replaces it, and this class does not
    ''' keep the two in sync.
    ''' </summary>
    <Obsolete("This field is being deprecated. Please use the new internal id 'CSRRef' instead of user editable id value. The values for this field can be found under EmployeeId of the Employee table.")>
    Public Property CSR As String

    ''' <summary>
    ''' Guid.Empty means no CSR is assigned.
    ''' </summary>
    Public Property CSRRef As Guid = System.Guid.Empty
    Public Property PartRef As Guid
    Public Property PartNumber As String
    Public Property PartDescription As String
    ''' <summary>
    ''' Requested, Shipped and Ordered are independent decimals. Nothing here relates them, and
    ''' fractional quantities are allowed.
    ''' </summary>
    Public Property Requested As Decimal
    Public Property Shipped As Decimal
    Public Property Ordered As Decimal
    Public Property PriceCode As String
    Public Property Cost As Decimal
    Public Property UnitPrice As Decimal
    Public Property ExtendedPrice As Decimal
    Public Property NoHistory As Boolean
    Public Property Tax1 As Decimal
    Public Property Tax2 As Decimal
    Public Property Discount As Decimal
    Public Property OriginalSerialNumber As String
    Public Property ReplacementSerialNumber As String
    Public Property IsPartsKit As Boolean
    Public Property PartsKitName As String
    Public Property Comment As String
    ''' <summary>
    ''' Stored as text, not as a decimal amount.
    ''' </summary>
    Public Property PriceOverride As String

    Public Property GMItemId As String
    Public Property BIN As String
    ''' <summary>
    ''' New lines start as Inquiry unless the caller sets another type.
    ''' </summary>
    Public Property PartsRequestType As PartsRequestType = ServiceModel.PartsRequestType.Inquiry
    Public Property IsTransferred As Boolean
    Public Property IsPickTicketPrinted As Boolean
    ''' <summary>
    ''' Guid.Empty until set, since no initializer is given.
    ''' </summary>
    Public Property SpecialOrderRef As Guid

End Class
