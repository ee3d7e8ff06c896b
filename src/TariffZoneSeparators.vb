''' <summary>
''' Separators of the tariff-zone list: FieldSeparator between number, description and rate,
''' UnitSeparator between the rate and its unit.
''' </summary>
Module TariffZoneSeparators
    Public Const FieldSeparator As String = " - "

    Public Function UnitSeparator() As String
        Return StringTable2.chy(643529776)
    End Function
End Module

''' <summary>
''' Rate formats of the tariff-zone list (RateFormat) and of the selected rate in percent
''' (PercentRateFormat).
''' </summary>
Module TariffZoneFormats
    Public Const RateFormat As String = "0.00##"
    Public Const PercentRateFormat As String = "0.00##"
End Module
