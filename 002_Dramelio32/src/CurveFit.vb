Module CurveFit

    ''' <summary>
    ''' Fits FourPar to the included standards by least squares over maxOD, Slope and IC50, with
    ''' blankValue as the curve's minimum (Levenberg-Marquardt; IC50 is fitted as its log so it
    ''' stays positive). TheRegression(0) holds the start values and TheRegression(k) iteration k;
    ''' numIt is the last k. Then the wells, samples and standard get their results.
    ''' </summary>
    Public Sub FitFPL()
        Dim i, k, tries As Integer
        Dim p(2), trial(2), jtj(2, 2), jtr(2), lhs(2, 2), rhs(2) As Double
        Dim lambda, ss, ssNew, halfOD, best, tot As Double

        getBlank()
        getStandard()

        numValidStd = 0
        For i = 0 To StdC.nReps * StdC.nWells - 1
            If TheStandard(i).Included Then numValidStd += 1
        Next

        ' Start: maxOD a little above the highest standard, IC50 the standard concentration whose
        ' OD lies nearest halfway between blank and that maximum, Slope 1.
        halfOD = (MaxStd + blankValue) / 2
        best = Double.MaxValue
        p(0) = MaxStd * 1.1
        p(1) = 1
        p(2) = Math.Log(ConcStdUndil / StdC.Dilution1)
        For i = 0 To StdC.nReps * StdC.nWells - 1
            If TheStandard(i).Included And Math.Abs(TheStandard(i).OD - halfOD) < best Then
                best = Math.Abs(TheStandard(i).OD - halfOD)
                p(2) = Math.Log(TheStandard(i).Concentration)
            End If
        Next

        ss = SumOfSquares(p)
        tot = TotalSumOfSquares()
        StoreRegression(0, p, ss, tot)
        lambda = 0.001
        k = 0
        Do While k < 201 And ss > 0
            NormalEquations(p, jtj, jtr)
            tries = 0
            Do
                Array.Copy(jtj, lhs, 9)
                For i = 0 To 2
                    lhs(i, i) = jtj(i, i) * (1 + lambda)
                    rhs(i) = jtr(i)
                Next
                Solve3(lhs, rhs)
                For i = 0 To 2
                    trial(i) = p(i) + rhs(i)
                Next
                ssNew = SumOfSquares(trial)
                If ssNew < ss Then Exit Do
                lambda *= 10
                tries += 1
            Loop While tries < 30
            If Not ssNew < ss Then Exit Do
            lambda = Math.Max(lambda / 10, 0.0000000001)
            Array.Copy(trial, p, 3)
            k += 1
            StoreRegression(k, p, ssNew, tot)
            If (ss - ssNew) / ss < 0.00000001 Then Exit Do
            ss = ssNew
        Loop
        numIt = k

        getConcentration()
        getSampleResults()
        getStdResults()
        CurveFitted = True
    End Sub

    ''' <summary>
    ''' Residual sum of squares of the included standards for p = (maxOD, Slope, log IC50).
    ''' </summary>
    Private Function SumOfSquares(ByVal p() As Double) As Double
        Dim r As Double
        SumOfSquares = 0
        For i As Integer = 0 To StdC.nReps * StdC.nWells - 1
            If TheStandard(i).Included Then
                r = TheStandard(i).OD - FourPar(TheStandard(i).Concentration, p(0), blankValue, p(1), Math.Exp(p(2)))
                SumOfSquares += r * r
            End If
        Next
        If Double.IsNaN(SumOfSquares) Then SumOfSquares = Double.MaxValue
    End Function

    ''' <summary>
    ''' J'J and J'r of the residuals at p, from FourPar's derivatives: with z = (log IC50 - log x) /
    ''' Slope and e = exp(z), d/dmaxOD = 1 / (1 + e), and d/dz = -(maxOD - blank) e / (1 + e)^2.
    ''' </summary>
    Private Sub NormalEquations(ByVal p() As Double, ByRef jtj(,) As Double, ByRef jtr() As Double)
        Dim z, e, g, r As Double
        Dim d(2) As Double
        Array.Clear(jtj, 0, 9)
        Array.Clear(jtr, 0, 3)
        For i As Integer = 0 To StdC.nReps * StdC.nWells - 1
            If TheStandard(i).Included Then
                z = (p(2) - Math.Log(TheStandard(i).Concentration)) / p(1)
                e = Math.Exp(z)
                g = -(p(0) - blankValue) / ((1 + e) * (1 + 1 / e))
                d(0) = 1 / (1 + e)
                d(1) = -g * z / p(1)
                d(2) = g / p(1)
                r = TheStandard(i).OD - FourPar(TheStandard(i).Concentration, p(0), blankValue, p(1), Math.Exp(p(2)))
                For a As Integer = 0 To 2
                    jtr(a) += d(a) * r
                    For b As Integer = 0 To 2
                        jtj(a, b) += d(a) * d(b)
                    Next
                Next
            End If
        Next
    End Sub

    ''' <summary>
    ''' Solves m x = v by Gaussian elimination with partial pivoting; x is left in v.
    ''' </summary>
    Private Sub Solve3(ByVal m(,) As Double, ByVal v() As Double)
        Dim pivot As Integer
        Dim f, t As Double
        For c As Integer = 0 To 2
            pivot = c
            For r As Integer = c + 1 To 2
                If Math.Abs(m(r, c)) > Math.Abs(m(pivot, c)) Then pivot = r
            Next
            For j As Integer = 0 To 2
                t = m(c, j) : m(c, j) = m(pivot, j) : m(pivot, j) = t
            Next
            t = v(c) : v(c) = v(pivot) : v(pivot) = t
            For r As Integer = c + 1 To 2
                f = m(r, c) / m(c, c)
                For j As Integer = c To 2
                    m(r, j) -= f * m(c, j)
                Next
                v(r) -= f * v(c)
            Next
        Next
        For c As Integer = 2 To 0 Step -1
            For j As Integer = c + 1 To 2
                v(c) -= m(c, j) * v(j)
            Next
            v(c) /= m(c, c)
        Next
    End Sub

    ''' <summary>
    ''' Sum of squares of the included standards' ODs about their mean, for R square.
    ''' </summary>
    Private Function TotalSumOfSquares() As Double
        Dim mean As Double
        For i As Integer = 0 To StdC.nReps * StdC.nWells - 1
            If TheStandard(i).Included Then mean += TheStandard(i).OD / numValidStd
        Next
        TotalSumOfSquares = 0
        For i As Integer = 0 To StdC.nReps * StdC.nWells - 1
            If TheStandard(i).Included Then TotalSumOfSquares += (TheStandard(i).OD - mean) ^ 2
        Next
    End Function

    Private Sub StoreRegression(ByVal k As Integer, ByVal p() As Double, ByVal ss As Double, ByVal tot As Double)
        TheRegression(k).maxOD = p(0)
        TheRegression(k).Slope = p(1)
        TheRegression(k).IC50 = Math.Exp(p(2))
        TheRegression(k).Rsquare = 1 - ss / tot
        TheRegression(k).MeanSq = 1000 * ss / numValidStd
    End Sub

End Module
