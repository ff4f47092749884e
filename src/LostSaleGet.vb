Option Explicit On
Option Strict On
Imports ServiceStack.ServiceHost
''' <summary>
''' Public query message for lost parts sales, returning LostSaleGetResponse. It has no Restrict
''' attribute. PartNumber, Reason and SourceType default to String.Empty. DateSince and
''' DateUntil stay Nothing when omitted, and nothing here checks their order. SerialNumber has
''' no initializer and is Nothing when absent, unlike the other text filters.
''' </summary>
Public Class LostSaleGet
    Implements IReturn(Of LostSaleGetResponse)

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
    ''' Gets or sets the SerialNumber
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    '''***************************************************************************
    Public Property SerialNumber As String

    '''***************************************************************************
    ''' <summary>
    ''' Gets or sets the PartNumber
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    '''***************************************************************************
    Public Property PartNumber As String = String.Empty

    '''***************************************************************************
    ''' <summary>
    ''' Gets or sets the Reason
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    '''***************************************************************************
    Public Property Reason As String = String.Empty

    '''***************************************************************************
    ''' <summary>
    ''' Gets or sets the DateSince
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    '''***************************************************************************
    Public Property DateSince As Date?

    '''***************************************************************************
    ''' <summary>
    ''' Gets or sets the DateUntil
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    '''***************************************************************************
    Public Property DateUntil As Date?

    '''***************************************************************************
    ''' <summary>
    ''' Gets or sets the SourceType
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    '''***************************************************************************
    Public Property SourceType As String = String.Empty

#End Region

End Class
