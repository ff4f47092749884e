' Reports the outcome of a message back to the service. Because it implements IReturnVoid, the
' call sends no response body, so the request itself carries the success flag, an optional status
' and any reference values.
Option Explicit On
Option Strict On
Imports ServiceStack.ServiceHost
''' <summary>
''' Hidden from ServiceStack metadata by VisibilityTo None, with CA1812 suppressed because the
''' serializer creates the instances.
''' </summary>
<System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Performance", "CA1812:AvoidUninstantiatedInternalClasses")>
<Restrict(VisibilityTo:=EndpointAttributes.None)>
Public Class MessageConfirm
    Implements IReturnVoid

#Region " Constructors / Dispose "

    '''***************************************************************************
    ''' <summary>
    ''' 
    ''' </summary>
    ''' <remarks></remarks>
    '''***************************************************************************
    Public Sub New()
        ' Defaults to failure, so a confirm that never sets the flag reads as unsuccessful.
        Me.WasSuccessful = False
        ' Empty strings rather than Nothing let readers use these three fields without null
        ' checks.
        Me.Message = ""
        Me.ReferenceId = ""
        Me.ReferenceNumber = ""
    End Sub

#End Region

#Region " Properties "

    ''' <summary>
    ''' Not set by the constructor, so it stays 0 unless the caller assigns it.
    ''' </summary>
    Public Property MessageId As Integer
    Public Property WasSuccessful As Boolean
    ''' <summary>
    ''' Nullable, so Nothing means no status was reported, as opposed to any StatusTypes value.
    ''' </summary>
    Public Property Status As Global.VELVATIX.PartnerHub.ServiceModel.Message.StatusTypes?
    Public Property Message As String
    Public Property ReferenceId As String
    Public Property ReferenceNumber As String

#End Region

End Class
