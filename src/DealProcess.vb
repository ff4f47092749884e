' Request that wraps a single Deal for processing and is answered with a Confirmation, as IReturn
' declares.
Option Explicit On
Option Strict On
Imports ServiceStack.ServiceHost

''' <summary>
''' CA1812 is suppressed because only the serializer creates this type, and VisibilityTo None hides
''' it from ServiceStack's metadata listings.
''' </summary>
<System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Performance", "CA1812:AvoidUninstantiatedInternalClasses")>
<Restrict(VisibilityTo:=EndpointAttributes.None)>
Public Class DealProcess
    Implements IReturn(Of Confirmation)

#Region " Constructors / Dispose "

    '''***************************************************************************
    ''' <summary>
    ''' 
    ''' </summary>
    ''' <remarks></remarks>
    '''***************************************************************************
    Public Sub New()
        ' Seeding an empty Deal means a newly built request never holds Nothing here before the
        ' caller fills it in.
        Me.DealInfo = New Deal
    End Sub

#End Region

#Region " Properties "

    Public Property DealInfo As Deal

#End Region

End Class
