' Vehicle lookup request and its response: callers set any mix of filter properties and get back a
' Vehicles list. Text filters default to empty strings, while StatusList, VehicleIDList and
' LotAccessDivisions default to Nothing. IncludeInactive works out its own default from the
' identifier fields unless a caller sets it.
Imports ServiceStack.ServiceHost
Public Class VehicleGet
  Implements IReturn(Of VehicleGetResponse)

  ''' <summary>
  ''' Backing store for IncludeInactive; Nothing means the caller made no choice, so the getter
  ''' derives a value.
  ''' </summary>
  Private _IncludeInactive As Boolean?

  Public Property SerialNumber As String
  Public Property VehicleId As Guid = Guid.Empty
  Public Property Year As String = String.Empty
  Public Property YearFrom As String = String.Empty
  Public Property YearTo As String = String.Empty
  Public Property Make As String = String.Empty
  Public Property Model As String = String.Empty
  Public Property Trim As String = String.Empty
  Public Property ModelNumber As String = String.Empty
  Public Property StockNumber As String = String.Empty
  Public Property VIN As String = String.Empty
  Public Property LicenseNumber As String = String.Empty
  Public Property Lot As String = String.Empty
  Public Property Status As String = String.Empty
  Public Property StatusList As List(Of String)
  Public Property OwnerRef As Guid = Guid.Empty
  Public Property ModifiedSince As DateTime?
  Public Property ModifiedUntil As DateTime?
  Public Property LastSaleSince As DateTime?
  Public Property VehicleIDList As List(Of Guid)
  Public Property IncludeInactive As Boolean?
    Get
      If Not _IncludeInactive.HasValue Then
        ' When unset, this yields True if any single-vehicle identifier is given; for example,
        ' only VIN set gives True, and no identifiers gives False.
        If VehicleId <> Guid.Empty Or
           Not String.IsNullOrWhiteSpace(VIN) Or
           Not String.IsNullOrWhiteSpace(StockNumber) Or
           Not String.IsNullOrWhiteSpace(LicenseNumber) Then
          Return True
        Else
          Return False
        End If
      Else
        Return _IncludeInactive
      End If
    End Get
    Set(ByVal value As Boolean?)
      _IncludeInactive = value
    End Set
  End Property
  Public Property IncludeBuildVehicles As Boolean? = False
  Public Property IncludeBlankLot As Boolean? = False
  Public Property ShortVIN As String = String.Empty
  Public Property ResultLimit As Integer = 0
  Public Property LotAccessDivisions As List(Of Integer) = Nothing
  Public Property OdometerTo As Integer = 0
  Public Property OdometerFrom As Integer = 0
End Class
''' <summary>
''' Vehicles starts as an empty list, so a response with no results still holds a list, not Nothing.
''' </summary>
Public Class VehicleGetResponse
  Public Property Vehicles As List(Of Vehicle) = New List(Of Vehicle)
End Class
