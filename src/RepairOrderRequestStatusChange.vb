' Request to change a repair-order request status, kept off the metadata listings. It starts with
' an empty RepairOrderRequestStatus and defaults to asynchronous.
Imports ServiceStack.ServiceHost

<Restrict(VisibilityTo:=EndpointAttributes.None)>
Public Class RepairOrderRequestStatusChange : Implements IReturn(Of Confirmation)
    Public Sub New()
        RepairOrderRequestStatusInfo = New RepairOrderRequestStatus
        IsAsynchronous = True
    End Sub

    Public Property RepairOrderRequestStatusInfo() As RepairOrderRequestStatus
    Public Property IsAsynchronous() As Boolean
    Public Property UserRequest() As String
End Class
