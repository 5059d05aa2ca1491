' Cross Tab, Multiple and Stepwise Regression and Correlation, each through its form as the menu opens it.
' Expected values are hand-checked.
Public Class CrosstabRegressionTests
    ''' <summary>Value/count pairs spelled out: Runs(1, 2, 5, 1) is {1, 1, 5}.</summary>
    Private Shared Function Runs(ParamArray pairs As Double()) As Double()
        Dim list As New List(Of Double)
        ' Even indexes hold a value and the next index how many times to repeat it, so Runs(1, 10,
        ' 2, 10) gives ten 1s then ten 2s. A count of 0 adds nothing, and an odd-length argument
        ' makes pairs(k + 1) run past the end and throw.
        For k = 0 To pairs.Length - 1 Step 2
            list.AddRange(Enumerable.Repeat(pairs(k), CInt(pairs(k + 1))))
        Next
        Return list.ToArray()
    End Function

    <Fact>
    Public Sub CrossTabFromValues2x2ThenRecalculated2x3()
        ' Treat and Outcome give the 2 x 2 table [[6, 4], [1, 9]] over 20 cases, since Outcome's
        ' first ten values pair with Treat 1. Row and Col run to 25 cases and are only tabulated
        ' after the second Calculate.
        WriteDataSet("ct", New DataVar("Treat", Runs(1, 10, 2, 10)), New DataVar("Outcome", Runs(1, 6, 2, 4, 1, 1, 2, 9)),
                     New DataVar("Row", Runs(1, 10, 2, 15)), New DataVar("Col", Runs(1, 5, 2, 3, 3, 2, 1, 2, 2, 6, 3, 7)))
        Using d As New Dialogs(), f As New frmCrosstabs()
            f.Show()
            ' The first Calculate uses the row and column choices the form starts with, which the
            ' counts below show to be Treat by Outcome.
            f.btnCalc.PerformClick()
            Dim g = f.DataGrid1
            ' Each level of the row variable takes five grid rows, so level 2 starts at row 5 and
            ' the totals row sits at 10. Row 0 of a level holds the observed counts, with the row
            ' total in the last column.
            Assert.Equal({"Value:  1", "6.00000", "4.00000", "10.00000"}, {Cell(g, 0, 0), Cell(g, 0, 1), Cell(g, 0, 2), Cell(g, 0, 3)})
            ' Row 1 holds expected counts, 10 * 7 / 20 = 3.5 and 10 * 13 / 20 = 6.5. Row 2 holds
            ' row proportions (6 / 10 = .6) and row 3 column proportions (4 / 13 = .30769).
            Assert.Equal({"3.50000", "6.50000", ".60000", ".30769"}, {Cell(g, 1, 1), Cell(g, 1, 2), Cell(g, 2, 1), Cell(g, 3, 2)})
            Assert.Equal({"Totals:", "7.00000", "13.00000", "20.00000"}, {Cell(g, 10, 0), Cell(g, 10, 1), Cell(g, 10, 2), Cell(g, 10, 3)})
            ' Uncorrected chi-square is N(ad - bc)^2 over the product of the four totals: 20 * (54
            ' - 4)^2 / (10 * 10 * 7 * 13) = 50000 / 9100 = 5.49450549, with (2 - 1)(2 - 1) = 1 df.
            Assert.Equal({"5.49450549", "1", ".01907632"}, {f.txtCSWithout.Text.Trim(), f.txtDOFCSWO.Text.Trim(), f.txtCSWOProb.Text.Trim()})
            ' With the continuity correction the 50 shrinks by N / 2 = 10, giving 20 * 40^2 / 9100
            ' = 3.51648352.
            Assert.Equal({"3.51648352", "1", ".06076124"}, {f.txtCSWith.Text.Trim(), f.txtDOFCSW.Text.Trim(), f.txtCSWProb.Text.Trim()})
            ' The McNemer box shows (|4 - 1| - 1)^2 / (4 + 1) = .8 from the off-diagonal cells,
            ' and the phi chi-square box repeats the uncorrected 5.49450549.
            Assert.Equal({".05727554", ".80000000", "5.49450549"}, {f.txtFisher.Text.Trim(), f.txtMcNemer.Text.Trim(), f.txtPhiCS.Text.Trim()})
            ' Phi is sqrt(5.49450549 / 20) = .52414242. Only its absolute value is compared, so
            ' the sign the form shows does not matter.
            Near(0.52414242, Math.Abs(CDbl(f.txtPhiCoef.Text)), 0.000000015)

            ' A second Calculate on another pair builds a new grid: 2 x 3, table [[5,3,2],[2,6,7]].
            f.cmbVariableRow.SelectedIndex = 2
            ' Indexes count variables in data-set order, so 2 and 3 make Row the rows and Col the
            ' columns.
            f.cmbVariableCol.SelectedIndex = 3
            f.btnCalc.PerformClick()
            g = f.DataGrid1
            ' Three column levels push the row total out to column 4.
            Assert.Equal({"5.00000", "3.00000", "2.00000", "10.00000"}, {Cell(g, 0, 1), Cell(g, 0, 2), Cell(g, 0, 3), Cell(g, 0, 4)})
            ' The first cell expects 10 * 7 / 25 = 2.8. For level 2 (rows 5 to 9), column 3 holds
            ' expected 15 * 9 / 25 = 5.4, row proportion 7 / 15 = .46667 and column proportion 7 /
            ' 9 = .77778.
            Assert.Equal({"2.80000", "5.40000", ".46667", ".77778"}, {Cell(g, 1, 1), Cell(g, 6, 3), Cell(g, 7, 3), Cell(g, 8, 3)})
            Assert.Equal({"Value:  2", "Totals:", "25.00000"}, {Cell(g, 5, 0), Cell(g, 10, 0), Cell(g, 10, 4)})
            ' A 2 x 3 table has (2 - 1)(3 - 1) = 2 df.
            Assert.Equal({"4.23280423", "2", ".12046427"}, {f.txtCSWithout.Text.Trim(), f.txtDOFCSWO.Text.Trim(), f.txtCSWOProb.Text.Trim()})
            ' These statistics apply only to 2 x 2 tables, so they read n/a here; the text is
            ' compared untrimmed.
            Assert.Equal({"n/a", "n/a", "n/a"}, {f.txtCSWith.Text, f.txtFisher.Text, f.txtPhiCoef.Text})
            Assert.Empty(d.Messages)
        End Using
    End Sub

    <Fact>
    Public Sub CrossTabFromTableOfCounts()
        ' The same [[6, 4], [1, 9]] is given as one record per row level, with the counts held in
        ' the Yes and No variables.
        WriteDataSet("cttab", New DataVar("Group", {1, 2}), New DataVar("Yes", {6, 1}), New DataVar("No", {4, 9}))
        ' A second data set with a single record, opened further down.
        AddDataSet("ctone", New DataVar("Group", {1}), New DataVar("Yes", {6}), New DataVar("No", {4}))
        Using d As New Dialogs()
            Using f As New frmCrosstabs()
                f.Show()
                f.rbTable.Checked = True
                ' rbTable makes Calculate read counts from the variables instead of tallying
                ' cases, and Group, at index 0, names the row levels.
                f.cmbVariableRow.SelectedIndex = 0
                f.btnCalc.PerformClick()
                Dim g = f.DataGrid1
                Assert.Equal({"Value:  1", "6.00000", "4.00000", "10.00000"}, {Cell(g, 0, 0), Cell(g, 0, 1), Cell(g, 0, 2), Cell(g, 0, 3)})
                ' Cell (6, 2) is the expected count 10 * 13 / 20 = 6.5, the same as when tallying
                ' raw cases.
                Assert.Equal({"Value:  2", "1.00000", "9.00000", "6.50000"}, {Cell(g, 5, 0), Cell(g, 5, 1), Cell(g, 5, 2), Cell(g, 6, 2)})
                Assert.Equal({"Totals:", "7.00000", "20.00000"}, {Cell(g, 10, 0), Cell(g, 10, 1), Cell(g, 10, 3)})
                ' Counts entered as a table give the same statistics as tallying the 20 raw cases
                ' of the first test.
                Assert.Equal({"5.49450549", ".01907632", "3.51648352"}, {f.txtCSWithout.Text.Trim(), f.txtCSWOProb.Text.Trim(), f.txtCSWith.Text.Trim()})
                Assert.Equal(".05727554", f.txtFisher.Text.Trim())
            End Using

            ' A table of one row is shown too.
            CurrentFile = "ctone.hdr"
            ' CurrentFile now names the one-record set, so this form tabulates a single row level.
            Using f As New frmCrosstabs()
                f.Show()
                f.rbTable.Checked = True
                f.btnCalc.PerformClick()
                Assert.Equal({"Value:  1", "6.00000", "4.00000", "10.00000"}, {Cell(f.DataGrid1, 0, 0), Cell(f.DataGrid1, 0, 1), Cell(f.DataGrid1, 0, 2), Cell(f.DataGrid1, 0, 3)})
            End Using
            Assert.Empty(d.Messages)
        End Using
    End Sub

    <Fact>
    Public Sub CrossTabLabelsLevelsByAliasValue()
        ' First cases 2 and 2: the levels run 2, 1, 3 (rows) and 2, 1 (columns); Mid (2) counts No 2, Yes 1.
        WriteDataSet("ctalias", New DataVar("Group", {2, 1, 3, 2, 1, 2}, "Low", "Mid", "High"), New DataVar("Out", {2, 1, 2, 2, 2, 1}, "Yes", "No"))
        Using d As New Dialogs(), f As New frmCrosstabs()
            f.Show()
            f.btnCalc.PerformClick()
            ' t is the DataTable behind the grid, and its column names carry the column-level
            ' labels.
            Dim g = f.DataGrid1, t = CType(g.DataSource, System.Data.DataSet).Tables(0)
            ' Column levels follow first appearance, not numeric order: Out's first value is 2,
            ' whose alias is No.
            Assert.Equal({"No", "Yes"}, {t.Columns(1).ColumnName, t.Columns(2).ColumnName})
            ' Rows 0, 5 and 10 open the Group levels Mid, Low and High, so with three levels the
            ' totals move past row 10.
            Assert.Equal({"Mid", "2.00000", "1.00000", "Low", "High"}, {Cell(g, 0, 0), Cell(g, 0, 1), Cell(g, 0, 2), Cell(g, 5, 0), Cell(g, 10, 0)})
            Assert.Empty(d.Messages)
        End Using
    End Sub

    <Fact>
    Public Sub CrossTabLeavesOutACaseWithAMissingValue()
        ' Case 3 has no Trt: the other 9 cases give [[3, 1], [1, 4]], chi-square 9 * 11^2 / (4 * 5 * 4 * 5) = 2.7225 by hand.
        WriteDataSet("ctmiss", New DataVar("Trt", {1, 1, MISSING, 1, 2, 2, 1, 2, 2, 2}), New DataVar("Out", {1, 1, 2, 2, 2, 2, 1, 1, 2, 2}))
        Using d As New Dialogs(), f As New frmCrosstabs()
            f.Show()
            f.btnCalc.PerformClick()
            Dim g = f.DataGrid1
            ' Cells (0, 1), (0, 2), (5, 1) and (5, 2) are the four counts, and (10, 3) is the
            ' grand total N.
            Assert.Equal({"3.00000", "1.00000", "1.00000", "4.00000", "9.00000"}, {Cell(g, 0, 1), Cell(g, 0, 2), Cell(g, 5, 1), Cell(g, 5, 2), Cell(g, 10, 3)})
            Assert.Equal("2.72250000", f.txtCSWithout.Text.Trim())
        End Using
    End Sub

    <Fact>
    Public Sub CrossTabLeavesOutALevelSeenOnlyWithAMissingValue()
        ' Cee's only case has no R, so both ways round the table is 3 x 2 ([[3, 3], [3, 2], [2, 3]] for R x C), N 16.
        WriteDataSet("ctlevel", New DataVar("R", {20, 10, 30, 20, MISSING, 10, 30, 20, 10, 20, 30, 10, 20, 30, 10, 20, 30, 10}),
                     New DataVar("C", {2, 1, 2, 1, 3, 2, 1, 2, MISSING, 1, 2, 1, 2, 1, 2, 1, 2, 1}, "A", "B", "Cee"))
        Using d As New Dialogs(), f As New frmCrosstabs()
            f.Show()
            f.btnCalc.PerformClick()
            Dim t = CType(f.DataGrid1.DataSource, System.Data.DataSet).Tables(0)
            ' C's levels appear as B then A because its first value is 2, and Cee gets no column.
            Assert.Equal({"B", "A", "Total"}, {t.Columns(1).ColumnName, t.Columns(2).ColumnName, t.Columns(3).ColumnName})
            ' Three R levels of five rows each put the totals at row 15, with column sums of 8 and
            ' 8.
            Assert.Equal({"Totals:", "8.00000", "8.00000", "16.00000"}, {Cell(f.DataGrid1, 15, 0), Cell(f.DataGrid1, 15, 1), Cell(f.DataGrid1, 15, 2), Cell(f.DataGrid1, 15, 3)})
            ' Chi-square .4 with (3 - 1)(2 - 1) = 2 df.
            Assert.Equal({".40000000", "2", ".81873075"}, {f.txtCSWithout.Text.Trim(), f.txtDOFCSWO.Text.Trim(), f.txtCSWOProb.Text.Trim()})
            ' Swapping makes R the columns. Two row levels put the totals at row 10, and three
            ' column levels plus the total column put N at column 4. Chi-square and df are
            ' unchanged, because the statistic is symmetric in rows and columns.
            f.cmbVariableRow.SelectedIndex = 1
            f.cmbVariableCol.SelectedIndex = 0
            f.btnCalc.PerformClick()
            Assert.Equal({"Totals:", "16.00000"}, {Cell(f.DataGrid1, 10, 0), Cell(f.DataGrid1, 10, 4)})
            Assert.Equal({".40000000", "2", ".81873075"}, {f.txtCSWithout.Text.Trim(), f.txtDOFCSWO.Text.Trim(), f.txtCSWOProb.Text.Trim()})
            Assert.Empty(d.Messages)
        End Using
    End Sub

    <Fact>
    Public Sub StepwiseRegressionOnFourVariables()
        ' Y is the dependent variable. C correlates most with Y (.965 in the grid below), so it
        ' enters first.
        WriteDataSet("reg4", New DataVar("Y", {12, 13, 19, 18, 27, 26, 33, 31, 39, 38}), New DataVar("A", {1, 4, 2, 5, 3, 6, 4, 7, 5, 8}),
                     New DataVar("B", {5, 3, 6, 2, 7, 4, 8, 3, 9, 5}), New DataVar("C", {2, 3, 5, 7, 9, 11, 12, 14, 15, 18}))
        CurrentChoice = 21
        Using d As New Dialogs(), f As New frmMultipleRegression()
            f.Show()
            ' Control Select comes before Select All. The refusal test below shows that skipping
            ' it leaves no dependent variable.
            f.btnControlSelect.PerformClick()
            f.btnSelectAll.PerformClick()
            f.btnCalc.PerformClick()
            Assert.Empty(d.Messages)

            ' Adjusted R^2 of steps 1 (C) and 2 (C, B), then the last step's one-tailed p with residual df 6.
            Dim steps = f.txtResult.Text.Split({"variables entered:", "variable entered:"}, StringSplitOptions.None)
            Assert.Equal(4, steps.Length)
            Assert.Contains(".92308472", steps(0))
            Assert.Contains(".99452942", steps(1))
            ' rows(0) is the table's header line, so rows(1) is C's line.
            Dim rows = steps(3).Split({vbCrLf}, StringSplitOptions.RemoveEmptyEntries)
            ' The fields are the name, the coefficient, its standard error, a third value, t and
            ' p. Here t = coefficient / standard error = 1.47841591 / .23005796 = 6.4262757.
            Assert.Equal({"C", "1.47841591", ".23005796", ".80518979", "6.4262757", ".0003354"}, rows(1).Split({" "c}, StringSplitOptions.RemoveEmptyEntries))
            ' The other two predictors' lines are checked only by their last field, p.
            Assert.EndsWith(" .0030934", rows(2))
            Assert.EndsWith(" .2720398", rows(3))

            ' With n 10 and k 3 predictors, adjusted R^2 = 1 - (1 - .9960193) * 9 / 6 = .99402894,
            ' and F = (R^2 / 3) / ((1 - R^2) / 6) = 500.42.
            Near(0.9960193, CDbl(f.txtR2.Text), 0.00000001)
            Near(0.99402894, CDbl(f.txtR2DOF.Text), 0.00000001)
            Near(500.42367793, CDbl(f.txtF.Text), 0.0000001)
            ' SE is the square root of the error MS: sqrt(.573487) = .75729.
            Near(0.75728909, CDbl(f.txtSE.Text), 0.00000001)
            Near(2.89518613, CDbl(f.txtIntercept.Text), 0.0000001)
            Near(0.000000137797, CDbl(f.txtProb.Text), 0.000000001)
            ' Error df is 10 - 3 - 1 = 6, regression df 3 and total df 9. The regression SS
            ' 860.959079 is R^2 times the total SS 9 * 9.80022675^2 = 864.40, and the error MS is
            ' the remaining 3.44 over 6. The texts are compared untrimmed.
            Assert.Equal({"6", "3", "9", "860.959079", ".573487", "1.64407"},
                         {f.txtDOF.Text, f.txtTreatmentDOF.Text, f.txtTotalDOF.Text, f.txtTreatmentSS.Text, f.txtErrorMS.Text, f.txtDW.Text})

            ' Correlation grid in the order A, B, C, Y; means and SDs; residuals and their chart.
            Dim g = f.DGCorr
            ' Column 0 names the rows, and columns 1 to 4 follow the same order with cells above
            ' the diagonal blank. So Cell(1, 1) is r(B, A), Cell(2, 1) is r(C, A) and Cell(3, 3)
            ' is r(Y, C).
            Assert.Equal({"A", "-.26679845", ".81426440", ".96521027", "1.00000000"}, {Cell(g, 0, 0), Cell(g, 1, 1), Cell(g, 2, 1), Cell(g, 3, 3), Cell(g, 3, 4)})
            Assert.Contains("Y *", f.txtMeansSD.Text)
            ' Y's mean is 256 / 10 = 25.6, and 9.80022675 is sqrt(864.4 / 9), its SD with n - 1.
            Assert.Contains("25.60000000", f.txtMeansSD.Text)
            Assert.Contains("9.80022675", f.txtMeansSD.Text)
            ' There is one residual per case, and the chart plots the same values against case
            ' numbers 1 to 10.
            Assert.Equal(10, f.lstResiduals.Items.Count)
            Assert.EndsWith("-.84278", f.lstResiduals.Items(0).ToString())
            Assert.Equal(10, f.Pesgo1.PeData.Points)
            Assert.Equal({1.0, 10.0}, {f.Pesgo1.PeData.Xii(0, 0), f.Pesgo1.PeData.Xii(0, 9)})
            Near(-0.84278, f.Pesgo1.PeData.Yii(0, 0), 0.000005)
            Near(-1.0094, f.Pesgo1.PeData.Yii(0, 9), 0.000005)
        End Using
    End Sub

    <Fact>
    Public Sub RegressionRefusesNoFileTooFewCasesAndAPerfectFit()
        CurrentChoice = 21
        CurrentFile = ""
        Using d As New Dialogs()
            ' With no file open, Show ends with the form disposed after a single message.
            Dim f As New frmMultipleRegression()
            f.Show()
            Assert.True(f.IsDisposed)
            Assert.Single(d.Messages)
            Assert.StartsWith("No file is currently open.", d.Messages(0))
        End Using

        ' reg3 has three cases, regfit fits exactly (Y = 2A), and regc includes the constant C.
        WriteDataSet("reg3", New DataVar("Y", {1, 3, 2}), New DataVar("A", {2, 1, 3}))
        AddDataSet("regfit", New DataVar("Y", {2, 8, 4, 10, 6}), New DataVar("A", {1, 4, 2, 5, 3}))
        AddDataSet("regc", New DataVar("Y", {1, 3, 2, 5, 4, 6, 8}), New DataVar("A", {1, 2, 3, 4, 5, 6, 7}),
                   New DataVar("C", {7, 7, 7, 7, 7, 7, 7}), New DataVar("B", {2, 1, 4, 3, 6, 5, 9}))
        For Each name In {"reg3", "regfit", "regc"}
            CurrentFile = name & ".hdr"
            Using d As New Dialogs(), f As New frmMultipleRegression()
                f.Show()
                ' Select All without Control Select leaves no dependent variable, which raises the
                ' first message.
                f.btnSelectAll.PerformClick()
                f.btnCalc.PerformClick()
                Assert.Equal("You must select a dependent variable", d.Messages(0))
                ' Unselect All clears that attempt before the working order is tried.
                f.btnUnselecteAll.PerformClick()
                f.btnControlSelect.PerformClick()
                f.btnSelectAll.PerformClick()
                f.btnCalc.PerformClick()
                ' Only reg3 fails the count check. The exact fit and the constant variable both
                ' end in the sum of squares message, which is the second one raised.
                Assert.Equal(If(name = "reg3", "Too few variables and/or cases or percent reduced = 1.0", "Ill-formed sum of squares matrix"), d.Messages(1))
                If name = "regc" Then
                    ' The constant C correlates 0 and never enters; the pairs after it are still
                    ' correlations (A, B and A, Y by hand) and the SDs are sample SDs.
                    Assert.Equal({".00000000", ".88898597", ".92826738"}, {Cell(f.DGCorr, 1, 1), Cell(f.DGCorr, 2, 1), Cell(f.DGCorr, 3, 1)})
                    ' A = 1..7 has mean 4 and squared deviations summing to 28, so its SD is
                    ' sqrt(28 / 6) = 2.16024690.
                    Assert.Contains("2.16024690", f.txtMeansSD.Text)
                    Assert.Contains("For 2 variables entered:", f.txtResult.Text)
                End If
            End Using
        Next
    End Sub

    <Fact>
    Public Sub CorrelationMatrixAndCrossProductsFollowTheSelectedVariable()
        ' V4 has five cases (its sixth record is missing), so choosing it correlates the first five
        ' cases: r(V1, V2) = 16 / sqrt(40 * 10) = .8 by hand.
        WriteDataSet("corr", New DataVar("V1", {2, 4, 6, 8, 10, 12}), New DataVar("V2", {1, 3, 2, 5, 4, 6}),
                     New DataVar("V3", {9, 5, 8, 4, 7, 2}), New DataVar("V4", {5, 1, 4, 2, 3, MISSING}))
        Using d As New Dialogs(), f As New frmCorrelation()
            f.Show()
            ' Index 3 is V4.
            f.cmbSelect.SelectedIndex = 3
            f.btnCalc.PerformClick()
            ' Cell(1, 1) is r(V2, V1), taken over V4's five cases.
            Assert.Equal(".80000000", Cell(f.DGCorr, 1, 1))

            ' With V1 selected, all six cases count.
            f.cmbSelect.SelectedIndex = 0
            f.btnCalc.PerformClick()
            Dim g = f.DGCorr
            ' Cell(0, 2) lies above the diagonal and stays blank.
            Assert.Equal({"V1", "1.00000000", ".88571429", "-.66829375", "-.91130966", ""},
                         {Cell(g, 0, 0), Cell(g, 0, 1), Cell(g, 1, 1), Cell(g, 2, 1), Cell(g, 2, 2), Cell(g, 0, 2)})
            ' The list has one line per variable.
            Assert.Equal(4, f.lstSSCP.Items.Count)
            Dim lines = f.lstSSCP.Items.Cast(Of Object)().Select(Function(o) o.ToString().Split({" "c}, StringSplitOptions.RemoveEmptyEntries)).ToArray()
            ' Each line holds the raw cross-product sum with V1, the deviation cross-product sum,
            ' that sum over n - 1, and the correlation. For V1: 2^2 + ... + 12^2 = 364, deviations
            ' from 7 give 70, and 70 / 5 = 14.
            Assert.Equal({"V1", "364.00000", "70.00000", "14.00000", "1.000000"}, lines(0))
            ' For V2: 178 - 6 * 7 * 3.5 = 31, then 31 / 5 = 6.2, and 31 / sqrt(70 * 17.5) = 31 /
            ' 35 = .885714.
            Assert.Equal({"V2", "178.00000", "31.00000", "6.20000", ".885714"}, lines(1))
            ' For V3: 212 - 7 * 35 = -33, and -33 / 5 = -6.6.
            Assert.Equal({"V3", "212.00000", "-33.00000", "-6.60000", "-.668294"}, lines(2))
            Assert.Empty(d.Messages)
        End Using
        ' A constant variable correlates 0 with the others, and the pairs after it are still computed.
        WriteDataSet("corrc", New DataVar("V1", {1, 2, 3, 4}), New DataVar("C", {5, 5, 5, 5}), New DataVar("V3", {2, 4, 6, 9}))
        Using d As New Dialogs(), f As New frmCorrelation()
            f.Show()
            f.btnCalc.PerformClick()
            ' Row 2 is V3: its r with C is 0, with V1 .99437671, and 1 on the diagonal.
            Assert.Equal({".00000000", ".99437671", "1.00000000"}, {Cell(f.DGCorr, 2, 2), Cell(f.DGCorr, 2, 1), Cell(f.DGCorr, 2, 3)})
        End Using
    End Sub

    <Fact>
    Public Sub CorrelationRefusesNoFileAndTooFewCases()
        CurrentFile = ""
        Using d As New Dialogs()
            Dim f As New frmCorrelation()
            f.Show()
            Assert.True(f.IsDisposed)
            ' d.Text joins all the messages, so StartsWith checks the first one.
            Assert.StartsWith("No file is currently open.", d.Text)
        End Using

        ' Two cases for three variables triggers the count message.
        WriteDataSet("corr2", New DataVar("V1", {1, 2}), New DataVar("V2", {2, 1}), New DataVar("V3", {3, 5}))
        Using d As New Dialogs(), f As New frmCorrelation()
            f.Show()
            f.btnCalc.PerformClick()
            Assert.Equal("Too few variables relative to case count.", d.Messages(0))
        End Using
    End Sub
End Class
