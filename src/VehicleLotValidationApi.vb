' Vehicle lot validation contracts: change requests for a whole validation or for a single entry,
' each answered with a Confirmation, and a get whose response wraps a list of validations.
Imports System.Collections.Generic
Imports ServiceStack.ServiceHost


<RestrictAttribute(VisibilityTo:=EndpointAttributes.None)>
Public Class VehicleLotValidationChange
  Implements IReturn(Of Confirmation)

  Public Property VehicleLotValidation As VehicleLotValidation
  Public Property IsAsynchronous As Boolean = True
  Public Property UserRequest As String
  ''' <summary>
  ''' Unlike the nullable UserRef on other change requests, this is a plain Guid, so an omitted
  ''' value and Guid.Empty cannot be told apart.
  ''' </summary>
  Public Property UserRef As Guid = Guid.Empty
End Class

<RestrictAttribute(VisibilityTo:=EndpointAttributes.None)>
Public Class VehicleLotValidationEntryChange
  Implements IReturn(Of Confirmation)

  Public Property Entry As VehicleLotValidationEntry
  Public Property IsAsynchronous As Boolean = True
  Public Property UserRequest As String
End Class

<RestrictAttribute(VisibilityTo:=EndpointAttributes.None)>
Public Class VehicleLotValidationGet
  Implements IReturn(Of VehicleLotValidationGetResponse)

  Public Property SerialNumber As String = String.Empty
  Public Property ValidationId As Guid = Guid.Empty
  Public Property LotId As Guid = Guid.Empty
  ''' <summary>
  ''' StartDate, EndDate and CompletedDate are each Nothing when omitted.
  ''' </summary>
  Public Property StartDate As DateTime?
  Public Property EndDate As DateTime?
  Public Property CompletedDate As DateTime?
  Public Property IncludeCompleted As Boolean = False
End Class

Public Class VehicleLotValidationGetResponse
  Public Property VehicleLotValidations As List(Of VehicleLotValidation)
End Class
