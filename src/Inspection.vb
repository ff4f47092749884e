' Models an inspection as a tree of plain data objects: an Inspection holds groups, each group
' holds questions, and each question holds input fields and priced packages of parts and labour
' lines. Every collection property starts as a new empty list, so a freshly created tree can be
' walked and filled without null checks. Only Inspection computes anything: its Id, derived on
' each read and never stored.
Imports System.Collections.Generic
Public Class Inspection
  ''' <summary>
  ''' Composite key: a serial "DLR01" gives "dlr01/&lt;guid&gt;". Serial numbers that differ only by
  ''' case share an Id. It starts with "/" when SerialNumber is Nothing.
  ''' </summary>
  Public ReadOnly Property Id As String
    Get
      ' The ?. yields Nothing for a missing serial, and & treats Nothing as an empty string, so
      ' this never throws. Changing either SerialNumber or InspectionId changes the key.
      Return SerialNumber?.ToLower & "/" & InspectionId.ToString.ToLower
    End Get
  End Property
  Public Property InspectionId As Guid
  Public Property SerialNumber As String
  Public Property Code As String
  Public Property Description As String
  Public Property Skill As Guid
  Public Property ImageRef As Guid
  Public Property LastUpdate As Date
  ''' <summary>
  ''' A serializer or caller that assigns a new list replaces this default list instead of adding to
  ''' it.
  ''' </summary>
  Public Property Groups As New List(Of GroupItem)
  ''' <summary>
  ''' This is nullable, so it can also hold Nothing; in a VB If test, Nothing counts as False, the
  ''' same as the default.
  ''' </summary>
  Public Property IsDeleted As Boolean? = False
  Public Property DefaultShowOnAdd As Boolean? = False
End Class

Public Class GroupItem
  Public Property Id As Guid
  Public Property Title As String
  Public Property BenefitStatement As String
  Public Property ShowCollapsed As Boolean
  Public Property Questions As New List(Of QuestionItem)
End Class

Public Class QuestionItem
  Public Property Id As Guid
  Public Property Title As String
  Public Property IsRequired As Boolean
  Public Property Fields As New List(Of FieldItem)
  Public Property Packages As New List(Of PackageItem)
End Class

Public Class FieldItem
  Public Property Id As Guid
  Public Property Title As String
  Public Property Key As String
  Public Property FieldType As Integer
  Public Property PromptType As Integer
  Public Property IsDefault As Boolean
  Public Property HunterID As Integer
End Class

Public Class PackageItem
  Public Property Id As Guid
  Public Property Title As String
  Public Property ShopSupplies As Decimal
  Public Property Price As Decimal
  Public Property PartsLines As New List(Of InspectionPartsLine)
  Public Property LabourLines As New List(Of InspectionLabourLine)
End Class

Public Class InspectionPartsLine
  Public Property PartRef As Guid
  Public Property PartNumber As String
  Public Property PartDescription As String
  Public Property Requested As Integer
  Public Property Price As Decimal
End Class

Public Class InspectionLabourLine
  Public Property OpCodeRef As Guid
  Public Property RateCodeRef As Guid
  Public Property Description As String
  Public Property SoldHours As Decimal
  Public Property Price As Decimal
End Class
