' Declares the ServiceStack request and response types for menu packages: a filtered read that
' returns a list of MenuPackage, a single save, and a bulk upload that carries lists of saves and
' deletes plus a byte payload. Each request names its reply type through IReturn, so typed clients
' know what to deserialize.
Imports ServiceStack.ServiceHost

#Region "MenuPackageGet"

Public Class MenuPackageGet
  Implements IReturn(Of MenuPackageGetResponse)

  Public Property SerialNumber As String
  Public Property MenuPackageId As Guid = Guid.Empty
  Public Property Code As String = String.Empty
  Public Property Description As String = String.Empty
  Public Property ModifiedSince As Date?
  Public Property IncludeInactive As Boolean = False

End Class

Public Class MenuPackageGetResponse

  Public Property MenuPackages As List(Of MenuPackage)

End Class

#End Region

#Region "MenuPackageSave"

<Restrict(VisibilityTo:=EndpointAttributes.InternalNetworkAccess)>
Public Class MenuPackageSave
  Implements IReturn(Of Confirmation)

  Public Property MenuPackageInfo As New MenuPackage
  ''' <summary>
  ''' Returns the same object as MenuPackageInfo, so edits made through either property are seen
  ''' through both.
  ''' </summary>
  Public ReadOnly Property Item As MenuPackage
    Get
      Return MenuPackageInfo
    End Get
  End Property
End Class

#End Region

#Region "MenuPackageUpload"

<Restrict(VisibilityTo:=EndpointAttributes.None)>
Public Class MenuPackageUpload
  Implements IReturn(Of Confirmation)

  Public Property MessageId As Integer = -1
  Public Property IsAsynchronous As Boolean = True
  Public Property SerialNumber As String = ""
  Public Property MenuPackageInfo As Byte()
  Public Property MenuPackageSaves As New List(Of MenuPackage)
  Public Property MenuPackageDeletes As New List(Of MenuPackage)
End Class

#End Region
