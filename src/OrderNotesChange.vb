' Request to change order notes, kept off the metadata listings. It starts with an empty
' OrderNotes and defaults to asynchronous.
Imports ServiceStack.ServiceHost

<Restrict(VisibilityTo:=EndpointAttributes.None)>
Public Class OrderNotesChange : Implements IReturn(Of Confirmation)
    Public Sub New()
        OrderNotesInfo = New OrderNotes
        IsAsynchronous = True
    End Sub

    Public Property OrderNotesInfo() As OrderNotes
    Public Property IsAsynchronous() As Boolean
    Public Property UserRequest() As String
End Class
