' Declares the request messages for a ServiceStack service host for uploading, transferring,
' saving, querying and processing contacts, vehicles, closed dates and appointments. Each class
' implements IReturn(Of T) to name the response type a client gets back: Confirmation for the
' write-style requests, and dedicated response classes for the two queries. Every class except
' ContactGet and ContactVehicleGet carries Restrict with VisibilityTo set to the enum's default
' value.
Imports ServiceStack.ServiceHost

<Restrict(VisibilityTo:=Nothing)>
Public Class ContactUpload : Implements IReturn(Of Confirmation)
    Public Property MessageId() As Integer = -1
    Public Property IsAsynchronous() As Boolean = True
    Public Property SerialNumber() As String = ""
    ''' <summary>
    ''' Contacts can arrive either as a raw byte payload here or as typed objects in ContactSaves.
    ''' </summary>
    Public Property ContactInfo() As Byte()
    ''' <summary>
    ''' Initialised to an empty list, so code can iterate it without a null check unless a caller
    ''' assigns Nothing.
    ''' </summary>
    Public Property ContactSaves As List(Of Contact) = New List(Of Contact)
End Class

<Restrict(VisibilityTo:=Nothing)>
Public Class ContactTransfer : Implements IReturn(Of Confirmation)
    ''' <summary>
    ''' All four range bounds are nullable, so an absent bound stays Nothing instead of falling back
    ''' to a default date or zero.
    ''' </summary>
    Public Property StartDate() As Date?
    Public Property EndDate() As Date?
    Public Property StartIndex() As Integer?
    Public Property EndIndex() As Integer?
    Public Property ResetTransferIndex() As Boolean = False
End Class
<Restrict(VisibilityTo:=Nothing)>
Public Class ContactSave : Implements IReturn(Of Confirmation)
    Public Property ContactInfo As Contact = New Contact
    Public Property TriggeringSerialNumber() As String
End Class
Public Class ContactGet : Implements IReturn(Of ContactGetResponse)
    Public Property SerialNumber() As String
    ''' <summary>
    ''' Filters default to Guid.Empty and empty strings rather than Nothing, so an unset filter can
    ''' be told apart by comparing with those values.
    ''' </summary>
    Public Property ContactId As Guid = Guid.Empty
    Public Property ContactCode As String = System.String.Empty
    Public Property FirstName As String = System.String.Empty
    Public Property LastName As String = System.String.Empty
    Public Property PhoneNumber As String = System.String.Empty
    Public Property EmailAddress As String = System.String.Empty
    Public Property ModifiedSince As Date?
    Public Property ModifiedUntil As Date?
    Public Property CreatedSince As Date?
    Public Property CreatedUntil As Date?
    ''' <summary>
    ''' Unlike the other filters this list has no initialiser and is Nothing unless the caller
    ''' supplies it.
    ''' </summary>
    Public Property ContactIdList As List(Of Guid)
    ''' <summary>
    ''' Declared nullable but initialised to False, so it is False unless a caller explicitly sends
    ''' null.
    ''' </summary>
    Public Property IncludeInactive As Boolean? = False
    Public Property PayableAccount As String = System.String.Empty
    Public Property ReceivableAccount As String = System.String.Empty
    Public Property IsAPVendor As Boolean? = False
    Public Property IsARCustomer As Boolean? = False
    Public Property DriverLicense As String = System.String.Empty
    Public Property ZipCode As String = System.String.Empty
End Class
Public Class ContactVehicleGet : Implements IReturn(Of ContactVehicleGetResponse)
    Public Property SerialNumber() As String
    Public Property ContactId As Guid = Guid.Empty
    Public Property ContactCode As String = System.String.Empty
    Public Property ContactLastName As String = System.String.Empty
    Public Property ContactFirstName As String = System.String.Empty
    Public Property ContactPhoneNumber As String = System.String.Empty
    Public Property ContactEmailAddress As String = System.String.Empty
    Public Property ContactModifiedSince As Date?
    Public Property ContactModifiedUntil As Date?
    Public Property VehicleId As Guid = Guid.Empty
    Public Property VehicleStockNumber As String = System.String.Empty
    Public Property VehicleVIN As String = System.String.Empty
    Public Property VehicleLicenseNumber As String = System.String.Empty
    Public Property VehicleModifiedSince As Date?
    Public Property VehicleModifiedUntil As Date?
    ''' <summary>
    ''' Sits alongside the full VehicleVIN as a separate filter.
    ''' </summary>
    Public Property ShortVIN As String = System.String.Empty
End Class
<Restrict(VisibilityTo:=Nothing)>
Public Class ClosedDateProcess : Implements IReturn(Of Confirmation)
    Public Property ClosedDateId As Guid
    Public Property SerialNumber As String = ""
    ''' <summary>
    ''' Nullable(Of Date) is the same type as the Date? used elsewhere, so a closed date may be
    ''' absent.
    ''' </summary>
    Public Property ClosedDate As Nullable(Of Date)
    Public Property Duration As Integer
    Public Property IsDeleted As Boolean = False
End Class
<Restrict(VisibilityTo:=Nothing)>
Public Class AppointmentUpload : Implements IReturn(Of Confirmation)
    Public Property MessageId() As Integer = -1
    Public Property IsAsynchronous() As Boolean = True 'We want to just put the data into the Service Factory database if this is TRUE
    Public Property SerialNumber() As String = ""
    Public Property AppointmentInfo() As Byte()
    Public Property AppointmentSaves As List(Of Appointment) = New List(Of Appointment)
End Class
<Restrict(VisibilityTo:=Nothing)>
Public Class AppointmentTransfer : Implements IReturn(Of Confirmation)
    ''' <summary>
    ''' Takes only a date range, with none of ContactTransfer's index bounds or reset flag.
    ''' </summary>
    Public Property StartDate() As Date?
    Public Property EndDate() As Date?
End Class
