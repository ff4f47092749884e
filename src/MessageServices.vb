' Declares the request and response message classes for a ServiceStack service covering to-dos,
' transportation records, vehicle colors, an up count and vehicle information results. Each
' request class implements IReturn(Of T), which tells a typed ServiceStack client which response
' type to deserialize the reply into. Most request classes carry RestrictAttribute with
' VisibilityTo set to EndpointAttributes.None, which keeps them out of ServiceStack's metadata
' listings. Constructors supply default values and empty collections, so a new instance can have
' items added to its lists without first checking for Nothing.
Imports ServiceStack.ServiceHost
#Region "SERVICES ...."

<RestrictAttribute(VisibilityTo:=EndpointAttributes.None)>
Public Class ToDoDocumentSetupsUpload
  Implements IReturn(Of Confirmation)

  ''' <summary>
  ''' ServiceStack's serializers construct the message first and then set the fields that were sent,
  ''' so any field missing from an incoming message keeps these defaults.
  ''' </summary>
  Public Sub New()
    MyBase.new()
    MessageId = -1
    IsAsynchronous = True
    SerialNumber = ""
  End Sub

  Public Property MessageId As Integer
  Public Property IsAsynchronous As Boolean
  Public Property SerialNumber As String
  Public Property ToDoDocumentSetupsInfo As Byte()
  Public Property ToDoDocumentSetupsData As ToDoDocumentSetups

End Class

''' <summary>
''' The reply is a bare Integer rather than a response class.
''' </summary>
<RestrictAttribute(VisibilityTo:=EndpointAttributes.None)>
Public Class ToDoCountGet
  Implements IReturn(Of Integer)

  Public Sub New()
    MyBase.New()
    ' Only AssignedUser gets a default here, so SerialNumber and Status stay Nothing unless the
    ' caller sets them.
    AssignedUser = String.Empty
  End Sub

  Public Property SerialNumber As String
  Public Property ParentRef As System.Nullable(Of Guid)
  Public Property AssignedUser As String
  Public Property DueSince As System.Nullable(Of DateTime)
  Public Property IncludeNotes As Boolean
  Public Property IncludeNotNotes As Boolean
  Public Property Status As String

End Class

''' <summary>
''' Each Since/Until pair is Nullable, so a caller can leave either end of a date range unset.
''' </summary>
<RestrictAttribute(VisibilityTo:=EndpointAttributes.None)>
Public Class ToDoGet
  Implements IReturn(Of ToDoGetResponse)

  Public Sub New()
    MyBase.New()
    ParentType = String.Empty
    Status = String.Empty
    AssignedUser = String.Empty
  End Sub

  Public Property SerialNumber As String
  Public Property ParentRef As System.Nullable(Of Guid)
  Public Property ParentType As String
  Public Property Status As String
  Public Property AssignedUser As String
  Public Property DueSince As System.Nullable(Of DateTime)
  Public Property DueUntil As System.Nullable(Of DateTime)
  Public Property CompletedSince As System.Nullable(Of DateTime)
  Public Property CompletedUntil As System.Nullable(Of DateTime)
  Public Property ModifiedSince As System.Nullable(Of DateTime)
  Public Property ModifiedUntil As System.Nullable(Of DateTime)

End Class

Public Class ToDoGetResponse
  Public Sub New()
    MyBase.new()
    ToDos = new List(Of ToDo)
  End Sub

  Public Property ToDos As List(Of ToDo)

End Class

<RestrictAttribute(VisibilityTo:=EndpointAttributes.None)>
Public Class ToDoChange
  Implements IReturn(Of Confirmation)
  Public Sub New()
    MyBase.new()
    ToDoInfo = New ToDo
    IsAsynchronous = True
  End Sub
  Public Property ToDoInfo As ToDo
  Public Property IsAsynchronous As Boolean
End Class

<RestrictAttribute(VisibilityTo:=EndpointAttributes.None)>
Public Class ToDoSave
  Implements IReturn(Of Confirmation)
  Public Sub New()
    MyBase.new()
    ToDoInfo = New ToDo
  End Sub
  Public Property ToDoInfo As ToDo
End Class

''' <summary>
''' There is no constructor, so StartDate and EndDate are both Nothing unless the caller assigns
''' them.
''' </summary>
<RestrictAttribute(VisibilityTo:=EndpointAttributes.None)>
Public Class ToDoTransfer
  Implements IReturn(Of Confirmation)

  Public Property StartDate As System.Nullable(Of DateTime)
  Public Property EndDate As System.Nullable(Of DateTime)

End Class

<RestrictAttribute(VisibilityTo:=EndpointAttributes.None)>
Public Class ToDoUpload
  Implements IReturn(Of Confirmation)

  Public Sub New()
    MyBase.new()
    MessageId = -1
    IsAsynchronous = True
    SerialNumber = ""
    ToDoSaves = New List(Of ToDo)
  End Sub

  Public Property MessageId As Integer
  Public Property IsAsynchronous As Boolean
  Public Property SerialNumber As String
  Public Property ToDoInfo As Byte()
  Public Property ToDoSaves As List(Of ToDo)

