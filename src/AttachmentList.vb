' Request and response DTOs for listing the attachments under one parent. Each result row is an
' AttachmentListItem, and AttachmentMultipleListResponse reuses the same row type.
Imports ServiceStack.ServiceHost

''' <summary>
''' With VisibilityTo set to None, ServiceStack leaves this request off its metadata pages.
''' </summary>
<Restrict(VisibilityTo:=EndpointAttributes.None)>
Public Class AttachmentList
    Implements IReturn(Of AttachmentListResponse)

    Public Property SerialNumber As String
    Public Property ParentType As String
    Public Property ParentRef As Guid

End Class

Public Class AttachmentListResponse

    Public Property Attachments As List(Of AttachmentListItem)

End Class


Public Class AttachmentListItem
    Public Property AttachmentId As Guid
    Public Property FileName As String
    Public Property Description As String
    ''' <summary>
    ''' These initialisers match the types' own default values, so an unset row holds Guid.Empty and
    ''' 0 either way.
    ''' </summary>
    Public Property ParentRef As Guid = Guid.Empty
    Public Property AuthKey As Guid = Guid.Empty
    Public Property FileType As Integer = 0
    Public Property Visibility As Integer = 0
    Public Property Status As Integer = 0

End Class
