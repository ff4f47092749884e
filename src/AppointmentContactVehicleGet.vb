Imports ServiceStack.ServiceHost
Imports System.Collections.Generic

''' <summary>
''' all the required fields from the Insert of an Appointment.
''' and from the Insert for either weither a Contact or Vehicle or both
''' or from the Update of an Appoint without relative to a Contact or Vehicle.
''' This class is required by the notification process's correlate the relationship aspect
''' between Appointment and Contacts ans/or Vihicles
''' It's created in the DTOEvent and used at the Controller
''' </summary>
''' <remarks>Date 4/22/2020</remarks>
Public Class AppointmentContactVehicleInfo

    ''' <summary>
    ''' Only the name and vehicle strings start as empty strings, so those are never Nothing on
    ''' a new instance; AppointmentStatus is not set here and starts as Nothing.
    ''' </summary>
    Public Sub New()
        ContactLastName = ""
        ContactFirstName = ""
        VehicleMake = ""
        VehicleModel = ""
        VehicleTrim = ""
        VehicleYear = ""
    End Sub

    'Appointment Data
    Public Property AppointmentId As Guid
    Public Property AppointmentNumber As Integer
    ''' <summary>
    ''' Nullable, so Nothing (not known) stays distinct from False.
    ''' </summary>
    Public Property AppointmentIsWaiter As Boolean?
    Public Property AppointmentTime As DateTime
    Public Property AppointmentPickupTime As DateTime?
    Public Property AppointmentStatus As String
    'Contact Data
    Public Property ContactId As Guid
    Public Property ContactLastName As String
    Public Property ContactFirstName As String
    'Vehicle Data
    Public Property VehicleId As Guid
    Public Property VehicleMake As String
    Public Property VehicleModel As String
    Public Property VehicleTrim As String
    ''' <summary>
    ''' Year is held as a String, matching the other vehicle text fields, not as a number.
    ''' </summary>
    Public Property VehicleYear As String

End Class


''' <summary>
''' The instance of data object used to carry the Appoint attributes
''' that may be converted to attributes of a real Appointment model
''' inside Partner.
''' </summary>
Public Class AppointmentContactVehicleGet
    Implements IReturn(Of AppointmentContactVehicleGetResponse)


    ''' <summary>
    ''' Ids default to Guid.Empty, numbers to 0 and text to empty; SerialNumber, the date bounds
    ''' and both lists are not set and start as Nothing.
    ''' </summary>
    Public Sub New()
        AppointmentId = Guid.Empty
        AppointmentNumber = 0
        RawAppointmentNumber = String.Empty
        ContactRef = Guid.Empty
        VehicleRef = Guid.Empty
        Status = String.Empty
        Shop = String.Empty
        ContactSalesRepRef = Guid.Empty
        ContactLastName = String.Empty
        VehicleVIN = String.Empty
    End Sub

    Public Property SerialNumber As String
    Public Property AppointmentId As Guid
    Public Property AppointmentNumber As Integer
    Public Property RawAppointmentNumber As String
    Public Property ContactRef As Guid
    Public Property VehicleRef As Guid
    Public Property Status As String
    ''' <summary>
    ''' Each bound of the ranges below is nullable, so either end can be left unset.
    ''' </summary>
    Public Property AppointmentSince As DateTime?
    Public Property AppointmentUntil As DateTime?
    Public Property ModifiedSince As DateTime?
    Public Property ModifiedUntil As DateTime?
    Public Property Shop As String
    Public Property ContactSalesRepRef As Guid
    Public Property AppointmentNumberList As List(Of Integer)
    Public Property RawAppointmentNumberList As List(Of String)
    Public Property ContactLastName As String
    Public Property VehicleVIN As String

End Class

''' <summary>
''' The instance of data object used to carry the collection of AppointmentContactvihicle
''' representing the general structure of Appointment inside Partner.
''' </summary>
Public Class AppointmentContactVehicleGetResponse
    Public Sub New()
    End Sub

    ''' <summary>
    ''' Not created by the constructor, so Items is Nothing until assigned.
    ''' </summary>
    Public Property Items As List(Of AppointmentContactVehicle)
End Class
