' Workplan event save request that gets a Confirmation back and whose Restrict attribute is given
' Nothing for visibility.
Imports ServiceStack.ServiceHost

<Restrict(VisibilityTo:=Nothing)>
Public Class WorkplanEventSave
	Implements IReturn(Of Confirmation)

	Public Property EventInfo() As WorkplanEvent = New WorkplanEvent

End Class
