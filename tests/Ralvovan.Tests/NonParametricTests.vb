' Statistics > Non-parametric, first half: Normal Scores, Cox-Stuart, Friedman, Kendall, KS one and
' two sample, Kruskal-Wallis, Spearman, Poisson; and the critical-value routines they use.
' Expected values are hand-checked or computed independently (mpmath).
Public Class NonParametricTests
    ''' <summary>
    ''' Moves every entry by selecting the first item and clicking, so the loop ends only if each
    ''' click takes that item out of lst; a button that leaves the list unchanged would loop
    ''' forever.
    ''' </summary>
    Private Shared Sub SelectAll(lst As ListBox, btn As Button)
        Do While lst.Items.Count > 0
            lst.SelectedIndex = 0
            btn.PerformClick()
        Loop
    End Sub

    ''' <summary>
    ''' Each critical value is compared with its table entry to within ±0.00006, which allows for
    ''' four-decimal rounding. For n = 1 the two-sided tail 2(1 − d) = .05 gives d = .975.
    ''' </summary>
    <Fact>
    Public Sub CriticalValuesAndRanksMatchTheTables()
        ' Kolmogorov-Smirnov, exact two-sided (n = 1: P(D >= d) = 2(1 - d)), asymptotic past 40
        Dim ks = {get_critical_ks(1, 0.05), get_critical_ks(5, 0.05), get_critical_ks(5, 0.025),
                  get_critical_ks(20, 0.05), get_critical_ks(40, 0.05), get_critical_ks(40, 0.025), get_critical_ks(50, 0.05)}
        ' The n = 50 entry is past the exact range, so it checks the asymptotic branch rather than
        ' a table row.
        Dim want = {0.975, 0.5633, 0.6126, 0.2941, 0.2101, 0.2291, 0.19206}
        For i = 0 To ks.Length - 1
            ' A symmetric window is used because the routine returns the unrounded value while the
            ' tables print four decimals.
            Assert.InRange(ks(i), want(i) - 0.00006, want(i) + 0.00006)
        Next
        ' Lilliefors: simulated .262 / .281 at n = 10; .886/sqrt(n) at .05 for large n
        Assert.InRange(get_critical_lilli(10, 0.05), 0.26, 0.264)
        ' Halving alpha must raise the critical value, so the .025 band at n = 10 sits above the
        ' .05 band.
        Assert.InRange(get_critical_lilli(10, 0.025), 0.279, 0.283)
        ' At n = 400, .886 / sqrt(400) = .886 / 20 = .0443, checked to ±.001.
        Assert.InRange(get_critical_lilli(400, 0.05), 0.0443 - 0.001, 0.0443 + 0.001)
        ' Smirnov, equal n: K/n with K = 4,5,6,7,8,13 at n = 4,5,9,13,14,40; none (above 1) at n = 3
        Assert.True(SmirnovTwoSample(3, 3) > 1)
        ' With equal sizes the result is K / n. For example, n = 9 gives 6/9 and n = 40 gives
        ' 13/40; at n = 4 and n = 5 it is 1, so only D = 1 rejects.
        Assert.Equal({1.0, 1.0, 6 / 9, 7 / 13, 8 / 14, 13 / 40},
                     {SmirnovTwoSample(4, 4), SmirnovTwoSample(5, 5), SmirnovTwoSample(9, 9),
                      SmirnovTwoSample(13, 13), SmirnovTwoSample(14, 14), SmirnovTwoSample(40, 40)})
        ' Unequal sizes take the large-sample form 1.36 * sqrt((n1 + n2) / (n1 * n2)). For sizes
        ' 10 and 20 that is 1.36 * sqrt(30/200) ≈ .5267, matched to 10 decimals.
        Assert.Equal(1.36 * Math.Sqrt(30 / 200), SmirnovTwoSample(10, 20), 10)
        ' DoRank: mid-ranks for ties, count of values equal to their predecessor, column 2 untouched
        Dim r(6, 2) As Double, vals = {2.0, 5, 5, 7, 9, 9, 9}
        For i = 0 To 6
            r(i, 0) = vals(i)
            r(i, 2) = -1
        Next
        ' Each value that repeats its predecessor counts once: the second 5 gives 1 and the second
        ' and third 9 give 2, for a total of 3.
        Assert.Equal(3, DoRank(r, 7))
        ' Tied values share the mean of the positions they occupy: the 5s at positions 2 and 3 get
        ' 2.5, and the 9s at 5, 6 and 7 get 6.
        Assert.Equal({1, 2.5, 2.5, 4, 6, 6, 6}, Enumerable.Range(0, 7).Select(Function(i) r(i, 1)).ToArray())
        Assert.All(Enumerable.Range(0, 7), Sub(i) Assert.Equal(-1.0, r(i, 2)))
    End Sub

    <Fact>
    Public Sub CoxStuartDropsTiedPairs()
        ' pairs (i, i+8): five increases, one decrease, two ties
        WriteDataSet("cox", New DataVar("T", {12, 15, 11, 18, 14, 20, 9, 13, 17, 22, 19, 16, 25, 21, 9, 13}))
        ' d.Messages collects each message the form reports, and the final Assert.Empty proves a
        ' clean run reported none.
        Using d As New Dialogs(), f As New frmCoxStuart()
            f.Show()
            f.btnCalc.PerformClick()
            ' Pairing (12,17), (15,22), (11,19), (18,16), (14,25), (20,21), (9,9) and (13,13)
            ' gives 5 increases, 1 decrease and 2 ties. The 6 untied pairs give an expected count
            ' of 6 * .5 = 3.
            Assert.Equal({"6", "5", "1", "3"}, {f.txtUntied.Text.Trim(), f.txtIncreased.Text.Trim(), f.txtDecrease.Text.Trim(), f.txtExpected.Text.Trim()})
            ' The SD is sqrt(6 * .5 * .5) ≈ 1.2247, and Z = (5 − 3) / 1.2247 ≈ 1.633, whose upper
            ' tail is about .0512.
            Near(1.22474487, f.txtSD.Text)
            Near(1.63299316, f.txtZ.Text)
            Near(0.05123522, f.txtZProb.Text)
            Assert.Equal("P(K <= 1 | 6, 0.50):", f.lblProb.Text)
            ' The exact tail is P(K <= 1 | 6, .5) = (1 + 6) / 64 = .109375.
            Near(0.109375, f.txtProb.Text)
            Assert.Empty(d.Messages)
        End Using
    End Sub

    <Fact>
    Public Sub FriedmanScalesByTheNumberOfTreatments()
        ' The rows rank to sums A 10, B 16, C 22 and D 12. Then chi = 12 / (6 * 4 * 5) * 984 − 3 *
        ' 6 * 5 = 98.4 − 90 = 8.4, on k − 1 = 3 degrees of freedom.
        WriteDataSet("fr", New DataVar("A", {7.0, 8.5, 6.1, 9.2, 7.7, 8.0}), New DataVar("B", {8.1, 9.0, 7.3, 9.9, 8.4, 7.5}),
                     New DataVar("C", {9.3, 9.6, 8.8, 10.4, 8.0, 9.1}), New DataVar("D", {6.5, 7.9, 7.0, 8.8, 9.0, 8.2}))
        Using d As New Dialogs(), f As New frmFriedman()
            f.Show()
            f.btnSelectAll.PerformClick()
            f.btnCalc.PerformClick()
            Assert.Equal({"6", "3"}, {f.txtN.Text.Trim(), f.txtDOF.Text.Trim()})
            Near(8.4, f.txtChi.Text)
            Near(0.03842932, f.txtProb.Text)
            Assert.Empty(d.Messages)
        End Using
    End Sub

    <Fact>
    Public Sub FriedmanCorrectsForEachTieGroupWithinACase()
        ' cases 1 and 5 each hold one tied pair: rank sums 8, 11, 17, chi 7 / (1 - 12 / (6 * 3 * 8)) = 84 / 11
        WriteDataSet("frt", New DataVar("F1", {7, 5, 9, 6, 8, 4}), New DataVar("F2", {7, 6, 8, 9, 8, 6}), New DataVar("F3", {9, 8, 10, 8, 9, 7}))
        Using d As New Dialogs(), f As New frmFriedman()
            f.Show()
            f.btnSelectAll.PerformClick()
            f.btnCalc.PerformClick()
            ' With 3 treatments there are 2 degrees of freedom, so the tail is exp(−chi / 2) =
            ' exp(−3.818) ≈ .02197.
            Near(7.63636364, f.txtChi.Text)
            Near(0.02196771, f.txtProb.Text)
            Assert.Empty(d.Messages)
        End Using
    End Sub

    <Fact>
    Public Sub KendallConcordance()
        ' Each case ranks the four variables, giving rank sums 6, 13, 12 and 19 around a mean of
        ' 12.5, so S = 85. Then W = 12 * 85 / (5² * (4³ − 4)) = .68.
        WriteDataSet("ken", New DataVar("V1", {10, 12, 11, 14, 13}), New DataVar("V2", {20, 18, 22, 19, 21}),
                     New DataVar("V3", {15, 25, 16, 30, 12}), New DataVar("V4", {30, 28, 35, 27, 40}))
        Using d As New Dialogs(), f As New frmKendall()
            f.Show()
            f.btnSelectAll.PerformClick()
            f.btnCalc.PerformClick()
            ' The chi value is 5 * (4 − 1) * W = 15 * .68 = 10.2, with the cases counted as the
            ' raters and 3 degrees of freedom.
            Near(0.68, f.txtW.Text)
            Near(10.2, f.txtChi.Text)
            Near(0.01694037, f.txtProb.Text)
            Assert.Empty(d.Messages)
        End Using
        ' V2 has 5 cases against 6 for the others, so Calculate must stop with a message and leave
        ' W blank.
        WriteDataSet("ken3", New DataVar("V1", {10, 12, 11, 14, 13, 15}), New DataVar("V2", {20, 18, 22, 19, 21}), New DataVar("V3", {15, 25, 16, 30, 12, 14}))
        Using d As New Dialogs(), f As New frmKendall()
            f.Show()
            f.btnSelectAll.PerformClick()
            f.btnCalc.PerformClick()
            Assert.Equal({"All selected variables must have the same number of cases."}, d.Messages)
            Assert.Equal("", f.txtW.Text)
        End Using
    End Sub

    <Fact>
    Public Sub KruskalWallisWithUnequalGroups()
        ' Ranking all 16 values gives sums 38 (G1), 80 (G2) and 18 (G3). Then H = 12 / (16 * 17) *
        ' (38²/5 + 80²/6 + 18²/5) − 3 * 17 ≈ 11.6588.
        WriteDataSet("kw", New DataVar("G1", {6.4, 7.1, 5.9, 6.8, 7.5}), New DataVar("G2", {8.2, 7.9, 8.8, 7.3, 9.1, 8.5}),
                     New DataVar("G3", {5.1, 6.0, 5.6, 6.6, 4.9}))
        Using d As New Dialogs(), f As New frmKruskalWallis()
            f.Show()
            f.btnSelectAll.PerformClick()
            f.btnCalc.PerformClick()
            Assert.Equal({"16", "2"}, {f.txtN.Text.Trim(), f.txtDOF.Text.Trim()})
            Near(11.658823529, f.txtH.Text)
            ' With 2 degrees of freedom the tail is exp(−11.6588 / 2) ≈ .00294.
            Near(0.002939806, f.txtProb.Text)
            f.btnUnselecteAll.PerformClick()
            ' Unselect One is clicked after Unselect All has emptied the selected list; it must do
            ' nothing and report nothing.
            f.btnUnselectOne.PerformClick()
            Assert.Empty(d.Messages)
        End Using
    End Sub

    <Fact>
    Public Sub NormalScoresVanDerWaerden()
        ' All 15 values are distinct and the groups are equal, so the three mean normal scores sum
        ' to zero (−.0797 + .8807 − .8010).
        WriteDataSet("ns", New DataVar("T1", {3.2, 4.1, 2.8, 3.9, 3.5}), New DataVar("T2", {4.4, 5.0, 4.7, 3.6, 4.9}),
                     New DataVar("T3", {2.5, 3.0, 2.2, 3.3, 2.9}))
        Using d As New Dialogs(), f As New frmNormalScores()
            f.Show()
            f.btnSelectAll.PerformClick()
            f.btnCalc.PerformClick()
            Near(0.75485358, f.txtVariance.Text)
            ' K is the sum of n_j * mean_j² over the variance: 5 * (.00635 + .77560 + .64162) /
            ' .75485 ≈ 9.4294.
            Near(9.42942577, f.txtK.Text)
            Near(0.00896244, f.txtProb1.Text)
            Near(0.9425808, f.txtCD.Text)
            Dim means = {-0.07967403, 0.88068338, -0.80100935}
            For i = 0 To 2
                ' Each row of lstConover holds its group's mean score starting at character 20.
                Near(means(i), f.lstConover.Items(i).ToString().Substring(20))
            Next
            Assert.Empty(d.Messages)
        End Using
    End Sub

    <Fact>
    Public Sub NormalScoresWithTheFirstVariableLeftOut()
        ' Short, with only 2 cases, is selected and then moved back out. K must match the
        ' three-variable run, so a variable that has been removed leaves no trace in the result.
        WriteDataSet("ns2", New DataVar("Short", {1, 2}), New DataVar("T1", {3.2, 4.1, 2.8, 3.9, 3.5}),
                     New DataVar("T2", {4.4, 5.0, 4.7, 3.6, 4.9}), New DataVar("T3", {2.5, 3.0, 2.2, 3.3, 2.9}))
        Using d As New Dialogs(), f As New frmNormalScores()
            f.Show()
            f.btnSelectAll.PerformClick()
            f.lstSelected.SelectedIndex = 0
            f.btnUnselectOne.PerformClick()
            f.btnCalc.PerformClick()
            Assert.Empty(d.Messages)
            Near(9.42942577, f.txtK.Text)
        End Using
    End Sub

    <Fact>
    Public Sub SpearmanShowsTheUpperTailForAPositiveCorrelation()
        ' The rank differences square to 16, so rho = 1 − 6 * 16 / (8 * 63) ≈ .8095. Then Z = rho
        ' * sqrt(n − 1) = .8095 * sqrt(7) ≈ 2.1418, with an upper tail of about .0161.
        WriteDataSet("sp", New DataVar("X", {3.1, 4.5, 2.2, 5.8, 4.9, 6.3, 3.7, 5.1}), New DataVar("Y", {10, 14, 9, 13, 16, 18, 11, 12}))
        Using d As New Dialogs(), f As New frmSpearmanRank()
            f.Show()
            f.btnCalc.PerformClick()
            Assert.Equal({"0", "16"}, {f.txtRankSum.Text.Trim(), f.txtSquaredRanks.Text.Trim()})
            Near(0.80952381, f.txtSpearman.Text)
            Near(2.14179868, f.txtZ.Text)
            Near(0.01610484, f.txtProb.Text)
            ' Three clicks against at most two selected entries check that unselecting from an
            ' empty list is harmless.
            For i = 0 To 2
                f.btnUnselectOne.PerformClick()
            Next
            Assert.Empty(d.Messages)
        End Using
    End Sub

    <Fact>
    Public Sub KSOneSampleTestsTheChosenVariableOnBothSidesOfEachStep()
        WriteDataSet("ks1", New DataVar("Other", {1, 2, 3}), New DataVar("X", {6.3, 4.2, 8.9, 5.1, 10.4, 5.5, 7.4, 6.0, 8.1, 6.8}))
        Using d As New Dialogs(), f As New frmKSOneSample()
            f.Show()
            ' Index 1 picks X, so Other must play no part in the mean of 6.87 or the ten result
            ' rows.
            f.lstAvailable.SelectedIndex = 1
            f.btnSelectOne.PerformClick()
            f.btnCalc.PerformClick()
            Near(6.87, f.txtMean.Text)
            Near(1.87383, f.txtSD.Text, 0.000006)
            Near(0.1195086, f.txtComputedD.Text)
            Near(0.40925, f.txtCriticalD.Text, 0.00006)
            Assert.Equal(10, f.lstResults.Items.Count)
            ' Exactly one row carries the "*" mark, and it is the 6.300 step where the largest gap
            ' occurs.
            Assert.StartsWith("6.300", f.lstResults.Items.Cast(Of String)().Single(Function(s) s.EndsWith("*")).Trim())
            ' typed population values: the lower side of the 4.2 step, F(4.2) - 0, is the largest
            f.txtMean.Text = "6"
            ' With mean 6 and sd 2, F(5.1) = Φ(−.45) ≈ .3264 stands against the .1 of the sample
            ' just below 5.1, giving .2264.
            f.txtSD.Text = "2"
            f.btnCalc.PerformClick()
            Near(0.2263552, f.txtComputedD.Text)
            ' Lilliefors estimates mean and sd whatever is typed
            f.rbLilliefors.Checked = True
            f.rbAlpha025.Checked = True
            f.btnCalc.PerformClick()
            ' D equals the first, estimated-parameter run even though 6 and 2 are still typed.
            ' Only the critical value changes, to the n = 10, .025 entry.
            Near(0.1195086, f.txtComputedD.Text)
            Near(0.281, f.txtCriticalD.Text, 0.002)
            Assert.Empty(d.Messages)
            ' the estimates written back for X are not taken as typed values for the next variable
            f.rbKS.Checked = True
            f.btnUnselectOne.PerformClick()
            f.btnSelectOne.PerformClick()
            f.btnCalc.PerformClick()
            ' After the swap the calculation uses Other, whose mean is (1 + 2 + 3) / 3 = 2, rather
            ' than X's 6.87 left in the box.
            Near(2, f.txtMean.Text)
            f.btnUnselectOne.PerformClick()
            f.btnUnselectOne.PerformClick()
            ' Print runs with nothing selected and must add no message, as the Assert.Empty above
            ' already covers this session.
            f.btnPrint.PerformClick()
        End Using
        ' A Calculate that fails before listing leaves Print with an empty list.
        Using d As New Dialogs() With {.OnWindow = Sub(w) w.DialogResult = DialogResult.Cancel}, f As New frmKSOneSample()
            f.Show()
            f.btnSelectOne.PerformClick()
            f.txtMean.Text = "x" : f.txtSD.Text = "2"
            f.btnCalc.PerformClick()
            f.btnPrint.PerformClick()
            Assert.Single(d.Messages)
        End Using
    End Sub

    <Fact>
    Public Sub KSTwoSampleWithTheMaximumInTheOtherSampleOrNegativeValues()
        Dim s1 = {2.1, 3.4, 4.8, 5.5, 6.7, 7.2, 8.9, 9.5}, s2 = {1.2, 1.9, 2.6, 3.0, 3.8, 4.1, 5.0, 6.1}
        Dim sets = {New DataVar() {New DataVar("S2", s2), New DataVar("S1", s1)},
                    New DataVar() {New DataVar("S1", s1.Select(Function(x) x - 5).ToArray()), New DataVar("S2", s2.Select(Function(x) x - 5).ToArray())}}
        For Each vars In sets
            WriteDataSet("ks2", vars)
            Using d As New Dialogs(), f As New frmKSTwoSample()
                f.Show()
                f.btnCalc.PerformClick()
                Assert.Empty(d.Messages)
                Assert.Equal({"8", "8"}, {f.txtN1.Text.Trim(), f.txtN2.Text.Trim()})
                Near(0.125, f.txtRankSum1.Text)
                ' The largest gap is .5: after 4.1, S2 has 6/8 against 2/8 for S1, and again after
                ' 5.0 at 7/8 against 3/8.
                Near(0.5, f.txtMean.Text)
                Near(0.75, f.txtZ.Text)
            End Using
        Next
    End Sub

    <Fact>
    Public Sub KSTwoSampleMeasuresOnlyAfterARunOfEqualValues()
        ' D = .4 after the 2s (.6 - .2) and after 4 (1 - .6); inside the run of 2s the gap is .6 - 0
        WriteDataSet("ks2t", New DataVar("S1", {2, 1, 3, 2, 4}), New DataVar("S2", {3, 2, 6, 3, 5}))
        Using d As New Dialogs(), f As New frmKSTwoSample()
            f.Show()
            f.btnCalc.PerformClick()
            Near(0.4, f.txtMean.Text)
            ' The extra clicks empty the selection and keep going past it without an error or
            ' message.
            For i = 0 To 2
                f.btnUnselectOne.PerformClick()
            Next
            Assert.Empty(d.Messages)
        End Using
    End Sub

    <Fact>
    Public Sub PoissonPassesTheEventTotalToTheCriticalValue()
        ' frequencies of X = 0..6, 51 events in all
        WriteDataSet("poi", New DataVar("F", {8, 14, 12, 9, 5, 2, 1}))
        Using d As New Dialogs(), f As New frmNonParmPoisson()
            f.Show()
            f.txtMean.Text = "2"
            f.btnCalc.PerformClick()
            ' A Poisson variable's variance equals its mean, so E(X) = 2 gives SD = sqrt(2).
            Near(1.41421, f.txtSD.Text, 0.000006)
            Near(0.025366699, f.txtComputedD.Text)
            Near(0.19017, f.txtCriticalD.Text, 0.000006)
            Assert.Equal(7, f.lstResults.Items.Count)
            Dim row = f.lstResults.Items(1).ToString()
            Assert.EndsWith("*", row)
            ' At X = 1 the model gives e^−2 * (1 + 2) ≈ .4060058 against 22/51 ≈ .4313725
            ' observed, a gap of .0253667 that matches the computed D.
            Near(0.4060058, row.Substring(45, 12))
            f.rbAlpha025.Checked = True
            f.btnCalc.PerformClick()
            ' The stricter .025 level raises the critical value for the same 51 observations.
            Near(0.20727, f.txtCriticalD.Text, 0.000006)
            Assert.Empty(d.Messages)
        End Using
    End Sub

    <Fact>
    Public Sub FormsRefuseTooFewVariablesCasesOrNoMean()
        ' V3 has only 4 cases, so selecting all three variables passes the count rule but fails
        ' the five-case rule.
        WriteDataSet("err", New DataVar("V1", {1, 2, 3, 4, 5}), New DataVar("V2", {2, 3, 4, 5, 6}), New DataVar("V3", {3, 1, 2, 4}))
        Dim few = "You must select at least three variables.", five = "Each variable must have at least 5 cases."
        Using d As New Dialogs()
            Using f As New frmFriedman()
                f.Show()
                f.btnSelectOne.PerformClick()
                f.btnSelectOne.PerformClick()
                f.btnCalc.PerformClick()
                f.btnSelectAll.PerformClick()
                ' Two selected variables give the "three variables" message; after Select All the
                ' short V3 gives the "5 cases" message.
                f.btnCalc.PerformClick()
            End Using
            Using f As New frmKendall()
                f.Show()
                f.btnCalc.PerformClick()
                f.btnSelectAll.PerformClick()
                f.btnCalc.PerformClick()
            End Using
            Using f As New frmKruskalWallis()
                f.Show()
                ' Print is clicked before any result exists and must add nothing, which the
                ' six-message list below confirms.
                f.btnPrint.PerformClick()
                f.btnCalc.PerformClick()
                f.btnSelectAll.PerformClick()
                f.btnCalc.PerformClick()
            End Using
            Assert.Equal({few, five, few, five, few, five}, d.Messages)
            d.Messages.Clear()
            Using f As New frmNormalScores()
                f.Show()
                f.btnPrint.PerformClick()
                f.btnSelectOne.PerformClick()
                f.btnCalc.PerformClick()
                ' After V1 has moved out, index 1 is V3, whose 4 cases do not match V1's 5.
                f.lstAvailable.SelectedIndex = 1
                f.btnSelectOne.PerformClick()
                f.btnCalc.PerformClick()
            End Using
            Using f As New frmSpearmanRank()
                f.Show()
                f.btnPrint.PerformClick()
                f.btnSelectOne.PerformClick()
                f.btnCalc.PerformClick()
                f.lstAvailable.SelectedIndex = 1
                f.btnSelectOne.PerformClick()
                f.btnCalc.PerformClick()
            End Using
            Using f As New frmKSTwoSample()
                f.Show()
                f.btnCalc.PerformClick()
                f.btnPrint.PerformClick()
            End Using
            Using f As New frmNonParmPoisson()
                f.Show()
                f.btnSelectOne.PerformClick()
                ' E(X) is left blank, so Calculate must refuse before any result exists. Print is
                ' then cancelled and adds no message.
                f.btnCalc.PerformClick()
                d.OnWindow = Sub(w) w.DialogResult = DialogResult.Cancel
                f.btnPrint.PerformClick()
            End Using
            Assert.Equal({"You must select at least two variables.", "Variables must have equal cases.",
                          "You must select two variables.", "The two variables must have equal cases.",
                          "You must select two variables.", "You must enter a value for E(X)"}, d.Messages)
        End Using
    End Sub
End Class
