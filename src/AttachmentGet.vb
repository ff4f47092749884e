' Request and response DTOs for fetching one attachment. IReturn links AttachmentGet to
' AttachmentGetResponse, so a typed ServiceStack client knows the reply type.
Imports ServiceStack.ServiceHost

Public Class AttachmentGet
    Implements IReturn(Of AttachmentGetResponse)

    Public Property SerialNumber As String
    Public Property AttachmentId As Guid
    Public Property ScaleWidth As Integer
    Public Property ScaleHeight As Integer

End Class

Public Class AttachmentGetResponse

    Public Property AttachmentId As Guid
    Public Property FileName As String
    Public Property Description As String
    Public Property Data As Byte()
    Public Property FileType As Integer
    Public Property Visibility As Integer
End Class
