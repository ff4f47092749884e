' Change request that is asynchronous by default and holds ThirdPartySalesProduct entries in
' Protections. It is hidden from metadata pages.
Imports ServiceStack.ServiceHost

<Restrict(VisibilityTo:=EndpointAttributes.None)>
Public Class ThirdPartySalesProductChange
    Implements IReturn(Of Confirmation)

    Public Property IsAsynchronous As Boolean = True
    Public Property SerialNumber As String = ""
    Public Property Protections As New List(Of ThirdPartySalesProduct)

End Class
