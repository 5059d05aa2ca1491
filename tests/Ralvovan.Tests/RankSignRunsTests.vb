' Mann-Whitney, sign, runs and Wilcoxon forms (Statistics > Non-parametric), with hand-checked expected values.
Public Class RankSignRunsTests
    ''' <summary>
    ''' S1 takes ranks 1, 2, 3, 4, 6 and 8 among the 13 pooled values, giving a rank sum of 24; S2
    ''' takes the remaining 91 − 24 = 67.
    ''' </summary>
    Private Shared ReadOnly S1 As Double() = {12.1, 14.3, 11.8, 15.2, 13.0, 16.4}
    Private Shared ReadOnly S2 As Double() = {17.5, 15.9, 18.2, 16.8, 19.0, 14.9, 17.1}

    ''' <summary>
    ''' The forms pad their output with spaces, so values are compared trimmed.
    ''' </summary>
    Private Shared Function T(box As TextBox) As String
        Return box.Text.Trim()
    End Function

    <Fact>
    Public Sub CriticalValuesEqualThePublishedTables()
        Dim a, b As Integer
        ' The two ByRef outputs are the lower rank-sum limits at .01 and .05. The forms show each
        ' upper limit as n1(n1 + n2 + 1) minus the lower one, for example 84 − 24 = 60.
        MannWhitneyU(6, 7, a, b)
        Assert.Equal({24, 27}, {a, b})
        ' With two samples of 3 no rank sum is extreme enough, so both limits come back 0.
        MannWhitneyU(3, 3, a, b)
        Assert.Equal({0, 0}, {a, b})
        MannWhitneyU(10, 10, a, b)
        Assert.Equal({71, 78}, {a, b})
        ' For 7 and 7 the outputs are the lower and upper run-count limits, with 8 runs or so
        ' lying between 3 and 13.
        RunsTest(7, 7, a, b)
        Assert.Equal({3, 13}, {a, b})
        RunsTest(3, 14, a, b) ' P(R <= 3) is exactly .025 here; the table gives 2
        ' An upper limit of 0 means no upper bound exists for sizes 3 and 14.
        Assert.Equal({2, 0}, {a, b})
        RunsTest(0, 9, a, b)
        Assert.Equal({0, 0}, {a, b})
        Assert.Equal({0, 10, 60, 0, 8, 52}, {WilcoxonCriticalValues(0, 0), WilcoxonCriticalValues(5, 0),
                     WilcoxonCriticalValues(15, 0), WilcoxonCriticalValues(16, 0), WilcoxonCriticalValues(21, 0), WilcoxonCriticalValues(31, 0)})
    End Sub

    <Fact>
    Public Sub MannWhitneyGivesRankSumsZAndSmallSampleLimits()
        WriteDataSet("mw", New DataVar("S1", S1), New DataVar("S2", S2))
        Using d As New Dialogs(), f As New frmMannWhitneyU()
            f.Show()
            f.btnCalc.PerformClick()
            ' Here U = 24 − 6 * 7 / 2 = 3 against a mean of 6 * 7 / 2 = 21 and an SD of sqrt(42 *
            ' 14 / 12) = 7, so z = (3 − 21) / 7 ≈ −2.5714.
            Assert.Equal({"24.00", "67.00", "21.000000", "7.000000", "-2.571429", ".005064"},
                         {T(f.txtRankSum1), T(f.txtRankSum2), T(f.txtMean), T(f.txtSD), T(f.txtZ), T(f.txtProb)})
            Assert.Equal({"24", "60", "27", "57"}, {T(f.txt01N1), T(f.txt01N2), T(f.txt05N1), T(f.txt05N2)})
            ' Both sizes fall within the tables, so the small-sample limits are shown.
            Assert.True(f.gbSmallSample.Visible)
            f.btnUnselectOne.PerformClick()
            f.btnCalc.PerformClick()
            Assert.Equal({"You must select two variables."}, d.Messages)
            ' The surplus unselects and Print with nothing selected must not add to the single
            ' message.
            f.btnUnselectOne.PerformClick()
            f.btnUnselectOne.PerformClick()
            f.btnPrint.PerformClick()
        End Using
    End Sub

    <Fact>
    Public Sub WilcoxonTwoSampleGivesRankSumsAndBothTails()
        WriteDataSet("w2", New DataVar("S1", S1), New DataVar("S2", S2))
        Using d As New Dialogs(), f As New frmWilcoxonTwoSample()
            f.Show()
            f.btnCalc.PerformClick()
            ' The mean is 6 * 14 / 2 = 42 and the SD is sqrt(6 * 7 * 14 / 12) = 7, so z = (24 −
            ' 42) / 7. The two-tail value is twice the one-tail .005064.
            Assert.Equal({"6", "7", "24.00000", "67.00000", "42.000000", "7.000000", "-2.571429", ".005064", ".010128"},
                         {T(f.txtN1), T(f.txtN2), T(f.txtRankSum1), T(f.txtRankSum2), T(f.txtMean), T(f.txtSD), T(f.txtZ), T(f.txtProb1), T(f.txtProb2)})
            f.btnUnselectOne.PerformClick()
            ' Print with only one variable selected adds no message; only the following Calculate
            ' reports.
            f.btnPrint.PerformClick()
            f.btnCalc.PerformClick()
            Assert.Equal({"You must select two variables."}, d.Messages)
            f.btnUnselectOne.PerformClick()
            f.btnUnselectOne.PerformClick()
        End Using
    End Sub

    <Fact>
    Public Sub SignTestUsesTheVariableMovedAcrossAndKeepsTwoTailWithinOne()
        WriteDataSet("sg", New DataVar("Other", {5, 5, 5, 1, 1}), New DataVar("X", {1, 1, 0, 1, 1, 1, 0, 1, 1, 0, 1, 1}), New DataVar("Z", {1}))
        Using d As New Dialogs(), f As New frmSignsTest()
            f.Show()
            f.btnCalc.PerformClick()
            ' Calculate has already failed, so Print has nothing to list and the message list
            ' still holds one entry.
            f.btnPrint.PerformClick()
            Assert.Equal({"You must select a variable with two values in it."}, d.Messages)
            ' Index 1 is X; Other also holds only two values, so the choice of index decides which
            ' data is tested.
            f.lstAvailable.SelectedIndex = 1
            f.btnSelectOne.PerformClick()
            f.btnCalc.PerformClick()
            ' 1-tail P(K >= 3), 2-tail 2 * P(K <= 3) = 2 * 299/4096
            Assert.Equal({"12", "9", "3", ".9807129", ".1459961"},
                         {T(f.txtN), T(f.txtPositiveN), T(f.txtNegativeN), T(f.txtProb1), T(f.txtProb2)})
            Assert.Single(d.Messages)
        End Using
    End Sub

    <Fact>
    Public Sub SignTestLargeFromFileAndFromTypedValues()
        WriteDataSet("sl", New DataVar("Small", {1, 2, 3}),
                     New DataVar("S", {1, 3, 5, 12, 14, 15, 16, 11, 18, 19, 13, 17, 10, 2, 15, 16, 12, 14, 13, 11, 9, 17, 18, 16}), New DataVar("Z", {1}))
        Using d As New Dialogs(), f As New frmSignTestLarge()
            f.Show()
            f.btnCalc.PerformClick()
            f.lstAvailable.SelectedIndex = 1
            f.btnSelectOne.PerformClick()
            f.btnCalc.PerformClick()
            ' Of the 23 nonzero signs, 5 are negative, so z = (5 − .5 * 23) / sqrt(.25 * 23) =
            ' −6.5 / 2.398 ≈ −2.7107, and the two-tail value is twice the one-tail.
            Assert.Equal({"23", "18", "5", "-2.71068738", ".00335719", ".00671439"},
                         {T(f.txtN), T(f.txtPositiveN), T(f.txtNegativeN), T(f.txtZ), T(f.txtProb1), T(f.txtProb2)})
            f.btnSelectOne.PerformClick()
            f.lstSelected.SelectedIndex = 1
            f.btnCalc.PerformClick()
            ' The second message comes from Small, the entry highlighted in the selected list,
            ' whose 3 cases are too few for the normal approximation.
            Assert.Equal({"You must select a single variable.", "Sample size: 3 is too small for large sample test. Use small sample."}, d.Messages)
            ' Typed n 100, 60 positives, p .4 for a negative: z = (40 - 40) / Sqrt(.4 * .6 * 100)
            f.rbManual.Checked = True
            f.txtSize.Text = "100"
            f.txtTestValue.Text = "60"
            f.txtProb.Text = ".4"
            f.btnCalc.PerformClick()
            Assert.Equal({"100", "60", "40", ".00000000", ".50000000", "1.00000000"},
                         {T(f.txtN), T(f.txtPositiveN), T(f.txtNegativeN), T(f.txtZ), T(f.txtProb1), T(f.txtProb2)})
        End Using
    End Sub

    <Fact>
    Public Sub RunsTestSmallSampleWithAndWithoutAliases()
        Dim x As Double() = {1, 1, 0, 0, 0, 1, 0, 1, 1, 1, 0, 0, 1, 0}
        ' Y is X + 1 with the labels No and Yes, so the form must show the labels in place of 1
        ' and 2 while the counts stay the same.
        WriteDataSet("rs", New DataVar("X", x), New DataVar("Y", x.Select(Function(v) v + 1).ToArray(), "No", "Yes"),
                     New DataVar("Big", Enumerable.Repeat(1.0, 21).ToArray()), New DataVar("Three", {0, 1, 2}))
        Using d As New Dialogs(), f As New frmWWRunsTest()
            f.Show()
            f.btnCalc.PerformClick()
            Assert.Empty(d.Messages)
            ' The sequence 11 000 1 0 111 00 1 0 has 8 runs, with 7 of each value; the limits 3
            ' and 13 are those RunsTest returns for 7 and 7.
            Assert.Equal({"8", "0", "7", "1", "7", "3", "13"},
                         {T(f.txtRuns), T(f.txtVal1), T(f.txtCount1), T(f.txtVal2), T(f.txtCount2), T(f.txtLowCritical), T(f.txtHighCritical)})
            f.cmbVariables.SelectedIndex = 1
            f.btnCalc.PerformClick()
            Assert.Equal({"8", "No", "7", "Yes", "7", "3", "13"},
                         {T(f.txtRuns), T(f.txtVal1), T(f.txtCount1), T(f.txtVal2), T(f.txtCount2), T(f.txtLowCritical), T(f.txtHighCritical)})
            f.cmbVariables.SelectedIndex = 2
            f.btnCalc.PerformClick()
            f.cmbVariables.SelectedIndex = 3
            f.btnCalc.PerformClick()
            ' Big's 21 cases go past the small-sample limit, and Three's three distinct values
            ' break the two-value rule; each gives its own message.
            Assert.Equal({"There are greater than 20 observations. Use large-sample test.", "Runs test file must have only two unique values."}, d.Messages)
        End Using
    End Sub

    <Fact>
    Public Sub SignTestLimitsAreTheBinomialCriticalCountsForEachLevel()
        ' n 11, p .5: P(K <= 2) = .0327, P(K <= 8) = .9673, so .05 gives K < 3 or K > 8 and .025 gives K < 2 or K > 9
        WriteDataSet("sgl", New DataVar("X", {1, 1, 0, 1, 1, 1, 0, 1, 1, 0, 1}))
        Using d As New Dialogs(), f As New frmSignsTest()
            f.Show()
            f.btnSelectOne.PerformClick()
            f.btnCalc.PerformClick()
            ' The boxes hold the .05 lower and upper counts and then the .025 lower and upper
            ' counts.
            Assert.Equal({"3", "8", "2", "9"}, {T(f.txt1), T(f.txt2), T(f.txt3), T(f.txt4)})
            Assert.Empty(d.Messages)
        End Using
    End Sub

    <Fact>
    Public Sub SignTestLargeComparesTheNegativesWithPTimesN()
        ' 30 signs, 9 negative, p .3: 9 - .3 * 30 = 0
        WriteDataSet("slp", New DataVar("S", Enumerable.Range(0, 30).Select(Function(i) If(i Mod 10 < 3, 0.0, 1.0)).ToArray()))
        Using d As New Dialogs(), f As New frmSignTestLarge()
            f.Show()
            f.btnSelectOne.PerformClick()
            f.txtProb.Text = ".3"
            f.btnCalc.PerformClick()
            Assert.Equal({"30", "21", "9"}, {T(f.txtN), T(f.txtPositiveN), T(f.txtNegativeN)})
            Near(0, f.txtZ.Text)
            Near(0.5, f.txtProb1.Text)
            Assert.Empty(d.Messages)
        End Using
    End Sub

    <Fact>
    Public Sub RunsTestLargeSampleAboutTheMeanAndATypedCentre()
        WriteDataSet("rl", New DataVar("R", {12, 15, 9, 22, 18, 7, 25, 30, 11, 14, 28, 26, 8, 6, 19, 21, 24, 10, 13, 27, 29, 5, 16, 23, 20, 17, 31, 4, 33, 3}))
        Using d As New Dialogs(), f As New frmWWRunsTestLargeSample()
            f.Show()
            f.btnCalc.PerformClick()
            Assert.Empty(d.Messages)
            ' With 15 values on each side, the mean is 2 * 15 * 15 / 30 + 1 = 16 and the SD is
            ' sqrt(450 * 420 / (900 * 29)) ≈ 2.691, so z = (17 − 16) / 2.691 ≈ .3716.
            Assert.Equal({"17", "3", "15", "33", "15", "16.00000000", "2.69098111", ".37161168", ".64490900"},
                         {T(f.txtRuns), T(f.txtVal1), T(f.txtCount1), T(f.txtVal2), T(f.txtCount2), T(f.txtMean), T(f.txtSD), T(f.txtZ), T(f.txtProb)})
            f.rbManual.Checked = True
            f.txtManual.Text = "10.5"
            f.btnCalc.PerformClick()
            ' A centre of 10.5 splits the data into 8 below and 22 above. The mean becomes 2 * 8 *
            ' 22 / 30 + 1 ≈ 12.733, and z = (14 − 12.733) / 2.084 ≈ .6078.
            Assert.Equal({"14", "8", "22", "12.73333333", "2.08391026", ".60783167", ".72835044"},
                         {T(f.txtRuns), T(f.txtCount1), T(f.txtCount2), T(f.txtMean), T(f.txtSD), T(f.txtZ), T(f.txtProb)})
        End Using
    End Sub

    <Fact>
    Public Sub RunsTestLargeSampleCountsValuesAtTheCentreAsAbove()
        ' centre 5: L H L HHH L H L HH L, 9 runs, 5 below and 7 at or above
        WriteDataSet("rlc", New DataVar("X", {3, 5, 2, 8, 5, 9, 1, 5, 4, 7, 6, 2}))
        Using d As New Dialogs(), f As New frmWWRunsTestLargeSample()
            f.Show()
            f.rbManual.Checked = True
            f.txtManual.Text = "5"
            f.btnCalc.PerformClick()
            ' The mean is 2 * 5 * 7 / 12 + 1 ≈ 6.8333, and z = (9 − 6.8333) / 1.601 ≈ 1.353.
            Assert.Equal({"9", "5", "7", "6.83333333", "1.60097824", "1.35333924", ".91202636"},
                         {T(f.txtRuns), T(f.txtCount1), T(f.txtCount2), T(f.txtMean), T(f.txtSD), T(f.txtZ), T(f.txtProb)})
            Assert.Empty(d.Messages)
        End Using
    End Sub

    <Fact>
    Public Sub WilcoxonOneSampleWithTypedAndComputedMedian()
        Dim w As Double() = {52, 47, 58, 61, 44, 55, 63, 49, 57, 66, 50}
        WriteDataSet("wt", New DataVar("W", w), New DataVar("Other", {1, 2, 3, 4, 5, 6}))
        Using d As New Dialogs(), f As New frmWilcoxonOneSample()
            f.Show()
            f.btnCalc.PerformClick()
            Assert.Equal({"Must select one variable."}, d.Messages)
            f.btnSelectOne.PerformClick()
            f.txtHypoMedian.Text = "50"
            f.btnCalc.PerformClick()
            ' One value equals 50, leaving 10 differences whose signed ranks sum to +46 and −9.
            ' The mean is 10 * 11 / 4 = 27.5 and the SD is sqrt(10 * 11 * 21 / 24) ≈ 9.8107, so z
            ' = (9 − 27.5) / 9.8107 ≈ −1.8857.
            Assert.Equal({"1 of 11", "46.000000", "-9.000000", "27.500000", "9.810708", "-1.885695", ".029668", "10", "8"},
                         {T(f.txtEqual), T(f.txtRankSum1), T(f.txtUntied), T(f.txtMean), T(f.txtSD), T(f.txtZ), T(f.txtProb), T(f.txtCrit1), T(f.txtCrit2)})
            ' the median worked out for W is worked out again, not taken as typed, for the next variable
            f.txtHypoMedian.Text = ""
            f.btnCalc.PerformClick()
            f.btnUnselectOne.PerformClick()
            f.btnSelectOne.PerformClick()
            f.btnCalc.PerformClick()
            ' Other's own median of (3 + 4) / 2 = 3.5 is computed, and W's median written into the
            ' box is not reused.
            Assert.Equal("3.500000", T(f.txtHypoMedian))
            ' The only message is the earlier "Must select one variable."
            Assert.Single(d.Messages)
        End Using
        ' Shifted by -100 the computed median is -45 and the ranks are those about 55.
        WriteDataSet("wn", New DataVar("W", w.Select(Function(v) v - 100).ToArray()))
        Using d As New Dialogs(), f As New frmWilcoxonOneSample()
            f.Show()
            f.btnCalc.PerformClick()
            ' About −45 the tied magnitudes share mid-ranks, giving a positive sum of 26 and a
            ' negative sum of 29. The smaller, 26, gives z = (26 − 27.5) / 9.8107 ≈ −.1529.
            Assert.Equal({"-45.000000", "26.000000", "-29.000000", "-.152894", ".439241", "10", "8"},
                         {T(f.txtHypoMedian), T(f.txtRankSum1), T(f.txtUntied), T(f.txtZ), T(f.txtProb), T(f.txtCrit1), T(f.txtCrit2)})
            Assert.Empty(d.Messages)
        End Using
    End Sub

    <Fact>
    Public Sub WilcoxonOneSampleBeyondTheTableLeavesTheLimitsEmpty()
        ' 21 nonzero differences from 50 (tied magnitudes share mid-ranks): table rows cover n 5 to 20
        WriteDataSet("w21", New DataVar("W", {52, 47, 58, 61, 44, 55, 63, 49, 57, 66, 50, 41, 59, 62, 45, 53, 68, 48, 56, 64, 43, 60}))
        Using d As New Dialogs(), f As New frmWilcoxonOneSample()
            f.Show()
            f.btnSelectOne.PerformClick()
            f.txtHypoMedian.Text = "50"
            f.btnCalc.PerformClick()
            ' With 21 nonzero differences, the mean is 21 * 22 / 4 = 115.5 and the SD is sqrt(21 *
            ' 22 * 43 / 24) ≈ 28.77, so z = (47 − 115.5) / 28.77 ≈ −2.3809; both limit boxes stay
            ' blank.
            Assert.Equal({"1 of 22", "184.000000", "-47.000000", "115.500000", "28.770645", "-2.380899", ".008635", "", ""},
                         {T(f.txtEqual), T(f.txtRankSum1), T(f.txtUntied), T(f.txtMean), T(f.txtSD), T(f.txtZ), T(f.txtProb), T(f.txtCrit1), T(f.txtCrit2)})
            f.btnUnselectOne.PerformClick()
            f.btnUnselectOne.PerformClick()
            ' Print runs after everything has been unselected and must add no message.
            f.btnPrint.PerformClick()
            Assert.Empty(d.Messages)
        End Using
    End Sub
End Class
