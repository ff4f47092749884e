' Carries the result of a lost-sale query back to the caller. LostSaleGet declares this type as
' its reply through IReturn, so ServiceStack clients get it typed.
Option Explicit On
Option Strict On
Imports ServiceStack.ServiceHost
''' <summary>
''' The constructor leaves LostSales unset, so it is Nothing until the handling service assigns a
''' list, and readers should check for that.
''' </summary>
Public Class LostSaleGetResponse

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
    ''' Gets or sets the LostSales
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    '''***************************************************************************
    Public Property LostSales As List(Of LostSale)

#End Region

End Class
