''' <summary>
''' Holds a two-dimensional array of doubles alongside an integer period counter.
''' </summary>
Friend Class MatrixHolder
    Private values(,) As Double
    Private nextPeriod As Integer
End Class