End Class
''' <summary>
''' Unlike most request classes here, this one carries no RestrictAttribute. An empty Guid and an
''' empty Code are its starting filter values.
''' </summary>
Public Class TransportationGet
  Implements IReturn(Of TransportationGetResponse)

  Public Sub New()
    MyBase.new()
    TransportationID = Guid.Empty
    Code = String.Empty
    IncludeInactive = False

  End Sub
  Public Property SerialNumber As String
  Public Property TransportationID As Guid
  Public Property Code As String
  Public Property IncludeInactive As Boolean
End Class
Public Class TransportationGetResponse
  Public Sub New()
    MyBase.new()
  End Sub
  Public Property Transportations As List(Of Transportation)
End Class

<RestrictAttribute(VisibilityTo:=EndpointAttributes.None)>
Public Class TransportationSave
  Implements IReturn(Of Confirmation)
  Public Sub New()
    MyBase.new()
    TransportationInfo = New Transportation
  End Sub

  Public Property TransportationInfo As Transportation
End Class

<RestrictAttribute(VisibilityTo:=EndpointAttributes.None)>
Public Class TransportationUpload
  Implements IReturn(Of Confirmation)
  ''' <summary>
  ''' Saves and deletes travel in two separate lists, and both start empty. This upload has no
  ''' IsAsynchronous flag.
  ''' </summary>
  Public Sub New()
    MyBase.new()
    MessageId = -1
    SerialNumber = ""
    TransportationSaves = New List(Of Transportation)
    TransportationDeletes = New List(Of Transportation)
  End Sub

  Public Property MessageId As Integer
  Public Property SerialNumber As String
  Public Property TransportationInfo As Byte()
  Public Property TransportationSaves As List(Of Transportation)
  Public Property TransportationDeletes As List(Of Transportation)
End Class
<RestrictAttribute(VisibilityTo:=EndpointAttributes.None)>
Public Class UpCountGet
  Implements IReturn(Of Integer)

  Public Sub New()
    MyBase.new()
    ' Guid.Empty is the starting value when the caller names no employee.
    AssignedEmployeeRef = Guid.Empty
  End Sub
  Public Property SerialNumber As String
  Public Property AssignedEmployeeRef As Guid
End Class

''' <summary>
''' Like TransportationGet, this request carries no RestrictAttribute. IncludeDeleted starts as
''' False.
''' </summary>
Public Class VehicleColorMaintenanceGet
  Implements IReturn(Of VehicleColorMaintenanceGetResponse)

  Public Sub New()
    MyBase.new()
    ColorId = Guid.Empty
    Code = String.Empty
    IncludeDeleted = False

  End Sub
  Public Property SerialNumber As String
  Public Property ColorId As Guid
  Public Property Code As String
  Public Property IncludeDeleted As Boolean
End Class

Public Class VehicleColorMaintenanceGetResponse
  Public Sub New()
    MyBase.new()
    Colors = New List(Of VehicleColorMaintenance)

  End Sub
  Public Property Colors As List(Of VehicleColorMaintenance)
End Class

<RestrictAttribute(VisibilityTo:=EndpointAttributes.None)>
Public Class VehicleColorMaintenanceSave
  Implements IReturn(Of Confirmation)

  Public Sub New()
    MyBase.new()
    Color = New VehicleColorMaintenance
  End Sub

  Public Property Color As VehicleColorMaintenance
  ''' <summary>
  ''' TriggeringSerialNumber gets no default and stays Nothing unless assigned.
  ''' </summary>
  Public Property TriggeringSerialNumber As String
End Class
<RestrictAttribute(VisibilityTo:=EndpointAttributes.None)>
Public Class VehicleColorMaintenanceUpload
  Implements IReturn(Of Confirmation)
  Public Sub New()
    MyBase.new()
    MessageId = -1
    IsAsynchronous = True
    SerialNumber = ""
    ColorSaves = New List(Of VehicleColorMaintenance)
  End Sub

  Public Property MessageId As Integer
  Public Property IsAsynchronous As Boolean
  Public Property SerialNumber As String
  Public Property ColorSaves As List(Of VehicleColorMaintenance)
End Class
''' <summary>
''' No IReturn or RestrictAttribute applies here, because this is a response class.
''' </summary>
Public Class VehicleInformationProcessResponse
#Region "LOCAL….."
  Public Sub New()
    MyBase.new()
    Campaigns = New VehicleInformationProcessResponseCampaign
    Warranties = New VehicleInformationProcessResponseWarranty
    ServiceContracts = New VehicleInformationProcessResponseServiceContract
    Options = New VehicleInformationProcessResponseOption
    History = New VehicleInformationProcessResponseHistory
  End Sub


#End Region

#Region "PROPERTIES…."

  ''' <summary>
  ''' In VB, the As New initializer runs inside the constructor right after MyBase.New(). Together
  ''' with the constructor's assignments, this means all six sections are non-Nothing once the
  ''' object is built.
  ''' </summary>
  Public Property Vehicle As New VehicleInformationProcessResponseVehicle
  Public Property Campaigns As VehicleInformationProcessResponseCampaign
  Public Property Warranties As VehicleInformationProcessResponseWarranty
  Public Property ServiceContracts As VehicleInformationProcessResponseServiceContract
  Public Property Options As VehicleInformationProcessResponseOption
  Public Property History As VehicleInformationProcessResponseHistory

#End Region

End Class

#End Region
