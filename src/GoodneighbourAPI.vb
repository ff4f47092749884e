''' <summary>
''' Declares two request types that return a Confirmation: an empty ping and an online-payment
''' change keyed by serial number.
''' </summary>
<Restrict(VisibilityTo:=EndpointAttributes.None)>
Public Class PingProcess
    Implements IReturn(Of Confirmation)
End Class

Public Class OnlinePaymentChange
    Implements IReturn(Of Confirmation)
    Public Property SerialNumber() As String
    Public Property OnlinePayment() As OnlinePayment
End Class
