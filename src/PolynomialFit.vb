''' <summary>
''' Fits polynomial coefficients to data points by greedy local search, not by a closed-form solve.
''' FitCoefficients converts the inputs and then runs 100000 rounds. In each round CreateNeighbours
''' builds the current best plus one step up and one step down per coefficient, and
''' PickBestCandidate keeps the one with the lowest sum of squared residuals. Each coefficient has
''' its own step of 1/10^Counts(i), and the winner's Counts array carries into the next round.
''' </summary>
Module PolynomialFit
    Public Structure DataPoint
        Dim X As Double
        Dim Y As Double
    End Structure
    Public Structure Candidate
        Dim Coefficients() As Double
        Dim [Error] As Double
        Dim Counts() As Integer
        Dim Marker As Integer
    End Structure
    ''' <summary>
    ''' Coefficients(i) multiplies X^i, so index 0 is the constant term: {1, 2, 3} at X = 2 gives 1
    ''' + 4 + 12 = 17.
    ''' </summary>
    Public Function EvaluatePolynomial(ByVal point As DataPoint, ByVal candidate As Candidate) As Double
        Dim sum As Double = 0
        For i = 0 To UBound(candidate.Coefficients)
            sum = sum + (candidate.Coefficients(i) * point.X ^ i)
        Next
        Return sum
    End Function
    Public Function SquaredResidual(ByVal point As DataPoint, ByVal candidate As Candidate) As Double
        Dim value As Double = EvaluatePolynomial(point, candidate)
        Return (value - point.Y) ^ 2
    End Function
    Public Function TotalError(ByVal points As DataPoint(), ByVal candidate As Candidate) As Double
        Dim sum As Double = 0
        ' Starts at points(1), matching FitCoefficients, which fills points from index 1.
        For i = 1 To UBound(points)
            sum = sum + SquaredResidual(points(i), candidate)
        Next
        Return sum
    End Function
    Public Function PickBestCandidate(ByVal points As DataPoint(), ByVal candidates() As Candidate) As Candidate
        ' Rescoring starts at index 1, so candidate 0, the parent copy, keeps the Error it copied
        ' from its parent.
        For i = 1 To UBound(candidates)
            candidates(i).Error = TotalError(points, candidates(i))
        Next
        Dim best As Integer = 0
        For i = 1 To UBound(candidates)
            ' Strict less-than keeps the lower index on ties, so the parent copy wins when no step
            ' lowers the error.
            If candidates(i).Error < candidates(best).Error Then
                best = i
            End If
        Next
        ' Shrinks the step tenfold for each coefficient the winner did not move. The parent copy
        ' has Marker -1, so all of its steps shrink. Counts is an array, so the returned candidate
        ' carries the change.
        For i = 0 To UBound(candidates(best).Coefficients)
            If i <> candidates(best).Marker Then
                candidates(best).Counts(i) += 1
            End If
        Next
        Return candidates(best)
    End Function
    ''' <summary>
    ''' Returns 2n + 1 candidates for n coefficients: the parent copy at 0, then for coefficient i a
    ''' step up at 2i + 1 and a step down at 2i + 2, each with Marker i.
    ''' </summary>
    Public Function CreateNeighbours(ByVal parent As Candidate) As Candidate()
        Dim count As Integer
        Dim neighbours(0) As Candidate
        ReDim neighbours(0).Counts(UBound(parent.Coefficients))
        ReDim neighbours(0).Coefficients(UBound(parent.Coefficients))
        For i = 0 To UBound(parent.Coefficients)
            neighbours(0).Coefficients(i) = parent.Coefficients(i)
            neighbours(0).Counts(i) = parent.Counts(i)
        Next
        neighbours(0).Marker = -1
        neighbours(0).Error = parent.Error
        For i = 0 To UBound(parent.Coefficients)
            count += 1
            ReDim Preserve neighbours(count)
            ReDim neighbours(count).Coefficients(UBound(parent.Coefficients))
            ReDim neighbours(count).Counts(UBound(parent.Coefficients))
            For x = 0 To UBound(parent.Coefficients)
                neighbours(count).Coefficients(x) = parent.Coefficients(x)
                neighbours(count).Counts(x) = parent.Counts(x)
            Next
            neighbours(count).Marker = parent.Marker
            ' Counts(i) = 2 gives a step of 0.01. Past 308, 10 ^ Counts(i) is Double infinity and
            ' the step becomes 0.
            neighbours(count).Coefficients(i) += 1 / 10 ^ neighbours(count).Counts(i)
            neighbours(count).Marker = i
            count += 1
            ReDim Preserve neighbours(count)
            ReDim neighbours(count).Coefficients(UBound(parent.Coefficients))
            ReDim neighbours(count).Counts(UBound(parent.Coefficients))
            For x = 0 To UBound(parent.Coefficients)
                neighbours(count).Coefficients(x) = parent.Coefficients(x)
                neighbours(count).Counts(x) = parent.Counts(x)
            Next
            neighbours(count).Marker = parent.Marker
            neighbours(count).Coefficients(i) -= 1 / 10 ^ neighbours(count).Counts(i)
            neighbours(count).Marker = i
        Next
        Return neighbours
    End Function
    Public Function FitCoefficients(ByVal coefficients() As Decimal, ByVal xValues() As Decimal, ByVal yValues() As Double) As Double()
        Dim start As Candidate
        Dim neighbours() As Candidate

        Dim points(UBound(xValues)) As DataPoint
        For i = 1 To UBound(xValues)
            points(i).X = CDbl(xValues(i))
            points(i).Y = yValues(i)
        Next
        ReDim start.Coefficients(UBound(coefficients))
        For i = 0 To UBound(coefficients)
            start.Coefficients(i) = CDbl(coefficients(i))
        Next
        ReDim start.Counts(UBound(coefficients))
        Dim best As Candidate = start
        ' Required because candidate 0 carries this Error without being rescored; left at 0, the
        ' parent copy would win every round.
        best.Error = TotalError(points, best)
        For i = 1 To 100000
            neighbours = CreateNeighbours(best)
            best = PickBestCandidate(points, neighbours)
        Next
        Return best.Coefficients
    End Function
End Module
