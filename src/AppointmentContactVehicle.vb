' Holds one appointment together with the contact and vehicle it refers to as a single flat
' record, so a caller reads all three without separate lookups. The fields are grouped by prefix
' into appointment, contact and vehicle data. Most text fields start as empty strings and the
' collections and nested objects are created with each instance.
' AppointmentContactVehicleGetResponse returns a list of these records as its Items.
Option Explicit On
Option Strict On
Imports ServiceStack
Imports System.Collections.Generic
Imports ServiceStack.DataAnnotations

Public Class AppointmentContactVehicle

    Public Property AppointmentId As Guid
    Public Property SerialNumber As String
    Public Property AppointmentNumber As Integer
    ''' <summary>
    ''' Starts empty rather than Nothing, while AppointmentNumber is an Integer that starts at 0, so
    ''' an unset record carries both 0 and "".
    ''' </summary>
    Public Property RawAppointmentNumber As String = String.Empty
    Public Property AppointmentShop As String
    Public Property AppointmentAdvisor As String
    Public Property AppointmentBookingUser As String
    Public Property AppointmentTransportation As String
    Public Property AppointmentContactRef As Guid
    Public Property AppointmentVehicleRef As Guid
    Public Property AppointmentMileageIn As Integer
    ''' <summary>
    ''' Nullable so that "not recorded" stays separate from False; check HasValue before reading
    ''' Value.
    ''' </summary>
    Public Property AppointmentIsComeback As Boolean?
    Public Property AppointmentIsWaiter As Boolean?
    Public Property AppointmentTime As DateTime
    ''' <summary>
    ''' The local time is a plain DateTime and reads as DateTime.MinValue when never set. The UTC
    ''' and pickup times are nullable and stay Nothing instead.
    ''' </summary>
    Public Property AppointmentTimeUTC As DateTime?
    Public Property AppointmentPickupTime As DateTime?
    Public Property AppointmentPickupTimeUTC As DateTime?
    Public Property AppointmentDateOpened As DateTime?
    ''' <summary>
    ''' Created with each instance, so callers can add request lines without creating the list
    ''' first.
    ''' </summary>
    Public Property AppointmentRequestLines As New List(Of AppointmentRequest)
    Public Property AppointmentLastUpdate As DateTime
    Public Property AppointmentStatus As String
    Public Property AppointmentNotes As String
    Public Property AppointmentSource As String
    Public Property AppointmentPendingRequest As Boolean
    Public Property AppointmentCheckedIn As Boolean
    Public Property AppointmentConfirmed As Boolean
    Public Property AppointmentLeadRef As String = String.Empty
    Public Property AppointmentNotifyType As String = String.Empty
    Public Property AppointmentTag As String = String.Empty

    ''' <summary>
    ''' Both alternate addresses start as Nothing and must be checked before their members are read.
    ''' </summary>
    Public Property AppointmentAlternateStartAddress As AlternateAddress = Nothing
    Public Property AppointmentAlternateEndAddress As AlternateAddress = Nothing

    Public Property ContactId As Guid
    ''' <summary>
    ''' Contact text defaults to "" so string operations on an unfilled contact do not fail on
    ''' Nothing.
    ''' </summary>
    Public Property ContactCode As String = ""
    Public Property ContactLastName As String = ""
    Public Property ContactFirstName As String = ""
    Public Property ContactSalutation As String = ""
    Public Property ContactMiddleName As String = ""
    Public Property ContactContactName As String = ""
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
    Public Property ContactBirthDate As Date?
    Public Property ContactGender As String = ""
    Public Property ContactDriverLicense As String = ""
    ''' <summary>
    ''' The list and the preference object are created with each instance, so they exist even when
    ''' no values have been loaded.
    ''' </summary>
    Public Property ContactPreferredContactMethods As New List(Of String)
    Public Property ContactCommunicationPreferences As New ContactCommunicationPreference
    ''' <summary>
    ''' Guid.Empty marks no assigned sales rep, which is the same value AppointmentContactVehicleGet
    ''' uses as its default filter.
    ''' </summary>
    Public Property ContactSalesRepRef As Guid = Guid.Empty
    Public Property ContactLanguage As String = ""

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
    Public Property VehicleOdometer As Integer = 0
    ''' <summary>
    ''' Both colours are created with each instance, so an exterior or interior colour member can be
    ''' read without a Nothing check.
    ''' </summary>
    Public Property VehicleExteriorColor As New VehicleColor
    Public Property VehicleInteriorColor As New VehicleColor
    Public Property VehicleEngine As String = ""
    Public Property VehicleCylinders As String = ""
    Public Property VehicleTransmission As String = ""
    ''' <summary>
    ''' This field has no default, unlike its neighbours, so it is Nothing until it is assigned.
    ''' </summary>
    Public Property VehicleFuel As String
    Public Property VehicleInServiceDate As DateTime?
    Public Property VehicleLastServiceDate As DateTime?
    Public Property VehicleLastServiceMileage As Integer = 0
    Public Property VehicleNotes As String = ""
    Public Property VehicleCriticalMemo As String = ""

End Class
