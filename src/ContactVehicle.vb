Option Strict On
Option Explicit On


''' <summary>
''' One flat record pairing a contact with a vehicle. Strings start as empty text rather than
''' Nothing, so unset fields serialize as "".
''' </summary>
Public Class ContactVehicle

#Region "   Contact"
	''' <summary>
	''' Hub Contact ID is a concatenation of hub code and contact ID. THis is to enable partner hub validate if data belong to the implementor before processing the batch.
	''' </summary>
	Public Property HubContactId As String = ""
	''' <summary>
	''' Global ID of contact
	''' </summary>
	Public Property ContactId As Guid
	Public Property ContactCode As String = ""
	Public Property ContactLastName As String = ""
	Public Property ContactFirstName As String = ""
	Public Property ContactSalutation As String = ""
	Public Property ContactMiddleName As String = ""
	''' <summary>
	''' Nullable, so Nothing means the flag was not supplied, which is distinct from False.
	''' </summary>
	Public Property ContactIsInactive As Boolean?
	Public Property ContactIsBusiness As Boolean?
	Public Property ContactApartmentNumber As String = ""
	Public Property ContactAddress As String = ""
	Public Property ContactCity As String = ""
	Public Property ContactCounty As String = ""
	Public Property ContactState As String = ""
	Public Property ContactZipCode As String = ""
	Public Property ContactBusinessPhone As String = ""
	Public Property ContactHomePhone As String = ""
	Public Property ContactCellPhone As String = ""
	Public Property ContactFaxNumber As String = ""
	Public Property ContactEmailAddress As String = ""
	Public Property ContactNotes As String = ""
	Public Property ContactCriticalMemo As String = ""

	''' <summary>
	''' Created with the record, so it is never Nothing unless a caller replaces it.
	''' </summary>
	Public Property ContactCommunicationPreferences As New ContactCommunicationPreference
	''' <summary>
	''' Not nullable, so an unset value reads as DateTime.MinValue.
	''' </summary>
	Public Property ContactLastUpdate As DateTime

	Public Property ContactRepairOrderRequiresPO As Boolean?
#End Region

#Region "   Vehicle"
	''' <summary>
	''' Hub Vehicle ID is a concatenation of hub code and veheicle ID. This field is used for data cleaning.
	''' </summary>
	Public Property HubVehicleID As String = ""
	Public Property VehicleId As Guid
	Public Property VehicleStockNumber As String = ""
	Public Property VehicleVIN As String = ""
	Public Property VehicleLicenseNumber As String = ""
	Public Property VehicleFleetNumber As String = ""
	Public Property VehicleStatus As String = ""
	Public Property VehicleModelNumber As String = ""
	Public Property VehicleMake As String = ""
	Public Property VehicleModel As String = ""
	Public Property VehicleTrim As String = ""
	Public Property VehicleType As String = ""
	Public Property VehicleYear As String = ""
	''' <summary>
	''' Defaults to 0, which cannot be told apart from a reading of zero.
	''' </summary>
	Public Property VehicleOdometer As Integer = 0
       Public Property VehicleExteriorColor As New VehicleColor
       Public Property VehicleInteriorColor As New VehicleColor
       Public Property VehicleEngine As String = ""
	Public Property VehicleCylinders As String = ""
	Public Property VehicleTransmission As String = ""
	''' <summary>
	''' Unlike the other strings, this one has no initializer and stays Nothing until set.
	''' </summary>
	Public Property VehicleFuel As String

	Public Property VehicleNotes As String = ""
	Public Property VehicleCriticalMemo As String = ""
	''' <summary>
	''' Nothing when no date was supplied.
	''' </summary>
	Public Property VehicleLastSaleDate As DateTime?
	Public Property VehicleLastServiceDate As DateTime?
	Public Property VehicleLastServiceMileage As Integer = 0
	''' <summary>
	''' Date and time that data was updated (Local time)
	''' </summary>
	Public Property VehicleLastUpdate As DateTime
#End Region

End Class
