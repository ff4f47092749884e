' Request DTO whose typed reply is DealTaxStructureSetupsGetResponse; ModifiedSince may be left
' null.
Imports ServiceStack.ServiceHost

Public Class DealTaxStructureSetupsGet
    Implements IReturn(Of DealTaxStructureSetupsGetResponse)

    Public Property SerialNumber As String
    Public Property ModifiedSince As DateTime?
End Class
