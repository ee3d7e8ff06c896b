Public Class GaussSolverTests

    ' The load-profile generator fits a parabola through three control points (day of year, daily
    ' share) and reads coefficients 1 to 3, highest power first.
    <Fact>
    Public Sub ParabolaPassesThroughItsThreeControlPoints()
        Dim xs() As Decimal = {0D, 15.5D, 45D, 74.5D}
        Dim ys() As Double = {0, 0.0031, 0.0027, 0.0024}
        Dim c = GaussSolver.SolveLinearSystem(3, xs, ys)
        Assert.Equal(3, UBound(c))
        For i = 1 To 3
            Dim x = CDbl(xs(i))
            Assert.Equal(ys(i), c(1) * x ^ 2 + c(2) * x + c(3), 12)
        Next
        ' Known coefficients come back, highest power first.
        c = GaussSolver.SolveLinearSystem(3, {0D, -1D, 2D, 4D}, {0, 2 * 1 + 3 * -1 - 5, 2 * 4 + 3 * 2 - 5, 2 * 16 + 3 * 4 - 5})
        Assert.Equal(2, c(1), 10)
        Assert.Equal(3, c(2), 10)
        Assert.Equal(-5, c(3), 10)
        ' A straight line through two points: the constant is last.
        c = GaussSolver.SolveLinearSystem(2, {0D, 10D, 30D}, {0, 5, 1})
        Assert.Equal(-0.2, c(1), 12)
        Assert.Equal(7, c(2), 12)
    End Sub

End Class
