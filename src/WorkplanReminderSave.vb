' Workplan reminder save request that gets a Confirmation back and whose Restrict attribute is
' given Nothing for visibility.
Imports ServiceStack.ServiceHost

<Restrict(VisibilityTo:=Nothing)>
Public Class WorkplanReminderSave
	Implements IReturn(Of Confirmation)

	Public Property ReminderInfo() As WorkplanReminder = New WorkplanReminder

End Class
