''' <summary>
''' Routines shared by the forms, called as Functions.X or as bare X. The distribution arithmetic
''' is done by MathNet.Numerics.
''' </summary>
Module Functions
    Enum ExportType
        TAB = 0
        COMMA = 1
    End Enum

    Enum FileProcess
        Success = 0
        Failure = 1
    End Enum

    '------------Lists, numbers and files------------
    ''' <summary>Lists the header's variables in header order, so SelectedIndex is the variable index.</summary>
    Sub InitVariableList(ByVal cmb As ComboBox, ByVal hdr As clsFileHeader)
        cmb.Items.Clear()
        For k As Integer = 0 To hdr.VariableCount - 1
            cmb.Items.Add(hdr.GetVariableName(k))
        Next
        If cmb.Items.Count > 0 Then cmb.SelectedIndex = 0
    End Sub

    ''' <summary>Fixed point with the given decimals: (8, 1/3) gives "0.33333333".</summary>
    Function FormatANumber(ByVal digits As Integer, ByVal value As Double) As String
        Return value.ToString("F" & digits)
    End Function

    ''' <summary>
    ''' Shows the dialog on the data folder. On OK the chosen file becomes CurrentFile, its folder
    ''' DataPath (with a trailing \) and the working directory, and 1 is returned; on Cancel 0.
    ''' </summary>
    Function OpenFile(ByVal dlg As OpenFileDialog) As Integer
        dlg.Title = "Open data file"
        dlg.Filter = "Data files (*.hdr)|*.hdr|All files (*.*)|*.*"
        dlg.InitialDirectory = DataPath
        dlg.FileName = ""
        If dlg.ShowDialog() <> DialogResult.OK Then
            If CurrentFile = ".hdr" Then CurrentFile = ""
            Return 0
        End If
        CurrentFile = IO.Path.GetFileName(dlg.FileName)
        ChDir(IO.Path.GetDirectoryName(dlg.FileName))
        DataPath = IO.Path.GetDirectoryName(dlg.FileName) & "\"
        Return 1
    End Function

    Private Function LastFileName() As String
        Return IO.Path.Combine(ExePath, "LastFile.txt")
    End Function

    ''' <summary>Sets CurrentFile to the data set remembered at the last close, or "" when none is or it is gone.</summary>
    Sub GetLastFile()
        Dim name As String = ""
        If IO.File.Exists(LastFileName()) Then name = IO.File.ReadAllText(LastFileName()).Trim()
        If Not IO.File.Exists(IO.Path.Combine(ExePath, "RalvovanData", name & ".hdr")) Then name = ""
        CurrentFile = If(name = "", "", name & ".hdr")
    End Sub

    ''' <summary>Remembers the base name of the open data set for the next start.</summary>
    Sub SetLastFile()
        Dim name As String = If(CurrentFile, "")
        If name.IndexOf(".") >= 0 Then name = name.Substring(0, name.IndexOf("."))
        IO.File.WriteAllText(LastFileName(), name)
    End Sub

    ''' <summary>Shows the open file's variable count in pp(1), case count in pp(3) and description in pp(5).</summary>
    Sub UpdateStatusBar(ByVal pp() As ToolStripStatusLabel)
        pp(1).Text = "0"
        pp(3).Text = "0"
        pp(5).Text = ""
        If CurrentFile = "" OrElse CurrentFile = ".hdr" Then Return
        If CurrentFileHeader.ReadHeaderFile(CurrentFile) <> 0 Then Return
        Dim cases As Integer = 0
        For k As Integer = 0 To CurrentFileHeader.VariableCount - 1
            cases = Math.Max(cases, CurrentFileHeader.CaseCount(k))
        Next
        pp(1).Text = CurrentFileHeader.VariableCount.ToString()
        pp(3).Text = cases.ToString()
        pp(5).Text = CurrentFileHeader.Description
    End Sub

    ''' <summary>Trailing average: ma(i) is the mean of x(i-term+1..i). Returns 1, or 0 for a term outside 1..n.</summary>
    Function DoMovingAverage(ByVal x() As Double, ByVal ma() As Double, ByVal n As Integer, ByVal term As Integer) As Integer
        If term < 1 Or term > n Then Return 0
        Dim sum As Double = 0
        For i As Integer = 0 To n - 1
            sum += x(i)
            If i >= term Then sum -= x(i - term)
            If i >= term - 1 Then ma(i) = sum / term
        Next
        Return 1
    End Function

    '------------Distributions------------
    ''' <summary>Standard normal lower-tail probability.</summary>
    Function gauss(ByVal z As Double) As Double
        Return MathNet.Numerics.Distributions.Normal.CDF(0, 1, z)
    End Function

    ''' <summary>Standard normal deviate with lower-tail probability p.</summary>
    Function NormalDev(ByVal p As Double) As Double
        Return MathNet.Numerics.Distributions.Normal.InvCDF(0, 1, p)
    End Function

    ''' <summary>One-tail probability beyond the statistic's size, P(T &gt; |t|).</summary>
    Function TTest(ByVal t As Double, ByVal df As Double) As Double
        Return MathNet.Numerics.Distributions.StudentT.CDF(0, 1, df, -Math.Abs(t))
    End Function

    ''' <summary>The t whose upper one-tail probability is p.</summary>
    Function InverseTTest(ByVal p As Double, ByVal df As Double) As Double
        Return -MathNet.Numerics.Distributions.StudentT.InvCDF(0, 1, df, p)
    End Function

    ''' <summary>Upper-tail probability P(chi-square &gt; x).</summary>
    Function DoChi(ByVal x As Double, ByVal df As Double) As Double
        If x <= 0 Then Return 1
        Return MathNet.Numerics.SpecialFunctions.GammaUpperRegularized(df / 2, x / 2)
    End Function

    ''' <summary>The chi-square value whose upper-tail probability is p (the inverse of DoChi).</summary>
    Function DoInverseChi(ByVal p As Double, ByVal df As Double) As Double
        Return MathNet.Numerics.Distributions.ChiSquared.InvCDF(df, 1 - p)
    End Function

    ''' <summary>Prob1 = P(F &gt; Stat) for DF1, DF2; Prob2 = 1 - Prob1. False for df &lt;= 0 or a NaN statistic.</summary>
    Function F_Distribution(ByRef d As Distribution) As Boolean
        If d.DF1 <= 0 Or d.DF2 <= 0 Or Double.IsNaN(d.Stat) Then Return False
        If Double.IsPositiveInfinity(d.Stat) Then
            d.Prob1 = 0
        ElseIf d.Stat <= 0 Then
            d.Prob1 = 1
        Else
            d.Prob1 = MathNet.Numerics.SpecialFunctions.BetaRegularized(d.DF2 / 2, d.DF1 / 2, d.DF2 / (d.DF2 + d.DF1 * d.Stat))
        End If
        d.Prob2 = 1 - d.Prob1
        Return True
    End Function

    ''' <summary>Fills list(k) with P(X = k) and P(X &lt;= k) for k = 0..n; returns the row count n + 1.</summary>
    Function Binomial(ByVal n As Integer, ByVal p As Double, ByVal list() As DistributionList) As Integer
        Dim cum As Double = 0
        For k As Integer = 0 To n
            list(k).ThisEvent = k
            list(k).Prob = MathNet.Numerics.Distributions.Binomial.PMF(p, n, k)
            cum += list(k).Prob
            list(k).CumProb = Math.Min(cum, 1)
        Next
        list(0).Count = n + 1
        Return n + 1
    End Function

    ''' <summary>
    ''' Fills list(x) with Poisson probabilities until the cumulative probability reaches PROBMAX or
    ''' the array ends; returns the last index filled. Later entries get Prob 0 and CumProb 1.
    ''' </summary>
    Function CalcPoisson(ByVal mean As Double, ByVal list() As DistributionList) As Integer
        Dim cum As Double = 0, last As Integer = UBound(list)
        For x As Integer = 0 To UBound(list)
            list(x).ThisEvent = x
            list(x).Prob = MathNet.Numerics.Distributions.Poisson.PMF(mean, x)
            cum += list(x).Prob
            list(x).CumProb = cum
            If cum >= PROBMAX Then
                last = x
                Exit For
            End If
        Next
        For x As Integer = last + 1 To UBound(list)
            list(x).ThisEvent = x
            list(x).Prob = 0
            list(x).CumProb = 1
        Next
        Return last
    End Function

    ''' <summary>Hypergeometric P(X = x) for a sample of n from N holding K successes; 0 outside the support.</summary>
    Function hypergeo_log10(ByVal x As Integer, ByVal K As Double, ByVal n As Double, ByVal N_ As Double) As Double
        If x < 0 Or x > K Or x > n Or n - x > N_ - K Then Return 0
        Return 10 ^ (Log10Comb(K, x) + Log10Comb(N_ - K, n - x) - Log10Comb(N_, n))
    End Function

    ''' <summary>e^(-r t): the probability that the first event comes after t.</summary>
    Function exponential(ByVal t As Double, ByVal r As Double) As Double
        Return Math.Exp(-r * t)
    End Function

    ''' <summary>Base-10 logarithm of n!.</summary>
    Function Log10Fact(ByVal n As Double) As Double
        If n < 0 Then Return Double.NaN
        Return MathNet.Numerics.SpecialFunctions.FactorialLn(CInt(n)) / Math.Log(10)
    End Function

    ''' <summary>Base-10 logarithm of n!/(n-r)!.</summary>
    Function Log10Perm(ByVal n As Double, ByVal r As Double) As Double
        Return Log10Fact(n) - Log10Fact(n - r)
    End Function

    ''' <summary>Base-10 logarithm of n!/(r!(n-r)!).</summary>
    Function Log10Comb(ByVal n As Double, ByVal r As Double) As Double
        Return Log10Fact(n) - Log10Fact(r) - Log10Fact(n - r)
    End Function

    ''' <summary>Integer part, truncated toward zero.</summary>
    Function dint(ByVal x As Double) As Double
        Return Fix(x)
    End Function

    Function power(ByVal x As Double, ByVal y As Double) As Double
        Return x ^ y
    End Function

    '------------Sample statistics------------
    ''' <summary>
    ''' From the raw sum of squares SS and the Sum of n values: sd and mean. Returns 1, or 0 with the
    ''' outputs untouched when n &lt; 2.
    ''' </summary>
    Function ComputeStdDev(ByVal SS As Double, ByVal Sum As Double, ByVal n As Integer, ByRef sd As Double, ByRef mean As Double) As Integer
        If n < 2 Then Return 0
        sd = Math.Sqrt((SS - Sum * Sum / n) / (n - 1))
        mean = Sum / n
        Return 1
    End Function

    Function ComputeStandardError(ByVal sd As Double, ByVal n As Integer) As Double
        Return sd / Math.Sqrt(n)
    End Function

    ''' <summary>
    ''' Column 0 holds n values sorted ascending: writes their 1-based ranks to column 1, tied values
    ''' sharing the average rank. Returns the number of values equal to their predecessor.
    ''' </summary>
    Function DoRank(ByVal arr(,) As Double, ByVal n As Integer) As Integer
        Dim ties As Integer = 0, i As Integer = 0
        Do While i < n
            Dim j As Integer = i
            Do While j + 1 < n AndAlso arr(j + 1, 0) = arr(i, 0)
                j += 1
            Loop
            For k As Integer = i To j
                arr(k, 1) = (i + j) / 2 + 1
            Next
            ties += j - i
            i = j + 1
        Loop
        Return ties
    End Function

    '------------Non-parametric critical values (Mann-Whitney, runs, Wilcoxon)------------
    ''' <summary>
    ''' Lower critical rank sums of sample 1 (n1 ranks among n1 + n2) at two-sided .01 and .05, from
    ''' the exact distribution: the largest T with P(rank sum &lt;= T) &lt;= alpha/2; 0 where none.
    ''' </summary>
    Sub MannWhitneyU(ByVal n1 As Integer, ByVal n2 As Integer, ByRef l01 As Integer, ByRef l05 As Integer)
        Dim top As Integer = (n1 + n2) * (n1 + n2 + 1) \ 2
        Dim ways(n1, top) As Double ' ways(j, s): sets of j ranks whose sum is s
        ways(0, 0) = 1
        For r As Integer = 1 To n1 + n2
            For j As Integer = Math.Min(r, n1) To 1 Step -1
                For s As Integer = top To r Step -1
                    ways(j, s) += ways(j - 1, s - r)
                Next
            Next
        Next
        Dim total As Double = MathNet.Numerics.SpecialFunctions.Binomial(n1 + n2, n1), cum As Double = 0
        l01 = 0
        l05 = 0
        For s As Integer = 0 To top
            cum += ways(n1, s)
            If ways(n1, s) > 0 AndAlso cum * 200 <= total Then l01 = s
            If ways(n1, s) > 0 AndAlso cum * 40 <= total Then l05 = s
        Next
    End Sub

    ''' <summary>
    ''' Critical numbers of runs of n1 and n2 values of two kinds at two-sided .05, as in the published
    ''' Swed-Eisenhart table: LowG is the largest r with P(R &lt;= r) &lt; .025, HighG the smallest
    ''' possible r with P(R &gt;= r) &lt; .025; 0 where none.
    ''' </summary>
    Sub RunsTest(ByVal n1 As Integer, ByVal n2 As Integer, ByRef LowG As Integer, ByRef HighG As Integer)
        Dim C = Function(n As Integer, k As Integer) MathNet.Numerics.SpecialFunctions.Binomial(n, k)
        Dim ways(n1 + n2) As Double ' ways(r): orderings with r runs
        For r As Integer = 2 To n1 + n2
            Dim k As Integer = r \ 2
            If r Mod 2 = 0 Then
                ways(r) = 2 * C(n1 - 1, k - 1) * C(n2 - 1, k - 1)
            Else
                ways(r) = C(n1 - 1, k) * C(n2 - 1, k - 1) + C(n1 - 1, k - 1) * C(n2 - 1, k)
            End If
        Next
        Dim total As Double = C(n1 + n2, n1), cum As Double = 0
        LowG = 0
        HighG = 0
        For r As Integer = 2 To n1 + n2
            cum += ways(r)
            If ways(r) > 0 AndAlso cum * 40 < total Then LowG = r
        Next
        cum = 0
        For r As Integer = n1 + n2 To 2 Step -1
            cum += ways(r)
            If ways(r) > 0 AndAlso cum * 40 < total Then HighG = r
        Next
    End Sub

    ''' <summary>
    ''' Critical T of the Wilcoxon signed-rank test (T &lt;= value is significant), in column 0: rows
    ''' 0-15 are n = 5..20 at one-tailed .05, rows 16-31 the same n at two-tailed .05; 0 where none.
    ''' </summary>
    Public WilcoxonCriticalValues(,) As Integer = {
        {0}, {2}, {3}, {5}, {8}, {10}, {13}, {17}, {21}, {25}, {30}, {35}, {41}, {47}, {53}, {60},
        {0}, {0}, {2}, {3}, {5}, {8}, {10}, {13}, {17}, {21}, {25}, {29}, {34}, {40}, {46}, {52}}

    '------------Non-parametric critical values (KS, Lilliefors, Smirnov)------------
    ''' <summary>
    ''' P(D &lt; d) for the one-sample Kolmogorov-Smirnov statistic D of n values, computed exactly
    ''' by the matrix method of Marsaglia, Tsang and Wang (2003).
    ''' </summary>
    Private Function KolmogorovCDF(ByVal n As Integer, ByVal d As Double) As Double
        Dim k As Integer = CInt(Math.Floor(n * d)) + 1
        Dim m As Integer = 2 * k - 1
        Dim h As Double = k - n * d
        Dim hm(m - 1, m - 1) As Double, q(m - 1, m - 1) As Double
        For i As Integer = 0 To m - 1
            For j As Integer = 0 To m - 1
                hm(i, j) = If(i - j + 1 < 0, 0, 1)
            Next
            q(i, i) = 1
        Next
        For i As Integer = 0 To m - 1
            hm(i, 0) -= h ^ (i + 1)
            hm(m - 1, i) -= h ^ (m - i)
        Next
        If 2 * h - 1 > 0 Then hm(m - 1, 0) += (2 * h - 1) ^ m
        For i As Integer = 0 To m - 1
            For j As Integer = 0 To i
                For g As Integer = 1 To i - j + 1
                    hm(i, j) /= g
                Next
            Next
        Next
        ' q = hm^n by repeated squaring.
        Dim e As Integer = n
        Do While e > 0
            If (e And 1) = 1 Then q = MatrixProduct(q, hm)
            e >>= 1
            If e > 0 Then hm = MatrixProduct(hm, hm)
        Loop
        Dim s As Double = q(k - 1, k - 1)
        For i As Integer = 1 To n
            s = s * i / n
        Next
        Return s
    End Function

    Private Function MatrixProduct(ByVal a(,) As Double, ByVal b(,) As Double) As Double(,)
        Dim m As Integer = a.GetLength(0)
        Dim c(m - 1, m - 1) As Double
        For i As Integer = 0 To m - 1
            For k As Integer = 0 To m - 1
                If a(i, k) <> 0 Then
                    For j As Integer = 0 To m - 1
                        c(i, j) += a(i, k) * b(k, j)
                    Next
                End If
            Next
        Next
        Return c
    End Function

    ''' <summary>
    ''' Critical D of the one-sample Kolmogorov-Smirnov test at two-sided level alpha: exact for
    ''' n &lt;= 40, else the asymptotic sqrt(-ln(alpha/2)/2)/sqrt(n) (1.36/sqrt(n) at .05).
    ''' </summary>
    Function get_critical_ks(ByVal n As Integer, ByVal alpha As Double) As Double
        If n > 40 Then Return Math.Sqrt(-Math.Log(alpha / 2) / 2) / Math.Sqrt(n)
        ' P(D >= d) falls from 1 at d = 1/(2n) to 0 at d = 1.
        Dim lo As Double = 0.5 / n, hi As Double = 1
        For iter As Integer = 1 To 50
            Dim mid As Double = (lo + hi) / 2
            If 1 - KolmogorovCDF(n, mid) > alpha Then lo = mid Else hi = mid
        Next
        Return hi
    End Function

    ''' <summary>
    ''' Critical D of the Lilliefors test (mean and sd estimated) at two-sided level alpha &lt;= .10,
    ''' from the Dallal-Wilkinson (1986) approximation, with their scaling (100/n)^0.49 for n &gt; 100.
    ''' </summary>
    Function get_critical_lilli(ByVal n As Integer, ByVal alpha As Double) As Double
        If n > 100 Then Return get_critical_lilli(100, alpha) * (100 / n) ^ 0.49
        ' Solves ln(alpha) = -7.01256 D^2 m + 2.99587 D sqrt(m) - 0.122119 + 0.974598/sqrt(n) + 1.67997/n
        ' for D, with m = n + 2.78019.
        Dim m As Double = n + 2.78019
        Dim c As Double = Math.Log(alpha) + 0.122119 - 0.974598 / Math.Sqrt(n) - 1.67997 / n
        Return (2.99587 * Math.Sqrt(m) + Math.Sqrt(2.99587 ^ 2 * m - 4 * 7.01256 * m * c)) / (2 * 7.01256 * m)
    End Function

    ''' <summary>
    ''' Critical D (a fraction) of the two-sample Smirnov test at two-sided .05: for equal sizes up to
    ''' 40 the exact K/n, the smallest with P(D &gt;= K/n) &lt;= .05; otherwise 1.36 sqrt((n1+n2)/(n1 n2)),
    ''' which is above 1 (never reached) where no exact value exists.
    ''' </summary>
    Function SmirnovTwoSample(ByVal n1 As Integer, ByVal n2 As Integer) As Double
        If n1 = n2 And n1 <= 40 Then
            For K As Integer = 1 To n1
                ' P(D >= K/n) = 2 * sum over j >= 1 of (-1)^(j+1) C(2n, n - jK) / C(2n, n)
                Dim p As Double = 0
                For j As Integer = 1 To n1 \ K
                    p += (-1) ^ (j + 1) * 2 * MathNet.Numerics.SpecialFunctions.Binomial(2 * n1, n1 - j * K) / MathNet.Numerics.SpecialFunctions.Binomial(2 * n1, n1)
                Next
                If p <= 0.05 Then Return K / n1
            Next
        End If
        Return 1.36 * Math.Sqrt((CDbl(n1) + n2) / (CDbl(n1) * n2))
    End Function

    '------------ANOVA multiple comparisons------------
    ''' <summary>
    ''' Post hoc ranges for effect n (0 = column means, Answers(indices(n)) its DOF) over k means of
    ''' m = N/k values each: lsd(n, 0), tukey(n), and in newman(n, p - 1) and duncans(n, p - 1) the
    ''' Student-Newman-Keuls and Duncan ranges for p = 2..k means (slot 0 stays 0).
    ''' </summary>
    Sub ComputeTables(ByVal Answers() As Double, ByVal n As Integer)
        Dim k As Integer = CInt(Answers(indices(n))) + 1
        Dim f As Double = Answers(DOF_ERROR)
        Dim se As Double = Math.Sqrt(Answers(MEAN_SQ_ERROR) * k / (Answers(DOF_TOTAL) + 1))
        ReDim lsd(2, 1), tukey(2), duncans(2, k), newman(2, k)
        lsd(n, 0) = InverseTTest(alpha / 2, f) * Math.Sqrt(2) * se
        For p As Integer = 2 To k
            newman(n, p - 1) = StudentizedRangeQuantile(1 - alpha, p, f) * se
            duncans(n, p - 1) = StudentizedRangeQuantile((1 - alpha) ^ (p - 1), p, f) * se
        Next
        tukey(n) = newman(n, k - 1)
    End Sub

    ''' <summary>The same ranges for the two-way layout with replication (means sorted from slot 20).</summary>
    Sub ComputeTables2c(ByVal Answers() As Double, ByVal n As Integer)
        ComputeTables(Answers, n)
    End Sub

    ''' <summary>The q with P(Q &lt;= q) = prob for the studentized range of k means and df error DOF.</summary>
    Function StudentizedRangeQuantile(ByVal prob As Double, ByVal k As Integer, ByVal df As Double) As Double
        If df <= 0 Or k < 2 Then Return Double.NaN
        Dim hi As Double = 8
        Do While StudentizedRangeCDF(hi, k, df) < prob
            hi *= 2
        Loop
        Return MathNet.Numerics.RootFinding.Brent.FindRoot(Function(q) StudentizedRangeCDF(q, k, df) - prob, 0, hi, 0.000000000001, 200)
    End Function

    ''' <summary>
    ''' P(Q &lt;= q) for the studentized range: the integral over s = sqrt(chi-square(df)/df) of
    ''' W(q s), where W(w) = k * integral of phi(z) (Phi(z) - Phi(z - w))^(k-1) dz, by Gauss-Legendre panels.
    ''' </summary>
    Function StudentizedRangeCDF(ByVal q As Double, ByVal k As Integer, ByVal df As Double) As Double
        If q <= 0 Then Return 0
        Dim gl As New MathNet.Numerics.Integration.GaussLegendreRule(-1, 1, 16)
        Dim x() As Double = gl.Abscissas, w() As Double = gl.Weights
        ' nodes and weights of the inner integral over z in -8..8, 16 panels of 16 points
        Dim z(255) As Double, wz(255) As Double, cz(255) As Double
        For i As Integer = 0 To 255
            z(i) = -8 + (i \ 16) + (x(i Mod 16) + 1) / 2
            wz(i) = w(i Mod 16) / 2 * Math.Exp(-z(i) * z(i) / 2) / Math.Sqrt(2 * Math.PI)
            cz(i) = MathNet.Numerics.Distributions.Normal.CDF(0, 1, z(i))
        Next
        ' the density of s is negligible outside lo..top; 40 panels of 16 points
        Dim lo As Double = Math.Max(0, 1 - 9 / Math.Sqrt(df)), top As Double = 1 + 9 / Math.Sqrt(df)
        Dim h As Double = (top - lo) / 40
        Dim logc As Double = (df / 2) * Math.Log(df) - MathNet.Numerics.SpecialFunctions.GammaLn(df / 2) - (df / 2 - 1) * Math.Log(2)
        Dim total As Double = 0
        For j As Integer = 0 To 40 * 16 - 1
            Dim s As Double = lo + h * ((j \ 16) + (x(j Mod 16) + 1) / 2)
            Dim ww As Double = 0
            For i As Integer = 0 To 255
                ww += wz(i) * (cz(i) - MathNet.Numerics.Distributions.Normal.CDF(0, 1, z(i) - q * s)) ^ (k - 1)
            Next
            total += w(j Mod 16) * h / 2 * Math.Exp(logc + (df - 1) * Math.Log(s) - df * s * s / 2) * k * ww
        Next
        Return Math.Min(total, 1)
    End Function

    '------------Contingency tables------------
    ''' <summary>
    ''' Yates-corrected chi-square of the 2x2 table in the flat layout (cells 0, 1, 3, 4; row totals
    ''' 2, 5; column totals 6, 7; N 8): N * max(0, |ad - bc| - N/2)^2 / (r1 r2 c1 c2).
    ''' </summary>
    Function ContinuityCorrection(ByVal Observed() As Double) As Double
        Dim n As Double = Observed(8)
        Dim d As Double = Math.Max(0, Math.Abs(Observed(0) * Observed(4) - Observed(1) * Observed(3)) - n / 2)
        Return n * d * d / (Observed(2) * Observed(5) * Observed(6) * Observed(7))
    End Function

    ''' <summary>
    ''' Fisher's exact two-sided p of the 2x2 table in the same layout: the sum of the hypergeometric
    ''' probabilities, at the observed margins, of every table no more likely than the observed one.
    ''' Returned and also set in p.
    ''' </summary>
    Function DoFisher(ByVal Observed() As Double, ByRef p As Double) As Double
        Dim r1 As Integer = CInt(Observed(2)), c1 As Integer = CInt(Observed(6)), n As Integer = CInt(Observed(8))
        Dim pObs As Double = hypergeo_log10(CInt(Observed(0)), c1, r1, n)
        p = 0
        For a As Integer = Math.Max(0, r1 + c1 - n) To Math.Min(r1, c1)
            Dim pa As Double = hypergeo_log10(a, c1, r1, n)
            If pa <= pObs * (1 + 0.0000001) Then p += pa
        Next
        p = Math.Min(p, 1)
        Return p
    End Function
End Module
