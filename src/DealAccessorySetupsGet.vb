' Request for deal accessory setups, with an optional ModifiedSince that stays Nothing when unset.
Imports ServiceStack.ServiceHost

Public Class DealAccessorySetupsGet
    Implements IReturn(Of DealAccessorySetupsGetResponse)
    Public Property SerialNumber As String
    Public Property ModifiedSince As Nullable(Of Date)
End Class

Public Class DealAccessorySetupsGetResponse
    Public Property Response As DealAccessorySetups
End Class
