Option Strict On
Option Explicit On

Imports ServiceStack.ServiceHost
Imports ServiceStack

Public Class DealChange
    Implements IReturn(Of Confirmation) ' Adding this for redirect to list after update
    Public Property DealInfo As New Deal
    ''' <summary>
    ''' Defaults to True, so a synchronous run needs False set explicitly.
    ''' </summary>
    Public Property IsAsynchronous As Boolean = True
    Public Property UserRequest As String
    ''' <summary>
    ''' Global ID of the referrer
    ''' </summary>
    Public Property UserRef As Guid?
End Class
