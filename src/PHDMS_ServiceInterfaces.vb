' Holds the response types returned by the request classes, plus one more request. A new
' Confirmation reports success with empty message and reference strings unless the handler changes
' them.
Imports System.Collections.Generic
Imports ServiceStack.ServiceHost

Public Class Confirmation
    Public Property WasSuccessful() As Boolean = True
    Public Property Message() As String = ""
    Public Property ReferenceId() As String = ""
    Public Property ReferenceNumber() As String = ""
End Class
Public Class ContactGetResponse
    ''' <summary>
    ''' Has no initialiser, so it stays Nothing until the handler assigns a list.
    ''' </summary>
    Public Property Contacts() As List(Of Contact)
End Class
Public Class ContactVehicleGetResponse
    Public Property Items() As List(Of ContactVehicle)
End Class
Public Class ContactChange : Implements IReturn(Of Confirmation)
    Public Property ContactInfo As Contact = New Contact
    Public Property IsAsynchronous As Boolean = True
    Public Property UserRequest As String
    Public Property UserRef As Guid = Guid.Empty
End Class
