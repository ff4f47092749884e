' Request that wraps a single FinancialStatement for processing and is answered with a
' Confirmation.
Option Explicit On
Option Strict On
Imports ServiceStack.ServiceHost
''' <summary>
''' CA1812 is suppressed because the serializer creates the instances, and VisibilityTo None hides
''' the type from ServiceStack's metadata listings.
''' </summary>
<System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Performance", "CA1812:AvoidUninstantiatedInternalClasses")>
<Restrict(VisibilityTo:=EndpointAttributes.None)>
Public Class FinancialStatementProcess
    Implements IReturn(Of Confirmation)

#Region " Constructors / Dispose "

    '''***************************************************************************
    ''' <summary>
    ''' 
    ''' </summary>
    ''' <remarks></remarks>
    '''***************************************************************************
    Public Sub New()
        ' Seeding an empty FinancialStatement means a newly built request never holds Nothing here
        ' before the caller fills it in.
        Me.FinancialStatementInfo = New FinancialStatement
    End Sub

#End Region

#Region " Properties "

    Public Property FinancialStatementInfo As FinancialStatement

#End Region

End Class
