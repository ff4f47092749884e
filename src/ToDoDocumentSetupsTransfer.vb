' Parameterless request answered with a Confirmation and hidden from ServiceStack metadata pages.
Imports ServiceStack
Imports ServiceStack.ServiceHost

<Restrict(VisibilityTo:=EndpointAttributes.None)>
Public Class ToDoDocumentSetupsTransfer
    Implements IReturn(Of Confirmation)

End Class
