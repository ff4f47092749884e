Imports ServiceStack
Imports ServiceStack.ServiceHost

Public Class SkillGet
    Implements IReturn(Of SkillGetResponse)

    ''' <summary>
    ''' SkillId and Code default to empty values. SerialNumber is left as Nothing.
    ''' </summary>
    Public Sub New()
        SkillId = Guid.Empty
        Code = String.Empty
    End Sub

    Public Property SerialNumber As String
    Public Property SkillId As Guid
    Public Property Code As String
End Class

Public Class SkillGetResponse
    Public Property Skills As List(Of Skill)
End Class
