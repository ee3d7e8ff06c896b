''' <summary>
''' Fills the shared _profileValues array with random positive factors, one for each hour of a
''' 365-day year (8760 values) or for each quarter hour (35040 values).
''' </summary>
Module ProfileGenerator
    Public _profileValues() As Double

    Public Sub GenerateProfile(ByVal quarterHourly As Boolean, ByVal exponent As Decimal)
        Dim valueCount As Long
        Dim random1 As Double
        Dim random2 As Double
        Dim lastValue As Double

        If quarterHourly = True Then
            valueCount = 8760 * 4
        Else
            valueCount = 8760
        End If

        Dim i As Integer
        Dim rng As New Random

        ReDim _profileValues(valueCount)

        Dim upperBound As Integer = CInt(valueCount)
        ' The first from the Standard Normal distribution
        For i = 1 To upperBound
            random1 = rng.NextDouble()
            random2 = rng.NextDouble()
            ' Box-Muller gives a standard normal z. A z of 0 or more becomes z + 1, and a negative
            ' z becomes 1 / (1 + |z|). For example, 0.5 gives 1.5 and -0.5 gives about 0.667, so
            ' every value is positive and the two signs mirror each other around 1.
            _profileValues(i) = Math.Cos(2.0 * Math.PI * random2) * Math.Sqrt(-2.0 * Math.Log(random1))
            If _profileValues(i) >= 0 Then
                _profileValues(i) = _profileValues(i) + 1
            Else
                _profileValues(i) = _profileValues(i) - 1
                _profileValues(i) = 1 / Math.Abs(_profileValues(i))
            End If


            ' An exponent of 2 turns 1.5 into about 1.225, so larger exponents pull the values
            ' toward 1.
            _profileValues(i) = _profileValues(i) ^ (1 / exponent)

            lastValue = _profileValues(i)
        Next
    End Sub
End Module
