' Request DTO carrying deal tax structure setups as a byte array and as a typed object;
' ServiceStack answers it with a Confirmation.
Imports ServiceStack.ServiceHost

''' <summary>
''' VisibilityTo None keeps this request out of ServiceStack's generated metadata pages.
''' </summary>
<Restrict(VisibilityTo:=EndpointAttributes.None)>
Public Class DealTaxStructureSetupsUpload
    Implements IReturn(Of Confirmation)

    ''' <summary>
    ''' Defaults to -1 unless the caller sets an id.
    ''' </summary>
    Public Property MessageId As Integer = -1
    Public Property IsAsynchronous As Boolean = True
    Public Property SerialNumber As String = ""

    Public Property DealTaxStructureSetupsInfo As Byte()
    Public Property DealTaxStructureSetupsData As DealTaxStructureSetups
End Class
