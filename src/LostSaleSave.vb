' Request that carries one LostSale to be saved, with a Confirmation reply and a flag for how it
' is delivered.
Option Explicit On
Option Strict On
Imports ServiceStack.ServiceHost

''' <summary>
''' CA1812 is suppressed because only the serializer creates this type, and VisibilityTo None hides
''' it from the metadata pages.
''' </summary>
<System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Performance", "CA1812:AvoidUninstantiatedInternalClasses")>
<Restrict(VisibilityTo:=EndpointAttributes.None)>
Public Class LostSaleSave
    Implements IReturn(Of Confirmation)

#Region " Constructors / Dispose "

    '''***************************************************************************
    ''' <summary>
    ''' 
    ''' </summary>
    ''' <remarks></remarks>
    '''***************************************************************************
    Public Sub New()
        ' A new request already holds an empty LostSale, so callers can set its fields directly.
        Me.LostSaleInfo = New LostSale
    End Sub

#End Region

#Region " Properties "

    Public Property LostSaleInfo As LostSale

    ''' <summary>
    ''' True unless the caller sets it to False.
    ''' </summary>
    Public Property IsAsynchronous As Boolean = True

#End Region

End Class
