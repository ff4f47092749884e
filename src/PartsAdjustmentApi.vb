' Declares the ServiceStack requests for parts adjustments: a transfer bounded by optional start
' and end dates, a query returning PartsAdjustment records, a single save, and a bulk upload. Each
' request names its reply type through IReturn, and every request except the query carries
' Restrict with VisibilityTo None.
Imports ServiceStack.ServiceHost

#Region "PartsAdjustmentTransfer"

<Restrict(VisibilityTo:=EndpointAttributes.None)>
Public Class PartsAdjustmentTransfer
  Implements IReturn(Of Confirmation)

  Public Property StartDate As Date?
  Public Property EndDate As Date?
End Class

#End Region

#Region "PartsAdjustmentGet"

Public Class PartsAdjustmentGet
  Implements IReturn(Of PartsAdjustmentGetResponse)

  Public Property SerialNumber As String
  Public Property PartID As Guid = Guid.Empty
  Public Property PartNumber As String = String.Empty
  Public Property MasterName As String = String.Empty
  Public Property AdjustedSince As Date?
  Public Property AdjustedUntil As Date?
End Class

Public Class PartsAdjustmentGetResponse
  Public Property PartsAdjustments As List(Of PartsAdjustment)
End Class

#End Region

#Region "PartsAdjustmentSave"

<Restrict(VisibilityTo:=EndpointAttributes.None)>
Public Class PartsAdjustmentSave
  Implements IReturn(Of Confirmation)

  Public Property PartsAdjustmentInfo As New PartsAdjustment
End Class

#End Region

#Region "PartsAdjustmentUpload"

<Restrict(VisibilityTo:=EndpointAttributes.None)>
Public Class PartsAdjustmentUpload
  Implements IReturn(Of Confirmation)

  Public Property MessageId As Integer = -1

  Public Property IsAsynchronous As Boolean = True

  Public Property SerialNumber As String = ""

  Public Property PartAdjustmentInfo As Byte()

  ''' <summary>
  ''' Starts as an empty list so that items can be added at once. Unlike MenuPackageUpload, this
  ''' request has no delete list.
  ''' </summary>
  Public Property PartAdjustmentSaves As New List(Of PartsAdjustment)

End Class

#End Region
