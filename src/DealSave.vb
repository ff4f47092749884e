' Request that carries one Deal to be saved, with a Confirmation as its typed reply.
Option Explicit On
Option Strict On
Imports ServiceStack.ServiceHost

''' <summary>
''' Suppresses CA1812 because the serializer builds the instances, and VisibilityTo None keeps the
''' type out of ServiceStack's metadata pages.
''' </summary>
<System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Performance", "CA1812:AvoidUninstantiatedInternalClasses")>
<Restrict(VisibilityTo:=EndpointAttributes.None)>
Public Class DealSave
    Implements IReturn(Of Confirmation)

#Region " Constructors / Dispose "

    '''***************************************************************************
    ''' <summary>
    ''' 
    ''' </summary>
    ''' <remarks></remarks>
    '''***************************************************************************
    Public Sub New()
        ' A new request already holds an empty Deal, so callers can set its fields directly
        ' without first creating one.
        Me.DealInfo = New Deal
    End Sub

#End Region

#Region " Properties "

    Public Property DealInfo As Deal

#End Region

End Class
