' Plain data classes hold a contact record and its related accounts, communication preferences,
' sales reps and notification entries, with no logic beyond the computed Id. Contact.Id is rebuilt
' on every read from SerialNumber and ContactId, so setting either one changes it. In Contact,
' most string properties start as "" and the list properties start as empty lists.
' BusinessPhoneExt, ManufacturerLoyaltyNumber, SerialNumber and CommunicationPreferences start as
' Nothing, as do the properties of AccountInfo and SalesRepDivisions.
Imports System

Public Class Contact

    ''' <summary>
    ''' Id has no setter and no backing field, so it cannot be assigned directly and is worked out
    ''' again on each read.
    ''' </summary>
    Public ReadOnly Property Id As String
        Get
            ' Starts with "/" while SerialNumber is Nothing, its default. Guid.ToString already
            ' yields lower case, so serial "AB12" gives "ab12/" followed by the contact GUID.
            Return SerialNumber?.ToLower() + "/" + ContactId.ToString.ToLower()
        End Get
    End Property
    Public Property ContactId As Guid
    Public Property SerialNumber As String
    Public Property Code As String = ""
    Public Property LastName As String = ""
    Public Property FirstName As String = ""
    Public Property Salutation As String = ""
    Public Property MiddleName As String = ""
    Public Property ContactName As String = ""
    ''' <summary>
    ''' A Nullable flag has three states, so Nothing can mean the value was never set, as distinct
    ''' from False; IsInactive, IsBusiness, IsStatic, DoNotLoadHistory and RepairOrderRequiresPO all
    ''' work this way.
    ''' </summary>
    Public Property IsInactive As Nullable(Of Boolean)
    Public Property IsBusiness As Nullable(Of Boolean)
    Public Property ApartmentNumber As String = ""
    Public Property Address As String = ""
    Public Property City As String = ""
    Public Property County As String = ""
    Public Property State As String = ""
    Public Property ZipCode As String = ""
    Public Property BusinessPhone As String = ""
    Public Property BusinessPhoneExt As String
    Public Property HomePhone As String = ""
    Public Property CellPhone As String = ""
    Public Property BusinessPhoneRawReverse As String = ""
    Public Property HomePhoneRawReverse As String = ""
    Public Property CellPhoneRawReverse As String = ""
    Public Property FaxNumber As String = ""
    Public Property EmailAddress As String = ""
    Public Property Notes As String = ""
    Public Property CriticalMemo As String = ""
    Public Property BirthDate As Nullable(Of DateTime)
    Public Property Gender As String = ""
    Public Property DriverLicense As String = ""
    Public Property DriversLicenseExpiry As Nullable(Of DateTime)
    ''' <summary>
    ''' Starts as an empty list rather than Nothing, so items can be added at once, though the
    ''' public setter can still replace it with Nothing.
    ''' </summary>
    Public Property PreferredContactMethods As List(Of String) = New List(Of String)()
    Public Property LastUpdate As DateTime
    Public Property CustomFields As List(Of CustomField) = New List(Of CustomField)()
    Public Property FleetType As String = ""
    Public Property RelationshipType As String = ""
    ''' <summary>
    ''' Unlike the lists, this starts as Nothing, so a ContactCommunicationPreference must be
    ''' created before any of its fields are set.
    ''' </summary>
    Public Property CommunicationPreferences As ContactCommunicationPreference
    Public Property SalesRepRef As Guid = Guid.Empty
    Public Property Language As String = ""
    Public Property PayableAccount As String = ""
    Public Property ReceivableAccount As String = ""
    Public Property IsStatic As Nullable(Of Boolean)
    Public Property PrimaryImageRef As Guid = Guid.Empty
    Public Property PayableAccounts As List(Of AccountInfo) = New List(Of AccountInfo)
    Public Property ReceivableAccounts As List(Of AccountInfo) = New List(Of AccountInfo)
    ''' <summary>
    ''' Plain Booleans default to False and, unlike the Nullable flags, cannot mark a value as
    ''' unknown.
    ''' </summary>
    Public Property IsAPVendor As Boolean = False
    Public Property IsARCustomer As Boolean = False
    Public Property ManufacturerLoyaltyNumber As String
    Public Property MergedToContactRef As Nullable(Of Guid)
    Public Property DoNotLoadHistory As Nullable(Of Boolean)
    Public Property RepairOrderRequiresPO As Nullable(Of Boolean)
    Public Property CreatedDate As Nullable(Of DateTime)
    Public Property SalesReps As List(Of SalesRepDivisions) = New List(Of SalesRepDivisions)
    ''' <summary>
    ''' Each use is flagged as obsolete, but the list is still created empty, so code that reads it
    ''' gets an empty list rather than Nothing.
    ''' </summary>
    <Obsolete("No longer populated, please use DefaultNotifyType")>
    Public Property NotifyTypeDefaults As List(Of NotifyTypeDefault) = New List(Of NotifyTypeDefault)
    Public Property DefaultNotifyType As String = ""

End Class

Public Class AccountInfo
    Public Property SerialNumber As String
    Public Property Account As String
End Class

Public Class ContactCommunicationPreference
    Public Property Email As String = ""
    Public Property Phone As String = ""
    Public Property TextMessage As String = ""
    Public Property Letter As String = ""
    Public Property Preferred As String = ""
    Public Property FollowUp As String = ""

    Public Property Marketing As String = ""
    Public Property ThirdParty As String = ""
    ''' <summary>
    ''' Nullable, so Nothing means no consent date is recorded.
    ''' </summary>
    Public Property ImplicitConsentDate As Nullable(Of DateTime)
End Class

Public Class SalesRepDivisions
    Public Property SerialNumber As String
    Public Property SalesRepRef As Guid
End Class

Public Class NotifyTypeDefault
    ''' <summary>
    ''' With no access modifier these properties are Public, the default for a property in a class.
    ''' </summary>
    Property NotifyType As String = ""
    Property SerialNumber As String = ""
End Class
