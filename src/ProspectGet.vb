Imports ServiceStack.ServiceHost

''' <summary>
''' Query filters for prospects, hidden from the ServiceStack metadata pages and answered with a
''' ProspectGetResponse.
''' </summary>
<Restrict(VisibilityTo:=EndpointAttributes.None)>
Public Class ProspectGet
    Implements IReturn(Of ProspectGetResponse)

    ''' <summary>
    ''' SerialNumber gets no default and stays Nothing, and the four Date? bounds also stay
    ''' Nothing until set.
    ''' </summary>
    Public Sub New()
        ' Guid filters default to Guid.Empty and text filters to empty strings, so none of
        ' these is Nothing after construction.
        ProspectId = Guid.Empty
        ContactRef = Guid.Empty
        EmployeeRef = Guid.Empty
        ProspectStatus = String.Empty
        ProspectType = String.Empty
        ProspectSource = String.Empty
        VehicleType = String.Empty
    End Sub

    ''' <summary>
    ''' Serial Number implies from which Prospect are to be uploaded.
    ''' </summary>
    Public Property SerialNumber As String

    ''' <summary>
    ''' Primary key of the Prospect to be queried
    ''' </summary>
    Public Property ProspectId As Guid

    ''' <summary>
    ''' Contact Information for the Prospect to be queried
    ''' </summary>
    Public Property ContactRef As Guid

    ''' <summary>
    ''' Information of the Prospect creating Contact.
    ''' </summary>
    Public Property EmployeeRef As Guid

    ''' <summary>
    ''' Current Sales Status of the Prospect 
    ''' </summary>
    Public Property ProspectStatus As String

    ''' <summary>
    ''' Current Status of the Prospect 
    ''' </summary>
    Public Property ProspectType As String

    ''' <summary>
    ''' References from where the prospect came from.
    ''' </summary>
    Public Property ProspectSource As String

    ''' <summary>
    ''' Vehicle information for the Prospect
    ''' </summary>
    Public Property VehicleType As String

    ''' <summary>
    ''' Date and Time Information of Prospect closing Since
    ''' </summary>
    Public Property ClosedSince As Date?

    ''' <summary>
    ''' Date and Time Information of Prospect closing Until
    ''' </summary>
    Public Property ClosedUntil As Date?

    ''' <summary>
    ''' Date and Time Information of Prospect Latest Modification Occur Since
    ''' </summary>
    Public Property ModifiedSince As Date?

    ''' <summary>
    ''' Date and Time Information of Prospect Latest Modification Occur Until
    ''' </summary>
    Public Property ModifiedUntil As Date?

End Class

''' <summary>
''' Response class of Prospect Get operation.
''' </summary>
''' <remarks>This class is desigend to serve two purposes:
'''     <para>Return Server Completion Information back to source</para>
'''  <para>Sends list of prospects to be processed</para>
''' </remarks>
Public Class ProspectGetResponse

    ''' <summary>
    ''' List of Prospect which Server feels should be processed by client.
    ''' </summary>
    Public Property Prospects As List(Of Prospect)

End Class
