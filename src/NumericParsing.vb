''' <summary>
''' Converts strings to Double or Long, but only after IsNumeric accepts them. On rejected input,
''' nothing is assigned, so the function returns 0, its default value. It also sets
''' Utilities2.IsLocked to True, which callers can check afterwards.
''' </summary>
Module NumericParsing
    '############################################
    '####### Konvertierung von Variabeln #######
    '############################################


    Function ParseDouble(ByVal tmpWert As String) As Double
        If (IsNumeric(tmpWert)) Then
            ParseDouble = CDbl(tmpWert)
        Else
            Utilities2.IsLocked = True
        End If
    End Function

    Function ParseLong(ByVal tmpWert As String) As Long
        If (IsNumeric(tmpWert)) Then
            ParseLong = CLng(tmpWert)
        Else
            Utilities2.IsLocked = True
        End If
    End Function

End Module
