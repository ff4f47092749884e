' Declares the ServiceStack request types for reading lots by serial number and for uploading
' lots. LotUpload is kept off the metadata listings. By default it is asynchronous, uses MessageId
' -1 and has an empty serial number and an empty LotSaves list.
Imports ServiceStack.ServiceHost

Public Class LotGet : Implements IReturn(Of LotGetResponse)
    Public Property SerialNumber() As String
End Class

Public Class LotGetResponse
    Public Sub New()
        Lots = New List(Of Lot)
    End Sub

    Public Property Lots() As List(Of Lot)
End Class

<Restrict(VisibilityTo:=EndpointAttributes.None)>
Public Class LotUpload : Implements IReturn(Of Confirmation)
    Public Sub New()
        MessageId = -1
        IsAsynchronous = True

        SerialNumber = ""

        LotSaves = New List(Of Lot)
    End Sub

    Public Property MessageId() As Integer
    Public Property IsAsynchronous() As Boolean
    Public Property SerialNumber() As String
    Public Property LotInfo() As Byte()

    ''' <summary>
    ''' LotInfo has no default, so it stays Nothing unless the caller sets it.
    ''' </summary>
    Public Property LotSaves() As List(Of Lot)
End Class
