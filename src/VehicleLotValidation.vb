' Models a lot validation run for one serial, holding its lot, dates, entries and notes. Each
' entry and each note points back to its run through ValidationRef.
Imports System.Collections.Generic
Imports System

Public Class VehicleLotValidation

    ''' <summary>
    ''' Built as lowercase serial, "/", lowercase ValidationId. SerialNumber must be set first,
    ''' or Id starts with "/".
    ''' </summary>
    Public ReadOnly Property Id As String
        Get
            Return SerialNumber?.ToLower & "/" & ValidationId.ToString.ToLower
        End Get
    End Property

    Public Property ValidationId As Guid
    Public Property Lot As VehicleLotValidationLot
    Public Property StartDate As Date
    ''' <summary>
    ''' Nullable, so a run without an end date can be represented.
    ''' </summary>
    Public Property EndDate As Date?
    Public Property SerialNumber As String
    ''' <summary>
    ''' Not initialized here, so Entries and ValidationNotes stay Nothing until a caller assigns
    ''' lists.
    ''' </summary>
    Public Property Entries As List(Of VehicleLotValidationEntry)
    Public Property LastUpdate As Date
    Public Property ValidationNotes As List(Of VehicleLotValidationNote)


End Class
Public Class VehicleLotValidationEntry

    Public Property Id As Guid
    Public Property Vehicle As VehicleLotValidationVehicle
    Public Property ValidationRef As Guid
    Public Property UserRef As Guid
    Public Property EntryDate As Date
    Public Property Notes As String
    Public Property Status As String
    ''' <summary>
    ''' Each entry carries its own SerialNumber alongside the one on its run.
    ''' </summary>
    Public Property SerialNumber As String

End Class
Public Class VehicleLotValidationNote

    Public Property Id As Guid
    Public Property Note As String
    Public Property UserRef As Guid
    Public Property ValidationRef As Guid
    Public Property EntryDate As Date

End Class
