''' <summary>
''' Used only for bulked data returned from the API
''' </summary>
Public Class TireStoragePackage
    ''' <summary>
    ''' Every string starts empty and both lists start empty, so Id can be read on a new package
    ''' without throwing.
    ''' </summary>
    Public Sub New()
        _TireStorageId = Guid.Empty
        _SerialNumber = String.Empty
        _Code = String.Empty
        _Description = String.Empty
        _Skill = String.Empty
        _TireStorageGroups = New List(Of TireStorageGroup)
        _TireStorages = New List(Of TireStorageItem)
        _IsDeleted = False
    End Sub

    Public ReadOnly Property Id As String
        Get
            ' Builds the key as the lowercased serial number, a slash, then the lowercased GUID
            ' text, so serial AB1 gives "ab1/" followed by the id; if SerialNumber is set to
            ' Nothing, this throws.
            Return SerialNumber.ToLower & "/" & TireStorageId.ToString.ToLower
        End Get
    End Property
    Public Property TireStorageId As Guid
    Public Property SerialNumber As String
    Public Property Code As String
    Public Property Description As String
    ''' <summary>
    ''' Marked Obsolete along with TireStorages below: both are still settable and serialized, but
    ''' any use in code raises a compiler warning.
    ''' </summary>
    <Obsolete("Skills are by item in 10.18")>
    Public Property Skill As String
    Public Property TireStorageGroups As List(Of TireStorageGroup)
    <Obsolete("Moved to TireStorageGroup in 10.18")>
    Public Property TireStorages As List(Of TireStorageItem)
    Public Property IsDeleted As Boolean
End Class
