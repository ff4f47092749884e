' Request that carries an optional date window for a deal transfer and is answered with a
' Confirmation.
Option Explicit On
Option Strict On
Imports ServiceStack.ServiceHost
''' <summary>
''' CA1812 is suppressed because only the serializer creates this type, and VisibilityTo None hides
''' it from the metadata listings.
''' </summary>
<System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Performance", "CA1812:AvoidUninstantiatedInternalClasses")>
<Restrict(VisibilityTo:=EndpointAttributes.None)>
Public Class DealTransfer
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

    ''' <summary>
    ''' Nullable with no default, so Nothing means the caller did not supply this bound.
    ''' </summary>
    Public Property StartDate As Date?

    ''' <summary>
    ''' Also Nothing unless set; no check here requires it to fall after StartDate.
    ''' </summary>
    Public Property EndDate As Date?

#End Region

End Class
