' Tire storage lookup that returns bulk packages; there is no constructor, so Code and Description
' stay Nothing and TireStorageId stays Guid.Empty unless set, while IncludeDeleted starts False.
Imports ServiceStack
Imports ServiceStack.ServiceHost

Public Class TireStorageGet
    Implements IReturn(Of TireStorageGetResponse)

    Public Property SerialNumber As String
    Public Property TireStorageId As Guid
    Public Property Code As String
    Public Property Description As String
    Public Property IncludeDeleted As Boolean = False
End Class

Public Class TireStorageGetResponse
    Public Property TireStorages As List(Of TireStoragePackage)
End Class
