''' <summary>
''' Holds one third party's access to an endpoint as two lists of strings, read rights and change
''' rights. ReadPermission and WritePermission expose each list as one comma-joined string through
''' GetCSVString.
''' </summary>
Public Class ThirdPartySubscription
    Public Sub New()
        ReadAccess = New List(Of String)
        ChangeAccess = New List(Of String)
    End Sub

    Public Property EndpointRef As Integer
    Public Property ThirdPartyName As String
    Public Property ReadAccess As List(Of String)
    Public Property ChangeAccess As List(Of String)
    ''' <summary>
    ''' The lists can be set to Nothing after construction, so each getter checks for that and
    ''' returns an empty string. An empty list also gives an empty string, and a list of "a" and "b"
    ''' gives "a,b".
    ''' </summary>
    Public ReadOnly Property ReadPermission As String
        Get
            If ReadAccess Is Nothing Then
                Return String.Empty
            End If
            Return GetCSVString(ReadAccess)
        End Get
    End Property
    ''' <summary>
    ''' Write changes allowed over the PIC
    ''' </summary>
    Public ReadOnly Property WritePermission As String
        Get
            If ChangeAccess Is Nothing Then
                Return String.Empty
            End If
            Return GetCSVString(ChangeAccess)
        End Get
    End Property

    Public Function GetCSVString(ByVal values As IEnumerable(Of String)) As String
        Return String.Join(",", values)
    End Function
    Public Property RequestType As String
    Public Property LastDateAccessed As Date
End Class
