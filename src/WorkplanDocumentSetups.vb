' Holds a per-serial set of document settings: a list of DocumentSetup entries, a list of named
' DocumentBlocks, one optional WorkplanControlFile for font, accent color, header and footer, and
' a LastUpdate date. The three nested classes are plain data holders reached through the outer
' lists and the ControlFile property. Id is just the lowercased SerialNumber, so there is one key
' per serial rather than per document. Long text properties carry the member-less IncludesNewLines
' attribute, whose presence is the only information it gives to code that inspects properties.
Imports ServiceStack

Public Class WorkplanDocumentSetups

    ''' <summary>
    ''' The value to which an entity's Id property will be set to when either assigned to an int/long Id, a wildcard string Id (e.g. in routes) or is implicitly converted in ToOptimizedResult.
    ''' </summary>
    Public ReadOnly Property Id As String
        Get
            ' Nothing when SerialNumber is Nothing. The
            ' culture-sensitive ToLower makes "AB12" and "ab12" the same key, "ab12".
            Return SerialNumber?.ToLower
        End Get
    End Property


    Private _SerialNumber As String

    Public Property SerialNumber As String
        Get
            Return _SerialNumber
        End Get
        Set(value As String)
            _SerialNumber = value
        End Set
    End Property

    ''' <summary>
    ''' Each entry has its own Guid Id, separate from the outer string Id; nothing here makes entry
    ''' Ids distinct within Documents, so duplicates can be stored.
    ''' </summary>
    Public Class DocumentSetup

        Private _Id As Guid
        Public Property Id As Guid
            Get
                Return _Id
            End Get
            Set(value As Guid)
                _Id = value
            End Set
        End Property

        Private _Name As String

        Public Property Name As String
            Get
                Return _Name
            End Get
            Set(value As String)
                _Name = value
            End Set
        End Property

        Private _Action As String

        Public Property Action As String
            Get
                Return _Action
            End Get
            Set(value As String)
                _Action = value
            End Set
        End Property

        Private _Summary As String

        Public Property Summary As String
            Get
                Return _Summary
            End Get
            Set(value As String)
                _Summary = value
            End Set
        End Property

        Private _Details As String

        <IncludesNewLines>
        Public Property Details As String
            Get
                Return _Details
            End Get
            Set(value As String)
                _Details = value
            End Set
        End Property

    End Class
    ''' <summary>
    ''' Starts as an empty list per instance; the setter stores the caller's list reference, and
    ''' Nothing is accepted.
    ''' </summary>
    Private _Documents As New List(Of DocumentSetup)
    Public Property Documents As List(Of DocumentSetup)
        Get
            Return _Documents
        End Get
        Set(value As List(Of DocumentSetup))
            _Documents = value
        End Set
    End Property

    ''' <summary>
    ''' Has no Id, only Name, IsActive and Details, and nothing here requires Names to be unique
    ''' within Blocks.
    ''' </summary>
    Public Class DocumentBlocks


        Private _Name As String

        Public Property Name As String
            Get
                Return _Name
            End Get
            Set(value As String)
                _Name = value
            End Set
        End Property


        ''' <summary>
        ''' IsActive defaults to False, so a newly created block is inactive until set.
        ''' </summary>
        Private _IsActive As Boolean
        Public Property IsActive As Boolean
            Get
                Return _IsActive
            End Get
            Set(value As Boolean)
                _IsActive = value
            End Set
        End Property

        Private _Details As String

        <IncludesNewLines>
        Public Property Details As String
            Get
                Return _Details
            End Get
            Set(value As String)
                _Details = value
            End Set
        End Property

    End Class
    Private _Blocks As New List(Of DocumentBlocks)
    Public Property Blocks As List(Of DocumentBlocks)
        Get
            Return _Blocks
        End Get
        Set(value As List(Of DocumentBlocks))
            _Blocks = value
        End Set
    End Property


    ''' <summary>
    ''' Formatting for the whole document set; Font and AccentColor are free strings with no format
    ''' check, while Header and Footer are marked with IncludesNewLines.
    ''' </summary>
    Public Class WorkplanControlFile

        Private _font As String
        Public Property Font As String
            Get
                Return _font
            End Get
            Set(value As String)
                _font = value
            End Set
        End Property


        Private _AccentColor As String
        Public Property AccentColor As String
            Get
                Return _AccentColor
            End Get
            Set(value As String)
                _AccentColor = value
            End Set
        End Property
        Private _Header As String
        <IncludesNewLines>
        Public Property Header As String
            Get
                Return _Header
            End Get
            Set(value As String)
                _Header = value
            End Set
        End Property

        Private _Footer As String
        <IncludesNewLines>
        Public Property Footer As String
            Get
                Return _Footer
            End Get
            Set(value As String)
                _Footer = value
            End Set
        End Property

    End Class

    ''' <summary>
    ''' Unlike the two lists this starts as Nothing, so code must check it before reading Font,
    ''' Header or any other member.
    ''' </summary>
    Private _ControlFile As WorkplanControlFile
    Public Property ControlFile As WorkplanControlFile
        Get
            Return _ControlFile
        End Get
        Set(value As WorkplanControlFile)
            _ControlFile = value
        End Set
    End Property

    ''' <summary>
    ''' No setter in this class touches it, so it changes only when assigned directly; unset, it
    ''' reads as Date.MinValue.
    ''' </summary>
    Private _LastUpdate As Date
    Public Property LastUpdate As Date
        Get
            Return _LastUpdate
        End Get
        Set(value As Date)
            _LastUpdate = value
        End Set
    End Property

End Class

''' <summary>
''' An empty marker attribute with no members and no AttributeUsage, so it may be placed on any
''' target; here it is applied to Details, Header and Footer.
''' </summary>
Public Class IncludesNewLinesAttribute
    Inherits System.Attribute
End Class
