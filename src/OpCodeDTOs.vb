' Declares ServiceStack request and response messages for operation codes: OpCodeGet carries query
' filters and is answered by an OpCodeGetResponse, OpCodeSave wraps one OpCode, and OpCodeUpload
' bundles saves and deletes. Each request names its reply type through IReturn.
Imports ServiceStack.ServiceHost

' Rest API Description: Used to access the operation codes
Public Class OpCodeGet
    Implements IReturn(Of OpCodeGetResponse)

    Public Property SerialNumber As String
    Public Property OpCodeIds As New List(Of Guid)
    Public Property Code As String = String.Empty
    Public Property Description As String = String.Empty
    ''' <summary>
    ''' Nullable, so an unset cutoff stays Nothing rather than taking a default date.
    ''' </summary>
    Public Property ModifiedSince As DateTime?
    Public Property IsWeb As Boolean = False
    Public Property GMCode As String = String.Empty
    Public Property IsGMOpCode As Boolean = False
    Public Property IncludeDeleted As Boolean = False
    ''' <summary>
    ''' Defaults to True, while IncludeDeleted defaults to False.
    ''' </summary>
    Public Property IncludeDoNotDisplay As Boolean = True
    Public Property Category As String

End Class

Public Class OpCodeGetResponse
    Public Property OpCodes As List(Of OpCode)
End Class


<RestrictAttribute(VisibilityTo:=EndpointAttributes.InternalNetworkAccess)>
Public Class OpCodeSave
    Implements IReturn(Of Confirmation)
    Public Property OpCodeInfo As New OpCode
End Class

' Rest API Description: Sends a list of deleted op codes
<RestrictAttribute(VisibilityTo:=EndpointAttributes.None)>
Public Class OpCodeUpload
    Implements IReturn(Of Confirmation)

    ''' <summary>
    ''' Starts at -1 here, whereas PartsInventoryUpload leaves its MessageId at 0.
    ''' </summary>
    Public Property MessageId As Integer = -1
    Public Property IsAsynchronous As Boolean = True
    Public Property SerialNumber As String = ""
    Public Property OpCodeInfo As Byte()

    Public Property OpCodeSaves As New List(Of OpCode)
    Public Property OpCodeDeletes As New List(Of OpCode)

End Class
