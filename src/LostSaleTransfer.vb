' Request for a lost-sale transfer that carries no fields: sending the type itself is the whole
' message, and a Confirmation is the reply.
Option Explicit On
Option Strict On
Imports ServiceStack.ServiceHost
''' <summary>
''' CA1812 is suppressed because only the serializer creates this type, and VisibilityTo None hides
''' it from ServiceStack's metadata listings.
''' </summary>
<System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Performance", "CA1812:AvoidUninstantiatedInternalClasses")>
<Restrict(VisibilityTo:=EndpointAttributes.None)>
Public Class LostSaleTransfer
    Implements IReturn(Of Confirmation)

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

#End Region

End Class
