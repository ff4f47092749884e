' Defines data-transfer classes for a ServiceStack service. One group holds the sections of a
' vehicle information response, each pairing an Items list with a HasData flag that starts False.
' The other group holds request messages that change inventory vehicles, arrivals, holds and
' makes, or fetch makes. Each request declares its reply type through IReturn, so ServiceStack
' typed clients deserialize the result as Confirmation or VehicleMakeGetResponse. The classes hold
' no logic; whatever builds or handles them sets their values.
Imports ServiceStack.ServiceHost

#Region " VEHICLE INFORMATION RESPONSE - VEHICLE OBJECT "
''' <summary>
''' String fields start as empty text rather than Nothing. DeliveryDate is nullable, so an unknown
''' date stays Nothing instead of reading as DateTime.MinValue.
''' </summary>
Public Class VehicleInformationProcessResponseVehicle
  Public Property Year As String = ""
  Public Property Make As String = ""
  Public Property Model As String = ""
  Public Property Description As String = ""
  Public Property DeliveryDate As DateTime? = Nothing
  Public Property VIN As String = ""
  Public Property Engine As String = ""
  Public Property Notes As String = ""
  Public Property HasData As Boolean = False

End Class
#End Region

#Region " VEHICLE INFORMATION RESPONSE - CAMPAIGN OBJECT "

Public Class VehicleInformationProcessResponseCampaign
  ''' <summary>
  ''' The list is created with the instance, so callers can add entries without a null check.
  ''' </summary>
  Public Property Items As New List(Of VehicleInformationProcessResponseCampaignItem)
  Public Property HasData As Boolean = False

End Class

Public Class VehicleInformationProcessResponseCampaignItem
End Class
#End Region

#Region " VEHICLE INFORMATION RESPONSE - WARRANTY OBJECT "

Public Class VehicleInformationProcessResponseWarranty
  Public Property Items As New List(Of VehicleInformationProcessResponseWarrantyItem)
  Public Property HasData As Boolean = False

End Class

Public Class VehicleInformationProcessResponseWarrantyItem
End Class
#End Region

#Region " VEHICLE INFORMATION RESPONSE - SERVICECONTRACT OBJECT "

Public Class VehicleInformationProcessResponseServiceContract
  Public Property Items As New List(Of VehicleInformationProcessResponseServiceContractItem)
  Public Property HasData As Boolean = False

End Class

Public Class VehicleInformationProcessResponseServiceContractItem
End Class
#End Region

#Region " VEHICLE INFORMATION RESPONSE - OPTION OBJECT "

Public Class VehicleInformationProcessResponseOption
  Public Property Items As New List(Of VehicleInformationProcessResponseOptionItem)
  Public Property HasData As Boolean = False

End Class

Public Class VehicleInformationProcessResponseOptionItem
End Class
#End Region

#Region " VEHICLE INFORMATION RESPONSE - HISTORY OBJECT "

Public Class VehicleInformationProcessResponseHistory
  Public Property Items As New List(Of VehicleInformationProcessResponseHistoryItem)
  Public Property HasData As Boolean = False

End Class

''' <summary>
''' One service-history entry. Dates and Mileage are nullable, so a missing value stays Nothing
''' rather than reading as zero or DateTime.MinValue.
''' </summary>
Public Class VehicleInformationProcessResponseHistoryItem
  Public Property OpenDate As DateTime? = Nothing
  Public Property CloseDate As DateTime? = Nothing
  Public Property Mileage As Integer? = Nothing
  Public Property DealerCode As String = ""
  Public Property ServiceType As String = ""
  Public Property RequestCode As String = ""
  Public Property Description As String = ""
  Public Property Notes As String = ""
End Class

#End Region

#Region " MANUFACTURER_INVENTORY_VEHICLE_CHANGE "
''' <summary>
''' VisibilityTo None hides this request from ServiceStack's metadata pages without blocking calls
''' to it.
''' </summary>
<Restrict(VisibilityTo:=EndpointAttributes.None)>
Public Class ManufacturerInventoryVehicleChange : Implements IReturn(Of Confirmation)
  Public Property VehicleInfo As New Vehicle 'Vehicle Information to Upload/Update

  'Request Flags
  Public Property IsAsynchronous As Boolean = True

  'Audit/Log information
  Public Property UserRequest As String
End Class

<Restrict(VisibilityTo:=EndpointAttributes.None)>
Public Class VehicleArriveChange : Implements IReturn(Of Confirmation)
  ''' <summary>
  ''' Unlike VehicleInfo above, this has no New, so it is Nothing until the caller assigns it.
  ''' </summary>
  Public Property ArrivalInfo As Vehicle 'Arrival Information to Upload/Update

  'Request Flags
  Public Property IsAsynchronous As Boolean = True

  'Audit/Log information
  Public Property UserRequest As String

  Public Property SerialNumber As String
End Class

''' <summary>
''' With no Restrict attribute, this request keeps the default metadata visibility, unlike its
''' neighbours.
''' </summary>
Public Class VehicleHoldChange : Implements IReturn(Of Confirmation)
  Public Property HoldInfo As New VehicleHold 'Hold Information to Upload/Update

  'Request Flags
  Public Property IsAsynchronous As Boolean = True

  'Audit/Log information
  Public Property UserRequest As String

  Public Property SerialNumber As String
End Class

<Restrict(VisibilityTo:=EndpointAttributes.None)>
Public Class VehicleMakeGet : Implements IReturn(Of VehicleMakeGetResponse)
  Public Property SerialNumber As String
  ''' <summary>
  ''' A request that sets only SerialNumber is sent with IncludeNonDefaults True and IncludeInactive
  ''' False.
  ''' </summary>
  Public Property IncludeNonDefaults As Boolean = True
  Public Property IncludeInactive As Boolean = False
End Class

Public Class VehicleMakeGetResponse
  ''' <summary>
  ''' Declared without New, so Makes is Nothing until the handler assigns a list.
  ''' </summary>
  Public Property Makes As List(Of VehicleMake)
End Class
#End Region

<Restrict(VisibilityTo:=EndpointAttributes.None)>
Public Class VehicleMakeSave : Implements IReturn(Of Confirmation)
  Public Property MakeInfo As New VehicleMake 'Make Information to Upload/Update

  'Audit/Log information
  Public Property UserRequest As String
End Class

<Restrict(VisibilityTo:=EndpointAttributes.None)>
Public Class VehicleMakeUpload : Implements IReturn(Of Confirmation)

  Public Property MessageId As Integer = -1
  Public Property IsAsynchronous As Boolean = True
  Public Property SerialNumber As String = ""
  ''' <summary>
  ''' Starts as an empty list, so callers can Add makes directly, and an upload with none carries an
  ''' empty list rather than Nothing.
  ''' </summary>
  Public Property VehicleMakeSaves As List(Of VehicleMake) = New List(Of VehicleMake)


End Class
