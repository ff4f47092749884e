' Shop lookup request and its list response; the constructor gives the filters empty defaults, so
' an unset ShopID is Guid.Empty and the text filters are empty strings rather than Nothing.
Imports ServiceStack
Imports ServiceStack.ServiceHost

Public Class ShopGet
    Implements IReturn(Of ShopGetResponse)

    Public Sub New()
        ShopID = Guid.Empty
        Code = String.Empty
        ShopName = String.Empty
        ShopType = String.Empty
        IncludeDeleted = False
    End Sub

    Public Property SerialNumber As String
    Public Property ShopID As Guid
    Public Property Code As String
    Public Property ShopName As String
    Public Property ShopType As String
    ''' <summary>
    ''' Nullable, so unlike IncludeDeleted these two can be left unset instead of being forced to
    ''' True or False.
    ''' </summary>
    Public Property IsDefault As Boolean?
    Public Property WebAppointments As Boolean?
    Public Property IncludeDeleted As Boolean
End Class

Public Class ShopGetResponse
    Public Property Shops As List(Of Shop)
End Class
