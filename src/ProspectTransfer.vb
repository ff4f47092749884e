Imports VELVATIX.Common.ServiceModel
Imports ServiceStack.ServiceHost

''' <summary>
''' There is no constructor, so StartDate and EndDate stay Nothing until set. Date carries no
''' offset, so the type does not enforce the time zone rule.
''' </summary>
<Restrict(VisibilityTo:=EndpointAttributes.None)>
Public Class ProspectTransfer
    Implements IReturn(Of Confirmation)

    ''' <summary>
    ''' Transaction date information in Start Day from which the transaction
    ''' is to be replayed.
    ''' <remarks>Should only be used in Indian Time Zone</remarks>
    ''' </summary>
    Public Property StartDate As Date?

    ''' <summary>
    ''' Transaction date information in Start Day till which the transaction 
    ''' is to be replayed.
    ''' <remarks>Should only be used in Indian Time Zone</remarks>
    ''' </summary>
    Public Property EndDate As Date?


End Class
