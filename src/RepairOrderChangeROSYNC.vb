' Request to change a repair order, kept off the metadata listings. It starts with an empty
' RepairOrder and defaults to asynchronous.
Imports ServiceStack.ServiceHost

<Restrict(VisibilityTo:=EndpointAttributes.None)>
Public Class RepairOrderChangeROSYNC : Implements IReturn(Of Confirmation)
    Public Sub New()
        RepairOrderInfo = New RepairOrder
        IsAsynchronous = True
    End Sub

    Public Property RepairOrderInfo() As RepairOrder
    Public Property IsAsynchronous() As Boolean
    Public Property UserRequest() As String
End Class
