Imports ServiceStack.ServiceHost

'''''''''''''
'UP
'''''''''''''
<Restrict(VisibilityTo:=EndpointAttributes.None)>
Public Class UPGet
    Implements IReturn(Of UpGetResponse)
    '''<summary>
    '''Gets info related to only one UP 
    '''</summary>
    Public Property SerialNumber As String

    ''' <summary>
    ''' Find with UPId
    ''' </summary>
    Public Property UPId As Guid = Guid.Empty

    ''' <summary>
    ''' Find UPs attached to this Contact
    ''' </summary>
    Public Property ContactRef As Guid = Guid.Empty

    ''' <summary>
    ''' Find UPs attached to this AutoQuote Lead
    ''' </summary>
    Public Property ProspectRef As Guid = Guid.Empty

    Public Property AssignedEmployeeRef As Guid = Guid.Empty

    ''' <summary>
    ''' Find UPs with this status'
    ''' </summary>
    ''' <see cref="UP.UPStatus"/>
    Public Property UPStatus() As Integer = -1

    ''' <summary>
    ''' The lead reference from AQ (just info)
    ''' </summary>
    Public Property LeadRef As String = String.Empty

    ''' <summary>
    ''' Find links with this email address.  Could be used to find a link without a Contact entity yet.
    ''' </summary>
    Public Property EmailAddress() As String = String.Empty

    ''' <summary>
    ''' Find only links with this FirstName, needs to be used with EmailAddress
    ''' </summary>
    Public Property FirstName() As String = String.Empty

    ''' <summary>
    ''' Find only links with this LastName, needs to be used with EmailAddress
    ''' </summary>
    Public Property LastName() As String = String.Empty

    ''' <summary>
    ''' Filter by Modified on since, use null for no filtering on Modified on
    ''' </summary>
    Public Property ModifiedSince() As DateTime?
    ''' <summary>
    ''' Filter by Modified on until, use null for no filtering on Modified on
    ''' </summary>
    Public Property ModifiedUntil() As DateTime?

End Class
''' <summary>
''' UPs has no initializer and may be Nothing in a response that was never filled.
''' </summary>
Public Class UpGetResponse
    ''' <summary>
    ''' Holds a list of UPs
    ''' </summary>
    Public Property UPs As List(Of UP)
End Class

''' <summary>
''' VisibilityTo None hides this request from the ServiceStack metadata pages. It does not limit
''' who may call it.
''' </summary>
<Restrict(VisibilityTo:=EndpointAttributes.None)>
Public Class UPSave
    Implements IReturn(Of Confirmation)
    ''' <summary>
    ''' Starts as a new UP so UPInfo is not Nothing when the body leaves it out.
    ''' </summary>
    Public Property UPInfo() As New UP
End Class

<Restrict(VisibilityTo:=EndpointAttributes.None)>
Public Class UPChange
    Implements IReturn(Of Confirmation)

    Public Property UPInfo() As New UP
    Public Property IsAsynchronous() As Boolean = True
    Public Property UserRequest() As String
End Class

<Restrict(VisibilityTo:=EndpointAttributes.None)>
Public Class UPTransfer
    Implements IReturn(Of Confirmation)


    ''' <summary>
    ''' Filter by Modified on since, use null for no filtering on Modified on
    ''' </summary>
    Public Property StartDate() As DateTime?
    ''' <summary>
    ''' Filter by Modified on until, use null for no filtering on Modified on
    ''' </summary>
    Public Property EndDate() As DateTime?
End Class

'''''''''''''
'ShopProcess
'''''''''''''
<Restrict(VisibilityTo:=EndpointAttributes.None)>
Public Class ShopProcess
    Implements IReturn(Of Confirmation)
    Public Property ShopInfo() As New Shop
End Class


'''''''''''''
'RO
'''''''''''''
<Restrict(VisibilityTo:=EndpointAttributes.None)>
Public Class RepairOrderUpload
    Implements IReturn(Of Confirmation)
    Public Property MessageId() As Int32 = -1
    ''' <summary>
    ''' A client that omits this flag gets True.
    ''' </summary>
    Public Property IsAsynchronous() As Boolean = True
    Public Property SerialNumber() As String = ""
    ''' <summary>
    ''' The raw payload has no initializer and is Nothing unless the client sends bytes.
    ''' </summary>
    Public Property RepairOrderInfo() As Byte()

    ''' <summary>
    ''' Initialized for the same reason, letting callers add to the list without a null check.
    ''' </summary>
    Public Property RepairOrderSaves As New List(Of RepairOrder)
