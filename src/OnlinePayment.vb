''' <summary>
''' Holds one online payment record. Amount and SurchargeAmount are Decimal, so currency values stay
''' exact. SourceIdRef and OnlinePaymentId are Guid identifiers. No property has a default value or
''' validation.
''' </summary>
Public Class OnlinePayment

	Public Property SerialNumber As String

	Public Property InvoiceReferenceString As String

	Public Property Amount As Decimal

	Public Property PaymentType As Integer

	Public Property PaymentDate As DateTime

	Public Property PaymentInfo As String

	Public Property Auth As String

       Public Property InvoiceType As String

       Public Property SourceIdRef As Guid

       Public Property TillId As Integer

       Public Property SurchargeAmount As Decimal

       Public Property OnlinePaymentId As Guid

   End Class
