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

    '------------Contingency tables------------
    ''' <summary>
    ''' Yates-corrected chi-square of the 2x2 table in the flat layout (cells 0, 1, 3, 4; row totals
    ''' 2, 5; column totals 6, 7; N 8): N * max(0, |ad - bc| - N/2)^2 / (r1 r2 c1 c2).
    ''' </summary>
    Function ContinuityCorrection(ByVal Expected() As Double) As Double
        Dim n As Double = Expected(8)
        Dim d As Double = Math.Max(0, Math.Abs(Expected(0) * Expected(4) - Expected(1) * Expected(3)) - n / 2)
        Return n * d * d / (Expected(2) * Expected(5) * Expected(6) * Expected(7))
    End Function

    ''' <summary>
    ''' Fisher's exact two-sided p of the 2x2 table in the same layout: the sum of the hypergeometric
    ''' probabilities, at the observed margins, of every table no more likely than the observed one.
    ''' Returned and also set in p.
    ''' </summary>
    Function DoFisher(ByVal Expected() As Double, ByRef p As Double) As Double
        Dim r1 As Integer = CInt(Expected(2)), c1 As Integer = CInt(Expected(6)), n As Integer = CInt(Expected(8))
        Dim pObs As Double = hypergeo_log10(CInt(Expected(0)), c1, r1, n)
        p = 0
        For a As Integer = Math.Max(0, r1 + c1 - n) To Math.Min(r1, c1)
            Dim pa As Double = hypergeo_log10(a, c1, r1, n)
            If pa <= pObs * (1 + 0.0000001) Then p += pa
        Next
        p = Math.Min(p, 1)
        Return p
    End Function
End Module
