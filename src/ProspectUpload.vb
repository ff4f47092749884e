Imports VELVATIX.Common.ServiceModel
Imports ServiceStack.ServiceHost

''' <summary>
'''  Information used to upload a group of leads
''' </summary>
<Restrict(VisibilityTo:=EndpointAttributes.None)>
Public Class ProspectUpload
    Implements IReturn(Of Confirmation)

    ''' <summary>
    ''' Same defaults as PartsReceiptUpload: MessageId -1, asynchronous on, an empty
    ''' SerialNumber and an empty ProspectSaves list.
    ''' </summary>
    Public Sub New()
        MessageId = -1
        IsAsynchronous = True
        SerialNumber = ""
        ' The ProspectInfo bytes are not set here and stay Nothing alongside the typed list.
        ProspectSaves = New List(Of Prospect)
    End Sub

    ''' <summary>
    ''' Upload Id in transaction.
    ''' </summary>
    Public Property MessageId As Integer

    ''' <summary>
    ''' Flags if the upload is to be done asynchronous
    ''' </summary>
    Public Property IsAsynchronous As Boolean

    ''' <summary>
    ''' Serial Number implies from which leads are to be uploaded.
    ''' </summary>
    Public Property SerialNumber As String

    ''' <summary>
    ''' Prospect Information serialized and encoded to byte array
    ''' </summary>
    Public Property ProspectInfo As Byte()

    ''' <summary>
    ''' Acutal data available for Prospect
    ''' </summary>
    Public Property ProspectSaves As List(Of Prospect)

End Class
