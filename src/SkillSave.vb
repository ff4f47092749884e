' A single-skill save request plus a batch upload that carries saved and deleted skills; both
' return a Confirmation.
Imports ServiceStack
Imports ServiceStack.ServiceHost

<Restrict(VisibilityTo:=EndpointAttributes.None)>
Public Class SkillSave
    Implements IReturn(Of Confirmation)

    Public Sub New()
        SkillInfo = New Skill()
    End Sub

    Public Property SkillInfo As Skill
End Class

<Restrict(VisibilityTo:=EndpointAttributes.None)>
Public Class SkillUpload
    Implements IReturn(Of Confirmation)

    Public Property MessageId As Integer = -1
    Public Property IsAsynchronous As Boolean = True
    Public Property SerialNumber As String = ""
    ''' <summary>
    ''' Unlike the two lists below, these bytes get no default and stay Nothing until set.
    ''' </summary>
    Public Property SkillInfo As Byte()

    ''' <summary>
    ''' Both lists start empty rather than Nothing, so callers can add items without a null check.
    ''' </summary>
    Public Property SkillSaves As List(Of Skill) = New List(Of Skill)

    Public Property SkillDeletes As List(Of Skill) = New List(Of Skill)
End Class
