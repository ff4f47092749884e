''' <summary>
''' Purpose is to allow entity framework to select this data from ThirdPartySales and ThirdParty tables, since ThirdPartySales doesn't have the provider... Was previously being done raw SQL. Sucked, did not care that this ended up returning an empty object
''' </summary>
Public Class ThirdPartySalesProduct

    Public Sub New()
        ' Every string starts empty, so an instance with no matching data still returns "" rather
        ' than Nothing.
        ThirdPartySource = String.Empty
        ThirdPartyID = String.Empty
        Provider = String.Empty
        ThirdPartyCode = String.Empty
        Title = String.Empty
        Description = String.Empty
        content = String.Empty
    End Sub


    Public Property ThirdPartySource As String
    Public Property ThirdPartyID As String
    Public Property Provider As String
    Public Property ThirdPartyCode As String
    Public Property Title As String
    Public Property Description As String
    Public Property content As String
End Class
