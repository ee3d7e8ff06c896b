''' <summary>
''' Declares a value type pairing a text label with two integer fields.
''' </summary>
Module LookupData

    Public Structure LookupEntry

        Public Label As String
        Public Code As Integer
        Public Rank As Integer

    End Structure

End Module
