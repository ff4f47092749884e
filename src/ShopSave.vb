' Two request types for storing shops: ShopSave sends one shop, and ShopUpload sends batches of
' saves and deletes under a message id. Both are answered with a Confirmation and hidden from
' ServiceStack metadata pages.
Imports ServiceStack
Imports ServiceStack.ServiceHost

<Restrict(VisibilityTo:=EndpointAttributes.None)>
Public Class ShopSave
    Implements IReturn(Of Confirmation)

    Public Sub New()
        ShopInfo = New Shop()
    End Sub

    Public Property ShopInfo As Shop
End Class

<Restrict(VisibilityTo:=EndpointAttributes.None)>
Public Class ShopUpload
    Implements IReturn(Of Confirmation)

    Public Property MessageId As Integer = -1
    Public Property IsAsynchronous As Boolean = True
    Public Property SerialNumber As String = ""
    Public Property ShopInfo As Byte()
    Public Property ShopSaves As List(Of Shop) = New List(Of Shop)
    Public Property ShopDeletes As List(Of Shop) = New List(Of Shop)
    ''' <summary>
    ''' Returns only the saves list, so shops in ShopDeletes never appear in Items.
    ''' </summary>
    Public ReadOnly Property Items As IEnumerable(Of Shop)
        Get
            Return ShopSaves
        End Get
    End Property
End Class
