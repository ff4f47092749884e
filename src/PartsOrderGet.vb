' Requests to change a parts order and to query parts orders by serial number, order fields, dates
' or a list of order numbers.
Imports ServiceStack.ServiceHost

Public Class PartsOrderChange
    Implements IReturn(Of Confirmation)
    Public Property PartsOrderInfo As New PartsOrder
    Public Property IsAsynchronous As Boolean = True
    Public Property UserRequest As String
End Class

Public Class PartsOrderGet
    Implements IReturn(Of PartsOrderGetResponse)
    Public Property SerialNumber As String
    Public Property OrderNumber As String = String.Empty
    Public Property ReferenceNumber As String = String.Empty
    Public Property Supplier As String = String.Empty
    Public Property Status As String = String.Empty
    Public Property OrderDate As Date?
    Public Property ModifiedSince As Date?
    Public Property SubmissionDate As Date?
    ''' <summary>
    ''' This list starts as Nothing, unlike the string filters, which start empty.
    ''' </summary>
    Public Property OrderNumberList As List(Of String)
End Class
