' Requests to change a parts quote and to query parts quotes by identity, number, contact, status
' or date ranges.
Imports ServiceStack.ServiceHost

Public Class PartsQuoteChange
    Implements IReturn(Of Confirmation)
    Public Property PartsQuoteInfo As New PartsQuote
    Public Property IsAsynchronous As Boolean = True
    Public Property UserRequest As String
End Class

Public Class PartsQuoteGet
    Implements IReturn(Of PartsQuoteGetResponse)
    Public Property SerialNumber As String
    ''' <summary>
    ''' The identity filters start at Guid.Empty and 0 and the string filters start empty, while
    ''' PartsQuoteIdList and the dates start as Nothing.
    ''' </summary>
    Public Property PartsQuoteId As Guid = Guid.Empty
    Public Property PartsQuoteIdList As List(Of Guid)
    Public Property PartsQuoteNumber As Integer = 0
    Public Property RawPartsQuoteNumber As String = String.Empty
    Public Property ContactRef As Guid = Guid.Empty
    Public Property Status As String = String.Empty
    Public Property OpenedSince As Date?
    Public Property OpenedUntil As Date?
    Public Property ModifiedSince As Date?
    Public Property ModifiedUntil As Date?
End Class
