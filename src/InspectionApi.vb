' Inspection contracts: the get returns a list of inspections, and the save carries one inspection
' and returns a Confirmation.
Imports System.Collections.Generic
Imports ServiceStack.ServiceHost


<RestrictAttribute(VisibilityTo:=EndpointAttributes.None)>
Public Class InspectionGet
  Implements IReturn(Of InspectionGetResponse)

  Public Property SerialNumber As String
  Public Property InspectionID As Guid = Guid.Empty
  Public Property Code As String = String.Empty
  Public Property IncludeDeleted As Boolean = False
End Class

Public Class InspectionGetResponse
  Public Property Inspections As List(Of Inspection)
End Class

''' <summary>
''' InternalNetworkAccess limits this request's listing on the metadata pages to internal-network
''' callers.
''' </summary>
<RestrictAttribute(VisibilityTo:=EndpointAttributes.InternalNetworkAccess)>
Public Class InspectionSave
  Implements IReturn(Of Confirmation)

  Public Property InspectionInfo As Inspection = New Inspection

  ''' <summary>
  ''' Item returns this same instance, so replacing InspectionInfo also changes what Item yields.
  ''' </summary>
  Public ReadOnly Property Item() As Inspection
    Get
      Return InspectionInfo
    End Get
  End Property
End Class
