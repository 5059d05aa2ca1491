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

    ''' <summary>Sets CurrentFile to the data set remembered at the last close, or "" when none is.</summary>
    Sub GetLastFile()
        Dim name As String = ""
        If IO.File.Exists(LastFileName()) Then name = IO.File.ReadAllText(LastFileName()).Trim()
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

    ''' <summary>Upper one-tail probability P(T &gt; t).</summary>
    Function TTest(ByVal t As Double, ByVal df As Double) As Double
        Return MathNet.Numerics.Distributions.StudentT.CDF(0, 1, df, -t)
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
End Module
