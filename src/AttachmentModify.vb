' Two request DTOs that change an attachment, and both answer with a Confirmation.
' AttachmentChange carries file bytes in Data, while AttachmentMetaChange has no Data field and
' carries only names, references and work-item details.
Imports ServiceStack.ServiceHost

Public Class AttachmentChange
    Implements IReturn(Of Confirmation)

    Public Property SerialNumber As String
    Public Property ParentType As String
    Public Property ParentRef As Guid ' could be customer, dossier, or archivedasset
    Public Property AttachmentId As Guid
    Public Property FileName As String
    Public Property Description As String
    Public Property Data As Byte()
    Public Property UserRef As Guid = Guid.Empty
    ''' <summary>
    ''' Defaults to True, so a caller must set it to False explicitly to ask for anything else.
    ''' </summary>
    Public Property IsAsynchronous As Boolean = True

End Class

''' <summary>
''' With VisibilityTo set to None, this request does not appear on the metadata pages.
''' </summary>
<Restrict(VisibilityTo:=EndpointAttributes.None)>
Public Class AttachmentMetaChange
    Implements IReturn(Of Confirmation)

    ''' <summary>
    ''' Each string field here starts as String.Empty rather than Nothing, so it stays non-null when
    ''' the caller omits it.
    ''' </summary>
    Public Property SerialNumber As String = String.Empty
    Public Property ParentType As String = String.Empty
    Public Property ParentRef As Guid = Guid.Empty
    Public Property AttachmentId As Guid = Guid.Empty
    Public Property AuthKey As Guid = Guid.Empty
    Public Property FileName As String = String.Empty
    Public Property Description As String = String.Empty
    Public Property IsAsynchronous As Boolean = True
    Public Property UserRequest As String = String.Empty
    Public Property UserRef As Guid = Guid.Empty
    Public Property WorkItemRef As Guid = Guid.Empty
    Public Property WorkItemType As String = String.Empty
    Public Property StorageType As String = String.Empty

End Class
