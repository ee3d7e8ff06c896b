''' <summary>
''' Stand-in for the program's hidden strings. The texts behind the integer keys are not in the
''' repository and are not decoded: every key returns String.Empty (see README).
''' </summary>
Module StringTable2

    Public Function GetString(ByVal key As Integer) As String
        Return String.Empty
    End Function

    Public Function GetText(ByVal key As Integer) As String
        Return String.Empty
    End Function

    Public Function chy(ByVal key As Integer) As String
        Return String.Empty
    End Function

End Module
