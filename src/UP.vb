''' <summary>
''' Holds one record as plain auto-properties with no validation; the only computed member is Id,
''' which is read from SerialNumber and UPId on every call. Integer codes and their text
''' (Source/SourceDesc, Status/StatusDesc, LeadSource/LeadSourceDesc) are set separately, so nothing
''' here keeps each pair in step. Vehicle details hang off Interests and Trades as UPVehicleInfo
''' lists.
''' </summary>
Public Class UP

       ''' <summary>
       ''' Read-only key built as lowercased SerialNumber, "/", then lowercased UPId, e.g. serial
       ''' "AB12" gives "ab12/" followed by the Guid text. Starts with "/" if SerialNumber is Nothing.
       ''' </summary>
       Public ReadOnly Property Id() As String
           Get
               Return SerialNumber?.ToLower() & "/" & UPId.ToString.ToLower
           End Get
       End Property

	Public Property UPId As Guid
	''' <summary>
	''' Because Id lowercases this value, serials that differ only in letter case give the same Id.
	''' </summary>
	Public Property SerialNumber As String
	Public Property ProspectId As Guid
	''' <summary>
	''' Non-nullable, so an unset value reads as Date.MinValue, unlike the Date? fields below, which
	''' stay Nothing.
	''' </summary>
	Public Property DateCreated As Date
	Public Property Notes As String
	Public Property CreatedUserRef As Guid
	''' <summary>
	''' The Obsolete attribute makes any use of this Integer raise a compiler warning that points to
	''' the Guid-based AssignedEmployeeRef.
	''' </summary>
	<Obsolete("Please use UP.AssignedEmployeeRef")>Public Property AssignedUserRef As Integer
       Public Property AssignedEmployeeRef As Guid?
       Public Property AssignedUserName As String
	Public Property IntegrationType As Integer
       Public Property IntegrationId As Guid
       Public Property Source As Integer
       Public Property SourceDesc As String
       Public Property Status As Integer
       Public Property StatusDesc As String
       Public Property ContactTitle As String
	Public Property FirstName As String
	Public Property MiddleName As String
	Public Property LastName As String
	Public Property LanguagePreference As String
	Public Property HomePhone As String
	Public Property CellPhone As String
	Public Property BusinessPhone As String
	Public Property Email As String
	Public Property Address As String
	Public Property City As String
	Public Property State As String
	Public Property ZIP As String
	Public Property LeadId As String
	Public Property ThirdPartySourceRef As Guid?
	Public Property ProspectSourceRef As Guid?
	Public Property ProspectSource As String
	Public Property AutoReplyDate As Date?
	Public Property ManualReplyDate As Date?
	Public Property ImportedDate As Date?
       Public Property AssignedDate As Date?
       Public Property ParentRef As Guid?
       Public Property LeadSource As Integer
       Public Property LeadSourceDesc As String
       ''' <summary>
       ''' Has no initializer, so this and Trades are Nothing until assigned; check before adding
       ''' items.
       ''' </summary>
       Public Property Interests As List(Of UPVehicleInfo)
       Public Property Trades As List(Of UPVehicleInfo)
	Public Property LastUpdate As Date
       ''' <summary>
       ''' Starts as an empty list for each new instance, so items can be added at once.
       ''' </summary>
       Public Property CustomFields As New List(Of CustomField)

   End Class

   ''' <summary>
   ''' Every field is a String, including Year and Odometer, so nothing checks or parses their
   ''' values.
   ''' </summary>
   Public Class UPVehicleInfo

	Public Property StockNumber As String
	Public Property VIN As String
	Public Property Year As String
	Public Property Make As String
       Public Property Model As String
       Public Property Odometer As String
	Public Property Options As String
	Public Property Trim As String
	Public Property InterestType As String
	Public Property Notes As String

   End Class
