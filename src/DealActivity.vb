' Plain data holders for a deal's status options and its logged activities, with no logic of their
' own. A DealActivity links one contact, by phone, internet or visit, to the staff involved, its
' result and the sales steps it reached.
Imports System.Collections.Generic

Public Class DealStatus
    Public Property StatusRef As Integer
    Public Property StatusName As String
    Public Property StatusSystemType As String
    Public Property UserRef As System.Guid
    Public Property UserName As String
    Public Property IsSelected As Boolean
    Public Property EffectiveDate As System.DateTime?
End Class

Public Class DealActivity
    Public Property Id As Guid
    Public Property ActivityRef As Guid
    Public Property ActivityName As String
    Public Property ActivityCategory As ActivityTypeCategory
    Public Property ResultRef As Guid
    Public Property ResultName As String
    Public Property ResultDealStatus As String
    Public Property GreeterRef As Guid
    Public Property GreeterName As String
    Public Property SalesRepRef As Guid
    Public Property SalesRepName As String
    Public Property ManagerRef As Guid
    Public Property ManagerName As String
    ''' <summary>
    ''' No initializer, so this is Nothing until a caller assigns a list.
    ''' </summary>
    Public Property SalesSteps As List(Of DealSalesStep)
    ''' <summary>
    ''' These dates are nullable, so Nothing means the moment was not recorded.
    ''' </summary>
    Public Property CreatedDate As DateTime?
    Public Property EngagementDate As DateTime?
    Public Property ActionedDate As DateTime?
    Public Property Notes As String
    Public Property IsDeleted As Boolean
    Public Enum ActivityTypeCategory
        Phone
        Internet
        Visit
    End Enum
End Class
