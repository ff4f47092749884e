' ServiceStack request returning an Integer count, filtered by serial number, status list and
' sales rep.
Imports ServiceStack.ServiceHost

<Restrict(VisibilityTo:=EndpointAttributes.None)>
Public Class DealCountGet
    Implements IReturn(Of Integer)

    Public Property SerialNumber As String
    Public Property StatusList As List(Of String)
    Public Property DealSalesRep As Guid = Guid.Empty

End Class
