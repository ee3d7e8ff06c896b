''' <summary>
''' Separators of the tariff-zone list: mcsH between number, description and rate, fcGr between
''' the rate and its unit.
''' </summary>
Module bg
    Public Const mcsH As String = " - "

    Public Function fcGr() As String
        Return StringTable2.chy(643529776)
    End Function
End Module

''' <summary>
''' Rate formats of the tariff-zone list (crc) and of the selected rate in percent (crcPr).
''' </summary>
Module fg
    Public Const crc As String = "0.00##"
    Public Const crcPr As String = "0.00##"
End Module
