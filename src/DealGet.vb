Option Explicit On
Option Strict On
Imports ServiceStack.ServiceHost
Public Class DealGet
    Implements IReturn(Of DealGetResponse)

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
    ''' Gets or sets the DealId
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    '''***************************************************************************
    Public Property DealId As Guid = Guid.Empty

    '''***************************************************************************
    ''' <summary>
    ''' Gets or sets the DealKey
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    '''***************************************************************************
    Public Property DealKey As String = String.Empty

    '''***************************************************************************
    ''' <summary>
    ''' Gets or sets the DealType
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    '''***************************************************************************
    Public Property DealType As String = String.Empty

    '''***************************************************************************
    ''' <summary>
    ''' Gets or sets the SaleType
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    '''***************************************************************************
    Public Property SaleType As String = String.Empty

    '''***************************************************************************
    ''' <summary>
    ''' Gets or sets the BuyerRef
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    '''***************************************************************************
    Public Property BuyerRef As Guid = Guid.Empty

    '''***************************************************************************
    ''' <summary>
    ''' Gets or sets the LeadRef
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    '''***************************************************************************
    Public Property LeadRef As String = String.Empty

    '''***************************************************************************
    ''' <summary>
    ''' Gets or sets the Status
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    '''***************************************************************************
    Public Property Status As String = String.Empty

    '''***************************************************************************
    ''' <summary>
    ''' Gets or sets the ModifiedSince
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    '''***************************************************************************
    Public Property ModifiedSince As Date?

    '''***************************************************************************
    ''' <summary>
    ''' Gets or sets the ModifiedUntil
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    '''***************************************************************************
    Public Property ModifiedUntil As Date?

    '''***************************************************************************
    ''' <summary>
    ''' Gets or sets the ContractSince
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    '''***************************************************************************
    Public Property ContractSince As Date?

    '''***************************************************************************
    ''' <summary>
    ''' Gets or sets the ContractUntil
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    '''***************************************************************************
    Public Property ContractUntil As Date?

    '''***************************************************************************
    ''' <summary>
    ''' Gets or sets the DeliverySince
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    '''***************************************************************************
    Public Property DeliverySince As Date?

    '''***************************************************************************
    ''' <summary>
    ''' Gets or sets the LastUpdateUntil
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    '''***************************************************************************
    Public Property LastUpdateUntil As Date?

    '''***************************************************************************
    ''' <summary>
    ''' Gets or sets the LastUpdateSince
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    '''***************************************************************************
    Public Property LastUpdateSince As Date?

    '''***************************************************************************
    ''' <summary>
    ''' Gets or sets the DeliveryUntil
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    '''***************************************************************************
    Public Property DeliveryUntil As Date?

    '''***************************************************************************
    ''' <summary>
    ''' Gets or sets the SoldUntil
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    '''***************************************************************************
    Public Property SoldUntil As Date?

    '''***************************************************************************
    ''' <summary>
    ''' Gets or sets the SoldSince
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    '''***************************************************************************
    Public Property SoldSince As Date?

    '''***************************************************************************
    ''' <summary>
    ''' Gets or sets the SystemDeliverySince
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    '''***************************************************************************
    Public Property SystemDeliverySince As Date?

    '''***************************************************************************
    ''' <summary>
    ''' Gets or sets the SystemDeliveryUntil
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    '''***************************************************************************
    Public Property SystemDeliveryUntil As Date?

#End Region

End Class
