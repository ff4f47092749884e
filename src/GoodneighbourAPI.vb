''' <summary>
''' Hidden from metadata and carries no fields.
''' </summary>
<ServiceStack.ServiceHost.Restrict(VisibilityTo:=ServiceStack.ServiceHost.EndpointAttributes.None)>
Public Class PingProcess
    Implements ServiceStack.ServiceHost.IReturn(Of Confirmation)
End Class

''' <summary>
''' No Restrict attribute, so metadata lists it normally.
''' </summary>
Public Class OnlinePaymentChange
    Implements ServiceStack.ServiceHost.IReturn(Of Confirmation)
    Public Property SerialNumber() As String
    Public Property OnlinePayment() As OnlinePayment
End Class
