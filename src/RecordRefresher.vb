''' <summary>
''' Groups four public procedures, three of them taking an Integer sicil argument.
''' </summary>
Module RecordRefresher
    Public Sub Initialize(sicil As Integer)

    End Sub
    Public Sub Release(sicil As Integer)

    End Sub

    Public Sub Prepare()

    End Sub

    Public Sub Refresh(sicil As Integer)

    End Sub
End Module