End Class

<Restrict(VisibilityTo:=EndpointAttributes.None)>
Public Class RepairOrderTransfer
    Implements IReturn(Of Confirmation)

    ''' <summary>
    ''' Filter by Modified on since, use null for no filtering on Modified on
    ''' </summary>
    Public Property StartDate() As DateTime?
    ''' <summary>
    ''' Filter by Modified on until, use null for no filtering on Modified on
    ''' </summary>
    Public Property EndDate() As DateTime?
End Class
<Restrict(VisibilityTo:=EndpointAttributes.None)>
Public Class RepairOrderSave
    Implements IReturn(Of Confirmation)
    Public Property RepairOrderInfo() As New RepairOrder
End Class
'''''''''''''
'SpecialOrderPart
'''''''''''''
<Restrict(VisibilityTo:=EndpointAttributes.None)>
Public Class SpecialOrderPartUpload
    Implements IReturn(Of Confirmation)
    Public Property MessageId() As Int32 = -1
    Public Property IsAsynchronous() As Boolean = True
    Public Property SerialNumber() As String = ""
    Public Property SpecialOrderPartInfo() As Byte()
    ''' <summary>
    ''' Both lists start empty rather than Nothing, so an upload may carry saves, deletes, both
    ''' or neither.
    ''' </summary>
    Public Property SpecialOrderPartSaves As New List(Of SpecialOrderPart)
    Public Property SpecialOrderPartDeletes As New List(Of SpecialOrderPart)
End Class

''' <summary>
''' Has no Restrict attribute, so unlike its neighbours it appears in the metadata pages.
''' </summary>
Public Class SpecialOrderPartGet
    Implements IReturn(Of SpecialOrderPartGetResponse)
    ''' <summary>
    ''' Unlike SpecialOrderPartUpload, SerialNumber has no default here and stays Nothing when
    ''' omitted.
    ''' </summary>
    Public Property SerialNumber As String
    Public Property PartNumber As String = String.Empty
    Public Property ContactRef As Guid = Guid.Empty
    Public Property ModifiedSince As DateTime?
    Public Property ModifiedUntil As DateTime?
    Public Property ActivitySince As DateTime?
    Public Property ActivityUntil As DateTime?
    ''' <summary>
    ''' No initializer, so this is Nothing when the client omits it. Readers must check before
    ''' enumerating.
    ''' </summary>
    Public Property SpecialOrderReferenceIdList As List(Of Guid)
End Class

Public Class SpecialOrderPartGetResponse
    Public Property Parts As List(Of SpecialOrderPart)
End Class

<Restrict(VisibilityTo:=EndpointAttributes.None)>
<Route("/ThirdParty")>
Public Class ThirdPartyGet
    Implements IReturn(Of ThirdPartyGetResponse)

End Class

Public Class ThirdPartyGetResponse
    ''' <summary>
    ''' Holds a list of ThirdParty (Third Party Subscriber)
    ''' </summary>
    Public Property ThirdPartyList As List(Of ThirdParty)
    ''' <summary>
    ''' Read-only and computed from ThirdPartyList, so it has no setter for a deserializer to
    ''' fill.
    ''' </summary>
    Public ReadOnly Property GroupBySerialNumber() As IEnumerable(Of IGrouping(Of Tuple(Of String, String), ThirdParty))
        Get
            ' Tuple equality compares both items by value, so subscribers sharing the same
            ' SerialNumber and DealershipName pair land in one group. The grouping is rebuilt
            ' on each read. It is Nothing if ThirdPartyList is Nothing.
            Return ThirdPartyList?.GroupBy(Function(x) Tuple.Create(x.SerialNumber, x.DealershipName))
        End Get
    End Property
