' Carries the result of an employee query back to the caller. EmployeeGet declares this type as
' its reply through IReturn, so ServiceStack clients get it typed.
Option Explicit On
Option Strict On
Imports ServiceStack.ServiceHost
''' <summary>
''' The constructor leaves Employees unset, so it is Nothing until the handling service assigns a
''' list, and readers should check for that.
''' </summary>
Public Class EmployeeGetResponse

#Region " Constructors / Dispose "

    '''***************************************************************************
    ''' <summary>
    ''' 
    ''' </summary>
    ''' <remarks></remarks>
    '''***************************************************************************
    Public Sub New()
    End Sub

#End Region

#Region " Properties "

    '''***************************************************************************
    ''' <summary>
    ''' Gets or sets the Employees
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    '''***************************************************************************
    Public Property Employees As List(Of Employee)

#End Region

End Class
