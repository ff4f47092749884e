' Deployment contracts: an upload carries a batch of deployments and a save carries one, both
' answered with a Confirmation, while the get returns a response wrapping a list.
Imports System.Collections.Generic
Imports ServiceStack.ServiceHost


''' <summary>
''' VisibilityTo None keeps this request off ServiceStack's metadata pages, though the attribute
''' does not by itself block calls.
''' </summary>
<RestrictAttribute(VisibilityTo:=EndpointAttributes.None)>
Public Class DeploymentUpload
  Implements IReturn(Of Confirmation)

  Public Property MessageId As Integer = -1
  Public Property IsAsynchronous As Boolean = True
  Public Property SerialNumber As String = ""
  Public Property DeploymentSaves As New List(Of Deployment)
End Class

<RestrictAttribute(VisibilityTo:=EndpointAttributes.None)>
Public Class DeploymentGet
  Implements IReturn(Of DeploymentGetResponse)

  Public Property DeploymentId As Guid = Guid.Empty
  Public Property PrimarySerialNumber As String = String.Empty
  Public Property SerialNumber As String = String.Empty
End Class

Public Class DeploymentGetResponse
  Public Property Deployments As List(Of Deployment)
End Class

<RestrictAttribute(VisibilityTo:=EndpointAttributes.None)>
Public Class DeploymentSave
  Implements IReturn(Of Confirmation)

  Public Property DeploymentInfo As Deployment = New Deployment
End Class
