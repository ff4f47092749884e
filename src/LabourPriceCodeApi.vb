' Labour price code contracts: an upload carries a raw byte payload plus lists of codes to save
' and to delete, a get filters by serial, id, code, description or modification time, and a save
' carries a single code.
Imports System.Collections.Generic
Imports ServiceStack.ServiceHost


<RestrictAttribute(VisibilityTo:=EndpointAttributes.None)>
Public Class LabourPriceCodeUpload
  Implements IReturn(Of Confirmation)

  Public Property MessageId As Integer = -1
  Public Property IsAsynchronous As Boolean = True
  Public Property SerialNumber As String = ""
  Public Property LabourPriceCodeInfo As Byte()
  ''' <summary>
  ''' Both lists start empty rather than Nothing, so a caller may send only saves or only deletes.
  ''' </summary>
  Public Property LabourPriceCodesSaves As New List(Of LabourPriceCode)
  Public Property LabourPriceCodesDeletes As New List(Of LabourPriceCode)
End Class

<RestrictAttribute(VisibilityTo:=EndpointAttributes.None)>
Public Class LabourPriceCodeGet
  Implements IReturn(Of LabourPriceCodeGetResponse)

  Public Property SerialNumber As String
  Public Property LabourPriceCodeID As Guid = Guid.Empty
  Public Property Code As String = String.Empty
  Public Property Description As String = String.Empty
  ''' <summary>
  ''' This is Nothing when the caller sets no lower bound on modification time.
  ''' </summary>
  Public Property ModifiedSince As DateTime?
End Class

Public Class LabourPriceCodeGetResponse
  Public Property LabourPriceCodes As List(Of LabourPriceCode)
End Class

<RestrictAttribute(VisibilityTo:=EndpointAttributes.InternalNetworkAccess)>
Public Class LabourPriceCodeSave
  Implements IReturn(Of Confirmation)

  Public Property LabourPriceCodesInfo As LabourPriceCode = New LabourPriceCode
End Class
