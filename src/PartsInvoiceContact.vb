' Combines a parts invoice and its contact into one data-only record, so both can be passed
' together. Invoice fields come first and carry child part lines, a summary and a shipping
' address. Contact fields follow. The class has no behaviour: collections and nested objects are
' created at construction, and most contact text fields start as empty strings, so readers can use
' them without checking for Nothing.
Imports System


Public Class PartsInvoiceContact
    Public Property PartsInvoiceId() As Guid
    Public Property SerialNumber() As String
    Public Property PartsInvoiceNumber() As Integer
    Public Property PartsInvoiceRawPartsInvoiceNumber() As String
    Public Property PartsInvoiceContactRef() As Guid
    Public Property PartsInvoiceReference() As String
    Public Property PartsInvoicePurchaseOrderNumber() As String
    Public Property PartsInvoiceChargeType() As String
    Public Property PartsInvoiceStatus() As String
    Public Property PartsInvoiceDateOpened() As Date
    ''' <summary>
    ''' This date is nullable, unlike the opened date, so an unset value stays Nothing instead of
    ''' becoming the minimum date.
    ''' </summary>
    Public Property PartsInvoiceDateCashiered() As Date?
    ''' <summary>
    ''' Starts as an empty list, so a record with no part lines enumerates zero items instead of
    ''' throwing.
    ''' </summary>
    Public Property PartsInvoicePartLines() As List(Of PartsInvoicePartsLine) = New List(Of PartsInvoicePartsLine)
    ''' <summary>
    ''' As New creates this object, and the shipping address below, at construction time, so both
    ''' exist before any field is assigned.
    ''' </summary>
    Public Property PartsInvoiceSummary() As New PartsInvoiceSummary
    Public Property PartsInvoiceShippingAddress() As New PartsInvoiceShippingAddress
    Public Property PartsInvoiceQuoteReference() As Guid?
    Public Property PartsInvoiceMemo() As String

    Public Property ContactId() As Guid
    Public Property ContactCode() As String = ""
    Public Property ContactLastName() As String = ""
    Public Property ContactFirstName() As String = ""
    Public Property ContactSalutation() As String = ""
    Public Property ContactMiddleName() As String = ""
    Public Property ContactContactName() As String = ""
    Public Property ContactIsInactive() As Boolean?
    Public Property ContactIsBusiness() As Boolean?
    Public Property ContactApartmentNumber() As String = ""
    Public Property ContactAddress() As String = ""
    Public Property ContactCity() As String = ""
    Public Property ContactCounty() As String = ""
    Public Property ContactState() As String = ""
    Public Property ContactZipCode() As String = ""
    Public Property ContactBusinessPhone() As String = ""
    Public Property ContactHomePhone() As String = ""
    Public Property ContactCellPhone() As String = ""
    Public Property ContactFaxNumber() As String = ""
    Public Property ContactEmailAddress() As String = ""
    Public Property ContactNotes() As String = ""
    Public Property ContactCriticalMemo() As String = ""
    Public Property ContactBirthDate() As Date?
    Public Property ContactGender() As String = ""
    Public Property ContactDriverLicense() As String = ""
    Public Property ContactPreferredContactMethods() As List(Of String) = New List(Of String)
    Public Property ContactCommunicationPreferences() As ContactCommunicationPreference = New ContactCommunicationPreference
    ''' <summary>
    ''' Guid is a value type, so the unset default is Guid.Empty rather than Nothing.
    ''' </summary>
    Public Property ContactSalesRepRef() As Guid = Guid.Empty
    Public Property ContactLanguage() As String = ""
End Class
