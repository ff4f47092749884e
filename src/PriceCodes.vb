''' <summary>
''' Declares request and response types for saving, looking up and uploading part price codes. Save
''' is limited to internal-network callers. Get takes lookup criteria and returns a list. Upload
''' carries a raw byte payload plus separate lists of codes to save and delete.
''' </summary>
<Restrict(VisibilityTo:=EndpointAttributes.InternalNetworkAccess)>
Public Class PartPriceCodeSave
    Implements IReturn(Of Confirmation)
    Public Property PartPriceCodesInfo() As PartPriceCode = New PartPriceCode
End Class

<Restrict(VisibilityTo:=EndpointAttributes.None)>
Public Class PartPriceCodeGet
    Implements IReturn(Of PartsPriceCodeGetResponse)
    Public Property SerialNumber As String
    ''' <summary>
    ''' Guid.Empty and empty strings are the unset defaults for these criteria, and ModifiedSince is
    ''' left as Nothing.
    ''' </summary>
    Public Property PartPriceCodeID As Guid = Guid.Empty
    Public Property Code As String = String.Empty
    Public Property Description As String = String.Empty
    Public Property ModifiedSince As DateTime?
End Class

Public Class PartsPriceCodeGetResponse
    Public Property PartPriceCodes As List(Of PartPriceCode)
End Class

<Restrict(VisibilityTo:=EndpointAttributes.None)>
Public Class PartPriceCodeUpload
    Implements IReturn(Of Confirmation)

    Public Property MessageId() As Integer = -1
    Public Property IsAsynchronous As Boolean = True
    Public Property SerialNumber As String = ""
    Public Property PartPriceCodeInfo As Byte()
    Public Property PartPriceCodesSaves() As New List(Of PartPriceCode)
    Public Property PartPriceCodesDeletes() As New List(Of PartPriceCode)
End Class
