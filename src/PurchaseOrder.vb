' Holds one purchase order's header, totals, lines and shipping address, and builds a lowercase
' composite Id from serial number and order number.
Imports ServiceStack

Public Class PurchaseOrder
    Public ReadOnly Property Id As String
        Get
            ' The part after the slash is the legacy integer only when PONumber is empty and that
            ' integer is positive; otherwise it is PONumber lowercased. For example, serial "ABC"
            ' with PONumber "" and number 42 gives "abc/42", and with PONumber "PO-7" gives
            ' "abc/po-7".
            Return SerialNumber?.ToLower + "/" + If(String.IsNullOrEmpty(PONumber) AndAlso PurchaseOrderNumber > 0, PurchaseOrderNumber.ToString, PONumber.ToLower)
        End Get
    End Property
    Public Property SerialNumber As String
    Public Property PurchaseOrderID As Guid
    <Obsolete("This property is Obselete. Please use PONumber")>
    Public Property PurchaseOrderNumber As Integer
    Public Property ContactRef As Guid
    Public Property Department As String
    Public Property Reference As String
    Public Property ShippingMethod As String
    Public Property Comments As String
    Public Property DateOpened As DateTime
    Public Property DateClosed As Date?
    Public Property Status As String
    Public Property Summary As PurchaseOrderSummary = New PurchaseOrderSummary
    ''' <summary>
    ''' The list holds ServiceModel.PurchaseOrderLine items, not the local PurchaseOrderLine class.
    ''' </summary>
    Public Property Lines As List(Of ServiceModel.PurchaseOrderLine) = New List(Of ServiceModel.PurchaseOrderLine)
    Public Property ShippingAddress As PurchaseOrderShippingAddress = New PurchaseOrderShippingAddress
    Public Property LastUpdate As DateTime
    ''' <summary>
    ''' The empty default lets Id fall back to the legacy number until PONumber is set.
    ''' </summary>
    Public Property PONumber As String = String.Empty
End Class

Public Class PurchaseOrderLine
End Class

Public Class PurchaseOrderShippingAddress
End Class
