' Request that carries one Employee to be saved, with a Confirmation as its typed reply.
Option Explicit On
Option Strict On
Imports ServiceStack.ServiceHost

''' <summary>
''' CA1812 is suppressed because the serializer builds the instances, and VisibilityTo None hides
''' the type from ServiceStack's metadata pages.
''' </summary>
<System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Performance", "CA1812:AvoidUninstantiatedInternalClasses")>
<Restrict(VisibilityTo:=EndpointAttributes.None)>
Public Class EmployeeSave
    Implements IReturn(Of Confirmation)

#Region " Constructors / Dispose "

    '''***************************************************************************
    ''' <summary>
    ''' 
    ''' </summary>
    ''' <remarks></remarks>
    '''***************************************************************************
    Public Sub New()
        ' A new request holds an empty Employee, so callers can fill in its fields without
        ' creating one first.
        Me.EmployeeInfo = New Employee
    End Sub

#End Region

#Region " Properties "

    Public Property EmployeeInfo As Employee

#End Region

End Class
