' Request DTO whose typed reply is DealInsuranceSetupsGetResponse; ModifiedSince may be left null.
Imports ServiceStack.ServiceHost

Public Class DealInsuranceSetupsGet
    Implements IReturn(Of DealInsuranceSetupsGetResponse)

    Public Property SerialNumber As String
    Public Property ModifiedSince As DateTime?
End Class
