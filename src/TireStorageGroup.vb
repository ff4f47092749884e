''' <summary>
''' Groups tire storage items under one GroupId and SystemType, starting with an empty list.
''' </summary>
Public Class TireStorageGroup
    Public Sub New()
        TireStorages = New List(Of TireStorageItem)
    End Sub

    Public Property GroupId As Guid
    Public Property SystemType As Integer
    Public Property TireStorages As List(Of TireStorageItem)
End Class
