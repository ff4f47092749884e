' Carries the result of a deal query back to the caller. DealGet names this type as its reply
' through IReturn, so ServiceStack clients receive it typed.
Option Explicit On
Option Strict On
Imports ServiceStack.ServiceHost
''' <summary>
''' The constructor does not create Deals, so it stays Nothing until the handling service assigns a
''' list, and callers should check for that.
''' </summary>
Public Class DealGetResponse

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
    ''' Gets or sets the Deals
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    '''***************************************************************************
    Public Property Deals As List(Of Deal)

#End Region

End Class
