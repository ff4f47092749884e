' Request for the attachments of several parents in one call. The response reuses
' AttachmentListItem rows.
Imports ServiceStack.ServiceHost

<Restrict(VisibilityTo:=EndpointAttributes.None)>
Public Class AttachmentMultipleListGet
    Implements IReturn(Of AttachmentMultipleListResponse)

    Public Property SerialNumber As String = String.Empty
    Public Property ParentType As String = String.Empty
    ''' <summary>
    ''' It starts as an empty list, so it is Nothing only if a caller assigns Nothing.
    ''' </summary>
    Public Property ParentRefList As New List(Of Guid)
    Public Property UserRequest As String = String.Empty

End Class

Public Class AttachmentMultipleListResponse

    Public Property Attachments As List(Of AttachmentListItem)

End Class
