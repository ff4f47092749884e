''' <summary>
''' Holds order detail text and its invoice date; Id joins the lowercased serial number with the
''' VIN, whose case is kept.
''' </summary>
Public Class OrderNotes

    Public ReadOnly Property Id As String
        Get
            Return SerialNumber?.ToLower & "/" & VIN
        End Get
    End Property

    Public Property VIN As String
    Public Property SerialNumber As String
    Public Property OrderDetail As String = ""
    Public Property OrderInvoiceDate As DateTime

End Class 'OrderNotes
