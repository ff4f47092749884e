' Request DTO carrying deal lender setups as a byte array and as a typed object; ServiceStack
' answers it with a Confirmation.
Imports ServiceStack.ServiceHost

''' <summary>
''' VisibilityTo None keeps this request out of ServiceStack's metadata pages.
''' </summary>
<Restrict(VisibilityTo:=EndpointAttributes.None)>
Public Class DealLenderSetupsUpload
    Implements IReturn(Of Confirmation)

    Public Property MessageId As Integer = -1
    Public Property IsAsynchronous As Boolean = True
    Public Property SerialNumber As String = ""

    Public Property DealLenderSetupsInfo As Byte()
    Public Property DealLenderSetupsData As DealLenderSetups
End Class