End Class

''' <summary>
''' The one-segment route leaves DealershipName at its empty default.
''' </summary>
<Restrict(VisibilityTo:=EndpointAttributes.None)>
<Route("/ThirdPartySubscription/{SerialNumber}")>
<Route("/ThirdPartySubscription/{SerialNumber}/{DealershipName}")>
Public Class ThirdPartySubscriptionGet
    Implements IReturn(Of ThirdPartySubscriptionGetResponse)


    Public Property SerialNumber As String = ""
    '''<summary>
    '''Gets info related to dealership
    '''</summary>
    Public Property DealershipName As String = ""
End Class

Public Class ThirdPartySubscriptionGetResponse
    Public Property SerialNumber As String
    Public Property DealershipName As String
    Public Property Subscriptions As List(Of ThirdPartySubscription)
End Class

<Restrict(VisibilityTo:=EndpointAttributes.None)>
<Route("/ThirdPartySubscriptionList/{SerialNumber}")>
Public Class ThirdPartySubscriptionListGet
    Implements IReturn(Of ThirdPartySubscriptionListGetResponse)
    Public Property SerialNumber As String = ""
End Class

Public Class ThirdPartySubscriptionListGetResponse
    Public Property Subscriptions As List(Of ThirdPartySubscription)
End Class

''' <summary>
''' EndpointRef comes before SerialNumber in this path, the reverse of the subscription hit
''' route.
''' </summary>
<Restrict(VisibilityTo:=EndpointAttributes.None)>
<Route("/ThirdPartyHit/{EndpointRef}/{SerialNumber}")>
Public Class ThirdPartyHitGet
    Implements IReturn(Of ThirdPartyHitGetResponse)
    Public Property SerialNumber As String = ""
    ''' <summary>
    ''' A route always supplies this segment, so -1 remains only when the request is sent
    ''' without the route.
    ''' </summary>
    Public Property EndpointRef As Integer = -1
End Class

Public Class ThirdPartyHitGetResponse
    Public Property aList As List(Of ThirdPartyRequestInfo)
End Class


''' <summary>
''' Shares the /ThirdPartySubscription prefix with ThirdPartySubscriptionGet. Only the
''' five-segment form reaches this class. EndpointRef must be a numeric segment to bind to
''' Integer. EndpointRefList has no path slot, so it can only come from the query string or
''' body.
''' </summary>
<Restrict(VisibilityTo:=EndpointAttributes.None)>
<Route("/ThirdPartySubscription/{SerialNumber}/{EndpointRef}/{DealershipName}/{EndpointName}")>
Public Class ThirdPartySubscriptionHitGet
    Implements IReturn(Of ThirdPartySubscriptionHitGetResponse)
    '''<summary>
    '''Gets info related to dealership
    '''</summary>
    Public Property DealershipName As String = String.Empty
    '''<summary>
    '''Gets info related to SerialNumber
    '''</summary>
    Public Property SerialNumber As String = String.Empty
    '''<summary>
    '''Gets info related to EndpointRef
    '''</summary>
    Public Property EndpointRef As Integer = -1
    '''<summary>
    '''Gets info related to EndpointName
    '''</summary>
    Public Property EndpointName As String = String.Empty
    '''<summary>
    '''Gets info related to a list of EndpointRef
    '''</summary>
    Public Property EndpointRefList As List(Of Integer)
End Class

Public Class ThirdPartySubscriptionHitGetResponse
    Public Property RequestHitInfo As List(Of ThirdPartyRequestInfo)
End Class
