' Request DTO whose typed reply is DealProtectionSetupsGetResponse; ModifiedSince may be left
' null.
Imports ServiceStack.ServiceHost

Public Class DealProtectionSetupsGet
    Implements IReturn(Of DealProtectionSetupsGetResponse)

    Public Property SerialNumber As String
    Public Property ModifiedSince As DateTime?
End Class
