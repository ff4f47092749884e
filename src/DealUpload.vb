' Batch request that sends deals either as a raw byte payload or as a list of Deal objects, with
' delivery options and a Confirmation reply.
Option Explicit On
Option Strict On
Imports ServiceStack.ServiceHost
''' <summary>
''' Hidden from ServiceStack metadata by VisibilityTo None, with CA1812 suppressed because the
''' serializer creates the instances.
''' </summary>
<System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Performance", "CA1812:AvoidUninstantiatedInternalClasses")>
<Restrict(VisibilityTo:=EndpointAttributes.None)>
Public Class DealUpload
    Implements IReturn(Of Confirmation)

#Region " Constructors / Dispose "

    '''***************************************************************************
    ''' <summary>
    ''' 
    ''' </summary>
    ''' <remarks></remarks>
    '''***************************************************************************
    Public Sub New()
        ' Starts as an empty list rather than Nothing, so callers can Add without a null check.
        Me.DealSaves = New List(Of Deal)
    End Sub

#End Region

#Region " Properties "

    ''' <summary>
    ''' Defaults to -1 until the caller assigns an id.
    ''' </summary>
    Public Property MessageId As Integer = -1

    ''' <summary>
    ''' True unless the caller turns it off.
    ''' </summary>
    Public Property IsAsynchronous As Boolean = True

    Public Property SerialNumber As String = ""

    ''' <summary>
    ''' Raw bytes with no default, so Nothing when the payload is not sent this way.
    ''' </summary>
    Public Property DealInfo As Byte()

    Public Property DealSaves As List(Of Deal)

#End Region

End Class
