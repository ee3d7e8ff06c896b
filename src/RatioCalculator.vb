' Fills each PriceTable record's Reserve with Numerator divided by Denominator, and holds a shared
' grid of value-weight cells.
Imports Microsoft.Win32.Registry
Imports System.Windows.Forms.DataVisualization.Charting
Imports System.Windows.Forms
Imports Microsoft.VisualBasic.FileIO.FileSystem
Imports Microsoft.VisualBasic.FileIO
Imports System.Security.Cryptography
Imports Microsoft.Win32

Module RatioCalculator

    Public Structure Cell
        Dim Value, Weight As Double
    End Structure
    ''' <summary>
    ''' Bounds are inclusive, giving 8761 rows by one column.
    ''' </summary>
    Public Cells(8760, 0) As Cell


    Public Sub ResetEntry(index As Integer)


    End Sub
    Public Sub ComputeAllRatios()

        For h = 0 To UBound(PriceTable.Records, 1)
            ' A zero denominator is overwritten with 1 in the record itself, so a numerator of 5
            ' over 0 gives a Reserve of 5.
            If PriceTable.Records(h).Denominator = 0.0R Then PriceTable.Records(h).Denominator = 1.0R
            PriceTable.Records(h).Reserve = PriceTable.Records(h).Numerator / PriceTable.Records(h).Denominator
        Next

    End Sub


End Module
