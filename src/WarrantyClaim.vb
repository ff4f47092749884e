''' <summary>
''' Holds one warranty claim, with its header, job and extended properties as nested objects. Id is
''' computed on every read from SerialNumber and ClaimRef, so changing either changes the key.
''' WarrantyHeader carries the claim's customer, vehicle and mileage details.
''' </summary>
Public Class WarrantyClaim


  Public ReadOnly Property Id As String
    Get
      ' SerialNumber must not be Nothing here because ToLower is called on it directly. For
      ' example, SerialNumber "AB12" gives "ab12/" followed by the ClaimRef Guid text.
      Return Me.SerialNumber.ToLower + "/" + Me.ClaimRef.ToString
    End Get
  End Property

  ''' <summary>
  ''' Starts as a non-Nothing string, so Id can be read on a new instance.
  ''' </summary>
  Public Property SerialNumber As String = ""
  Public Property ClaimRef As Guid = Guid.Empty
  Public Property Status As Integer = -1

  Public Property RepairOrderId As Guid
  Public Property RepairOrder As String
  Public Property ReferenceNumber As Integer

  Public Property SubmitDate As Date?
  Public Property LastResponseDate As Date?
  Public Property Request As Integer
  Public Property ClaimTypeCode As String
  Public Property TotalTax As Decimal
  Public Property ClaimCategory As String
  Public Property ClaimState As Integer
  Public Property Manufacturer As String
  Public Property Country As String
  Public Property SubCode As String
  Public Property IsPosted As Boolean
  Public Property HasAttachment As Boolean
  Public Property DCStatus As Integer
  Public Property ClaimNumber As String
  Public Property CampaignCode As String
  ''' <summary>
  ''' Created along with the claim, so Header, Job and ExtendedProperties are not Nothing on a new
  ''' instance unless they are reassigned.
  ''' </summary>
  Public Property Header As New WarrantyHeader
  Public Property Job As New WarrantyJob
  Public Property ExtendedProperties As New ExtendedPropertyCollection

  Public Property LastUpdate As Date
  Public Property SubmitUpdate As Date


End Class
  Public Class WarrantyHeader
    Public Property Id As Guid
    Public Property FirstName As String
    Public Property Lastname As String
    Public Property Vin As String
    Public Property DateOpened As Date?
    Public Property DateCompleted As Date?
    Public Property MileIn As Decimal
    Public Property MileOut As Decimal
    Public Property CsrCode As String
    Public Property CsrSIN As String
    Public Property ContactID As Guid
    Public Property ManufacturerId As String
  Public Property ReciprocalTransaction As Boolean
  Public Property ContactCode As String
  Public Property DistanceUnit As String
  Public Property Memo As String
  End Class
