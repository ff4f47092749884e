' Declares the message-status types. MessageConfirmation holds a status and reference texts,
' MessageConfirmationGet asks for one by message id and serial number, MessageNotify posts to a
' route whose {Id} segment fills its Id property and expects no reply, and NotificationChange
' submits a Notification.
Imports ServiceStack.ServiceHost

#Region "MessageConfirmation"

Public Class MessageConfirmation
  ''' <summary>
  ''' Defaults to Pending, and the text fields default to empty strings rather than Nothing.
  ''' </summary>
  Public Property Status As Message.StatusTypes = Message.StatusTypes.Pending
  Public Property ConfirmationMessage As String = ""
  Public Property ReferenceId As String = ""
  Public Property ReferenceNumber As String = ""
End Class

<Restrict(VisibilityTo:=EndpointAttributes.None)>
Public Class MessageConfirmationGet
  Implements IReturn(Of MessageConfirmation)

  Public Property MessageId As Integer = 0
  Public Property SerialNumber As String = String.Empty
End Class

<Route("/MessageNotify/{Id}")>
<Restrict(VisibilityTo:=EndpointAttributes.None)>
Public Class MessageNotify
  Implements IReturnVoid

  Public Property Id As Integer
  Public Property SerialNumber As String
  Public Property Envelope As MessageEnvelope
End Class

Public Class NotificationChange
  Implements IReturn(Of Confirmation)

  Public Property NotificationInfo As New Notification
  Public Property IsAsynchronous As Boolean = True
  Public Property UserRequest As String
End Class

#End Region
