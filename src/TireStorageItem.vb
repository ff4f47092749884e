''' <summary>
''' Describes a tire storage item together with its labour lines and part lines, and defines both
''' line types. The constructor sets every member to an empty string, zero, Guid.Empty or a new
''' empty list, so a fresh item has no null strings or lists. This includes the obsolete Code and
''' SystemType.
''' </summary>
Public Class TireStorageItem
    Public Sub New()
        _code = String.Empty
        _shopSupplies = 0
        _description = String.Empty
        _maintenanceRef = Guid.Empty
        _id = Guid.Empty
        _systemType = 0
        _skill = String.Empty
        _labourLines = New List(Of TireStorageLabourLine)
        _partLines = New List(Of TireStoragePartLine)
    End Sub

    ''' <summary>
    ''' we will generate this locally if it doesn't exist
    ''' </summary>
    <Obsolete("Removed in 10.18")>
    Public Property Code As String
    Public Property ShopSupplies As Decimal
    Public Property Description As String
    Public Property MaintenanceRef As Guid
    ''' <summary>
    ''' if maintenanceRef is empty...
    ''' </summary>
    Public Property Id As Guid

    ''' <summary>
    ''' if id is empty...
    ''' </summary>
    <Obsolete("Moved to TireStorageGroup in 10.18")>
    Public Property SystemType As Integer
    Public Property Skill As String
    'Labour
    Public Property LabourLines As List(Of TireStorageLabourLine)
    Public Property PartLines As List(Of TireStoragePartLine)
End Class

''' <summary>
''' Holds one labour line: an operation code and description, sold hours and a price. The
''' constructor starts each of these at an empty string or zero.
''' </summary>
Public Class TireStorageLabourLine
    Public Sub New()
        Id = Guid.Empty
        OpCode = String.Empty
        OpDescription = String.Empty
        SoldHours = 0
        Price = 0
    End Sub

    Public Property Id As Guid
    Public Property OpCode As String
    Public Property OpDescription As String
    Public Property SoldHours As Decimal
    Public Property Price As Decimal
End Class

''' <summary>
''' Holds one part line: a part number and description, a Requested amount and a price. The
''' constructor starts each of these at an empty string or zero.
''' </summary>
Public Class TireStoragePartLine
    Public Sub New()
        Id = Guid.Empty
        PartNumber = String.Empty
        PartDescription = String.Empty
        Requested = 0
        Price = 0
    End Sub

    Public Property Id As Guid
    Public Property PartNumber As String
    Public Property PartDescription As String
    Public Property Requested As Decimal
    Public Property Price As Decimal
End Class
