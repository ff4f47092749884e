''' <summary>
''' Two plain data classes describe a third-party connection for a serial number. ThirdParty starts
''' its strings empty and EndpointRef at -1. ThirdPartyRequestInfo repeats those four fields with no
''' defaults and adds request and access details.
''' </summary>
Public Class ThirdParty
    Public Property SerialNumber As String = String.Empty

    Public Property DealershipName As String = String.Empty

    Public Property EndpointRef As Integer = -1

    Public Property ThirdPartyName As String = String.Empty
End Class

Public Class ThirdPartyRequestInfo
    Public Property SerialNumber As String

    Public Property DealershipName As String

    Public Property EndpointRef As Integer

    Public Property ThirdPartyName As String

    Public Property RequestType As String

    Public Property RequestedType As String

    Public Property RequestedData As String

    Public Property LastDateAccessed As Date

    Public Property ReadAccess As String

    Public Property ChangeAccess As String

    Public Property TransferAccess As String
End Class
