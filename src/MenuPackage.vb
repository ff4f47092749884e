Public Class MenuPackage
    ''' <summary>
    ''' Derived key made of the lowercased SerialNumber, "/", and the lowercased MenuPackageId.
    ''' For example, SerialNumber "ABC" gives "abc/" followed by the Guid text. Serial numbers
    ''' that differ only in case give the same Id. A Nothing SerialNumber leaves "/" first.
    ''' </summary>
    Public ReadOnly Property Id As String
        Get
            Return SerialNumber?.ToLower & "/" & MenuPackageId.ToString.ToLower
        End Get
    End Property

    Public Property MenuPackageId As Guid
    Public Property SerialNumber As String

    Public Property Code As String
    Public Property Description As String
    <Obsolete("Removed in 10.18")>
    Public Property Skill As String
    <Obsolete("Removed in 10.18")>
    Public Property VehicleCriteria As String = ""
    <Obsolete("Removed in 10.18")>
    Public Property DueBillAvailable As Boolean = True
    ''' <summary>
    ''' Superseded by Groups. Both lists start empty rather than Nothing, so callers can add to
    ''' either without creating it first.
    ''' </summary>
    <Obsolete("Replaced by the Groups Property in 10.18")>
    Public Property Packages As New List(Of MenuPackageItem)

    ''' <summary>
    ''' Each group carries its own Skill and Items, which take the place of the obsolete
    ''' package-level Skill and Packages.
    ''' </summary>
    Public Property Groups As New List(Of MenuPackageGroup)

    Public Property LastUpdate As DateTime

    Public Property IsInactive As Boolean

    ''' <summary>
    ''' Nullable, so Nothing is distinct from an empty Guid.
    ''' </summary>
    Public Property InspectionRef As Guid?
End Class

Public Class MenuPackageGroup
    Public Property Id As Guid
    Public Property DisplayName As String
    Public Property GroupType As MenuPackageGroupType
    Public Property Skill As String
    Public Property Items As New List(Of MenuPackageItem)
End Class

Public Class MenuPackageItem
    Public Property Id As Guid
    Public Property Description As String
    Public Property ShopSupplies As Decimal
    Public Property Group As String
    Public Property PricingType As String
    ''' <summary>
    ''' Held independently of the Price values on LabourLines and PartLines. Nothing in this
    ''' class totals the lines into these fields.
    ''' </summary>
    Public Property LabourPrice As Decimal
    Public Property PartsPrice As Decimal

    Public Property LabourLines As New List(Of MenuPackageLabourLine)
    Public Property PartLines As New List(Of MenuPackagePartsLine)
    Public Property NewRequest As Boolean = False

    ''' <summary>
    ''' Exposed to allow the addition of "Retail Operations" Allowed Hours without exposing the LabourHours Field in the REST FW.
    ''' </summary>
    ''' <returns></returns>
    Public Property AllowedHours As Decimal = 0


End Class

Public Class MenuPackageLabourLine
    Public Property OpCode As String
    Public Property OpDescription As String
    Public Property SoldHours As Decimal
    Public Property Price As Decimal
End Class

Public Class MenuPackagePartsLine
    Public Property PartNumber As String
    Public Property PartDescription As String
    Public Property Requested As Decimal
    Public Property Price As Decimal
    Public Property Cost As Decimal
End Class
