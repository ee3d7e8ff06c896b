''' <summary>
''' The forms, the application and the computer as the compiler's My namespace gives them.
''' </summary>
Module ApplicationHost

    Public Function GetForms() As My.MyProject.MyForms
        Return My.Forms
    End Function

    Public Function GetSession() As My.MyApplication
        Return My.Application
    End Function

    Public Function GetProject() As My.MyComputer
        Return My.Computer
    End Function

End Module
