Option Explicit On
Option Strict On
Imports ServiceStack.ServiceHost
''' <summary>
''' Public query message for employees, returning EmployeeGetResponse. Like DealGet it has no
''' Restrict attribute, so partners can call it. Text filters default to String.Empty and
''' EmployeeId defaults to Guid.Empty. ModifiedSince is a nullable Date that stays Nothing when
''' omitted, and there is no matching Until bound. SerialNumber has no initializer and is
''' Nothing when absent. PasswordHash is a byte array with no initializer, so it is Nothing
''' unless the caller fills it; handlers must not assume any length. IncludeInactive is False
''' unless set, so a caller has to opt in explicitly to get inactive employees. EmployeeIDList
''' allows a batch of ids next to the single EmployeeId. This class does not say how the two
''' combine or what happens when both are given. New filters should get neutral defaults so
''' existing callers are unaffected.
''' </summary>
Public Class EmployeeGet
    Implements IReturn(Of EmployeeGetResponse)

#Region " Constructors / Dispose "

    '''***************************************************************************
    ''' <summary>
    ''' 
    ''' </summary>
    ''' <remarks></remarks>
    '''***************************************************************************
    Public Sub New()
        ' The list starts empty, not Nothing, so handlers can test Count or loop over it
        ' directly. A payload that sends null can still replace it.
        Me.EmployeeIDList = New List(Of Guid)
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
    ''' Gets or sets the EmployeeId
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    '''***************************************************************************
    Public Property EmployeeId As Guid = Guid.Empty

    '''***************************************************************************
    ''' <summary>
    ''' Gets or sets the UserName
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    '''***************************************************************************
    Public Property UserName As String = String.Empty

    '''***************************************************************************
    ''' <summary>
    ''' Gets or sets the FixedOpsEmployeeNumber
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    '''***************************************************************************
    Public Property FixedOpsEmployeeNumber As String = String.Empty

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
    ''' Gets or sets the FirstName
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    '''***************************************************************************
    Public Property FirstName As String = String.Empty

    '''***************************************************************************
    ''' <summary>
    ''' Gets or sets the LastName
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    '''***************************************************************************
    Public Property LastName As String = String.Empty

    '''***************************************************************************
    ''' <summary>
    ''' Gets or sets the Phone
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    '''***************************************************************************
    Public Property Phone As String = String.Empty

    '''***************************************************************************
    ''' <summary>
    ''' Gets or sets the PhoneExtension
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    '''***************************************************************************
    Public Property PhoneExtension As String = String.Empty

    '''***************************************************************************
    ''' <summary>
    ''' Gets or sets the SalesmanNumber
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    '''***************************************************************************
    Public Property SalesmanNumber As String = String.Empty

    '''***************************************************************************
    ''' <summary>
    ''' Gets or sets the IncludeInactive
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    '''***************************************************************************
    Public Property IncludeInactive As Boolean = False

    '''***************************************************************************
    ''' <summary>
    ''' Gets or sets the PasswordHash
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    '''***************************************************************************
    Public Property PasswordHash As Byte() 'Need to send password hash

    '''***************************************************************************
    ''' <summary>
    ''' Gets or sets the ExternalId
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    '''***************************************************************************
    Public Property ExternalId As String = String.Empty

    '''***************************************************************************
    ''' <summary>
    ''' Gets or sets the EmployeeIDList
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    '''***************************************************************************
    Public Property EmployeeIDList As List(Of Guid)

#End Region

End Class
