''' <summary>
''' Fits a polynomial through the given points by solving its Vandermonde system in the shared
''' 1-based arrays matrix and rhs; the returned rhs holds the coefficients from the highest power
''' down.
''' </summary>
Module GaussSolver

    Dim matrix(,) As Double
    Dim rhs() As Double

    Public Function SolveLinearSystem(ByVal size As Integer, ByVal xValues() As Decimal, ByVal yValues() As Double) As Double()
        ReDim matrix(size, size)
        ReDim rhs(size)
        For zle = 1 To size
            For spe = 1 To size
                matrix(zle, spe) = (xValues(zle)) ^ (size - spe)
            Next
            rhs(zle) = yValues(zle)
        Next
        Eliminate(size)
        Return rhs
    End Function

    Private Sub Eliminate(ByVal size As Integer)
        ' Zeros the entries above the diagonal from the right, then substitutes forward; there are
        ' no row swaps, so repeated x values give a zero pivot.
        For schl = size To 2 Step -1
            For zeil = 1 To schl - 1
                rhs(zeil) = rhs(zeil) - (rhs(schl) * matrix(zeil, schl)) / matrix(schl, schl)
                For spaln = 1 To schl - 1
                    matrix(zeil, spaln) = matrix(zeil, spaln) - (matrix(zeil, schl) * matrix(schl, spaln)) / matrix(schl, schl)
                Next
            Next
        Next

        For zeil = 1 To size
            For spaln = 1 To zeil - 1
                rhs(zeil) = rhs(zeil) - rhs(spaln) * matrix(zeil, spaln)
            Next
            rhs(zeil) = rhs(zeil) / matrix(zeil, zeil)
        Next
    End Sub

End Module
