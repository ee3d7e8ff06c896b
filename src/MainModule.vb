Module MainModule
    ''' <summary>
    ''' Separator between the values of an INSERT and end of a statement.
    ''' </summary>
    Public Const ValueSeparator As String = ","
    Public Const StatementEnd As String = ";"

    ''' <summary>
    ''' Value written to the versionsnr column.
    ''' </summary>
    Public Const DBVERSIONSNR As Integer = 1

    ''' <summary>
    ''' Currency amount format for the currency mode IsActive True (abk) and False (noabk); the
    ''' caller appends the currency text.
    ''' </summary>
    Public Function getactcurr_abk() As String
        Return StringTable2.GetString(643491176)
    End Function

    Public Function getactcurr_noabk() As String
        Return StringTable2.GetString(643491159)
    End Function

    ''' <summary>
    ''' Number format placed before getactcurr_abk.
    ''' </summary>
    Public Function getnumzahlformat_abk() As String
        Return String.Empty
    End Function
End Module
