' A save request for one tire storage package and an upload request that carries batches of saved
' and deleted packages, each answered with a Confirmation.
Imports ServiceStack
Imports ServiceStack.ServiceHost

''' <summary>
''' Unlike TireStorageUpload below, which is hidden from metadata entirely, this request stays
''' visible in ServiceStack metadata to callers on the internal network.
''' </summary>
<Restrict(VisibilityTo:=EndpointAttributes.InternalNetworkAccess)>
Public Class TireStorageSave
    Implements IReturn(Of Confirmation)

    Public Sub New()
        TireStorageInfo = New TireStoragePackage()
    End Sub

    Public Property TireStorageInfo As TireStoragePackage
    ''' <summary>
    ''' Read-only alias that returns the same TireStorageInfo instance, not a copy.
    ''' </summary>
    Public ReadOnly Property Item As TireStoragePackage
        Get
            Return TireStorageInfo
        End Get
    End Property
End Class

<Restrict(VisibilityTo:=EndpointAttributes.None)>
Public Class TireStorageUpload
    Implements IReturn(Of Confirmation)

    Public Property MessageId As Integer = -1
    Public Property IsAsynchronous As Boolean = True
    Public Property SerialNumber As String = String.Empty
    Public Property TireStorageInfo As Byte()
    Public Property TireStorageSaves As List(Of TireStoragePackage) = New List(Of TireStoragePackage)

    Public Property TireStorageDeletes As List(Of TireStoragePackage) = New List(Of TireStoragePackage)
End Class
