' The ANOVA menu's forms, created as the menu does, on small data sets; expected values are
' hand-checked tables (column Bartlett values computed separately).
Public Class AnovaTests
    ''' <summary>The grid's rows, cells trimmed and joined with "|".</summary>
    Private Shared Function Rows(g As DataGrid) As String()
        ' DataMember names the table inside the bound DataSet. Each cell's ToString is trimmed so
        ' padded numbers compare exactly. An empty cell leaves nothing between its bars, as the
        ' trailing "||" of every rank-1 row shows.
        Dim t = CType(g.DataSource, System.Data.DataSet).Tables(CStr(g.DataMember))
        Return t.Rows.Cast(Of System.Data.DataRow)().Select(Function(r) String.Join("|", r.ItemArray.Select(Function(x) x.ToString().Trim()))).ToArray()
    End Function

    ''' <summary>
    ''' Names move one at a time: each is selected in the source list and then the button is
    ''' clicked, so the clicks happen in the order the names are given.
    ''' </summary>
    Private Shared Sub Pick(from As ListBox, btn As Button, ParamArray names As String())
        For Each n In names
            from.SelectedItem = n
            btn.PerformClick()
        Next
    End Sub

    Private Shared Function Texts(ParamArray boxes As TextBox()) As String()
        Return boxes.Select(Function(b) b.Text).ToArray()
    End Function

    ''' <summary>
    ''' Three measurement columns of six records plus a control Ctl alternating 1, 2. The column
    ''' means are 7, 8.5 and 11.5 around a grand mean of 9, so the treatment SS is 6 × (4 + 0.25 +
    ''' 6.25) = 63, the figure the anova4 tests expect.
    ''' </summary>
    Private Shared Sub WriteAnova4()
        WriteDataSet("anova4", New DataVar("V1", {5, 8, 6, 9, 7, 7}), New DataVar("V2", {7, 9, 8, 11, 6, 10}),
                     New DataVar("V3", {9, 14, 10, 12, 11, 13}), New DataVar("Ctl", {1, 2, 1, 2, 1, 2}))
    End Sub

    <Fact>
    Public Sub OnewayTableAndPostHoc()
        ' The means are 5.5, 8 and 12 around a grand mean of 8.5, so the treatment SS is 4 × (9 +
        ' 0.25 + 12.25) = 86. The within-group squares are 5 + 6 + 10, so the error SS is 21 and F
        ' = 43 / 2.3333 = 18.428571.
        WriteDataSet("anova1", New DataVar("G1", {4, 6, 7, 5}), New DataVar("G2", {8, 9, 6, 9}), New DataVar("G3", {10, 14, 11, 13}))
        Using d As New Dialogs(), f As New frmOneWayAnova()
            f.Show()
            ' The groups are picked as G3, G1, G2, yet the grid below lists them by ascending mean
            ' with ranks 1 to 3.
            Pick(f.lstAvailable, f.btnSelectOne, "G3", "G1", "G2")
            f.btnCalc.PerformClick()
            ' txtLSD agrees with t(0.025, 9) ≈ 2.262 times √(2 × 2.3333 / 4) ≈ 1.080, about 2.443.
            ' txtTukey agrees with the studentized range for 3 means on 9 DOF, ≈ 3.948, times
            ' √(2.3333 / 4) ≈ 0.764.
            Assert.Equal({"86.0000", "2", "43.0000", "21.0000", "9", "2.3333", "107.0000", "11", "18.428571", "0.00065729", "0.34999536", "2.44340900", "3.01571073"},
                         Texts(f.txtTreatmentSS, f.txtTreatmentDOF, f.txtTreatmentMS, f.txtErrorSS, f.txtErrorDOF, f.txtErrorMS, f.txtTotalSS, f.txtTotalDOF,
                               f.txtF, f.txtProb, f.txtBartlett, f.txtLSD, f.txtTukey))
            ' The rank-1 row has no ranges. At rank 2 both range cells equal txtLSD, and at rank 3
            ' the last one equals txtTukey.
            Assert.Equal({"G1|5.50000000|1.29099445|1||", "G2|8.00000000|1.41421356|2|2.44340900|2.44340900",
                          "G3|12.00000000|1.82574186|3|2.55030848|3.01571073"}, Rows(f.DataGrid1))
            f.btnClear.PerformClick()
            ' Clear empties the results and the grid and returns all three picked groups to the
            ' available list.
            Assert.Equal({"", "", 0, 3}, {f.txtF.Text, f.txtLSD.Text, Rows(f.DataGrid1).Length, f.lstAvailable.Items.Count})
            Assert.Empty(d.Messages)
        End Using
    End Sub

    <Fact>
    Public Sub OnewayControlGroupsByControlValue()
        ' Grouped by Group, Score splits into 4,6,7,5 / 8,9,6,9 / 10,14,11,13, which are the
        ' anova1 columns, so every figure matches the plain one-way test.
        WriteDataSet("anova2", New DataVar("Score", {8, 4, 10, 6, 9, 14, 11, 7, 6, 9, 5, 13}), New DataVar("Group", {2, 1, 3, 1, 2, 3, 3, 1, 2, 2, 1, 3}))
        Using d As New Dialogs(), f As New frmOneWayAnovaControl()
            f.Show()
            f.cmbVariable1.SelectedIndex = 0
            f.btnCalc.PerformClick()
            Assert.Equal({"86.0000", "2", "21.0000", "9", "107.0000", "11", "18.428571", "0.00065729", "0.34999536", "2.44340900", "3.01571073"},
                         Texts(f.txtTreatmentSS, f.txtTreatmentDOF, f.txtErrorSS, f.txtErrorDOF, f.txtTotalSS, f.txtTotalDOF,
                               f.txtF, f.txtProb, f.txtBartlett, f.txtLSD, f.txtTukey))
            ' Each post hoc row is named by its level's control value (read in the order 2, 1, 3).
            Assert.Equal({"1|5.50000000|1.29099445|1||", "2|8.00000000|1.41421356|2|2.44340900|2.44340900",
                          "3|12.00000000|1.82574186|3|2.55030848|3.01571073"}, Rows(f.DataGrid1))
            f.btnClear.PerformClick()
            Assert.Equal({"", ""}, Texts(f.txtF, f.txtTukey))
            Assert.Empty(d.Messages)
        End Using
    End Sub

    <Fact>
    Public Sub OnewayControlLeavesOutAMissingMeasurement()
        ' Level 30's third measurement is missing: level 30 has 3 values (mean 14.86666667), not 4 with a 0.
        WriteDataSet("anova2m", New DataVar("Y", {14.2, 11.8, 13.1, 15.0, 12.3, 12.7, MISSING, 11.1, 13.5, 15.4, 12.0, 13.9, 11.6}),
                     New DataVar("G", {30, 10, 20, 30, 10, 20, 30, 10, 20, 30, 10, 20, 10}))
        Using d As New Dialogs(), f As New frmOneWayAnovaControl()
            f.Show()
            f.cmbVariable1.SelectedIndex = 0
            f.btnCalc.PerformClick()
            ' Level 10 has five values, level 20 four and level 30 three. The 12 values read give
            ' error DOF 12 − 3 = 9. Row index 2 is level 30 because its mean is the highest.
            Assert.Equal({"2", "9", "35.240673", "0.00005532"}, Texts(f.txtTreatmentDOF, f.txtErrorDOF, f.txtF, f.txtProb))
            Assert.StartsWith("30|14.86666667|", Rows(f.DataGrid1)(2))
        End Using
    End Sub

    <Fact>
    Public Sub TwowayRowTestUsesRowDof()
        ' The column means are 10.5, 13.5 and 15.5, and the row means are 12.333, 13.667, 11.667
        ' and 15, all around 13.1667. That gives SS 50.667 for columns and 3 × 6.5556 = 19.6667
        ' for rows, leaving error 3.3333 on 6 DOF.
        WriteDataSet("anova3", New DataVar("T1", {10, 11, 9, 12}), New DataVar("T2", {12, 14, 13, 15}), New DataVar("T3", {15, 16, 13, 18}))
        Using d As New Dialogs(), f As New frmTwowayANOVA()
            f.Show()
            f.btnSelectAll.PerformClick()
            f.btnCalc.PerformClick()
            ' Block DOF is rows − 1 = 3, so txtBlockProb comes from F = 6.5556 / 0.5556 = 11.8 on
            ' (3, 6) DOF, not on the column DOF of 2.
            Assert.Equal({"50.6667", "2", "25.3333", "45.600000", "0.00023521", "19.6667", "3", "6.5556", "11.8000", "0.00628580",
                          "3.3333", "6", "0.5556", "73.6667", "11", "0.85395060", "1.28963578", "1.61712268"},
                         Texts(f.txtTreatmentSS, f.txtTreatmentDOF, f.txtTreatmentMS, f.txtF, f.txtProb, f.txtBlockSS, f.txtBlockDOF, f.txtBlockMS,
                               f.txtBlockF, f.txtBlockProb, f.txtErrorSS, f.txtErrorDOF, f.txtErrorMS, f.txtTotalSS, f.txtTotalDOF,
                               f.txtBartlett, f.txtLSD, f.txtTukey))
            Assert.Equal({"T1|10.50000000|1.29099445|1||", "T2|13.50000000|1.29099445|2|1.28963578|1.28963578",
                          "T3|15.50000000|2.08166600|3|1.33660880|1.61712268"}, Rows(f.DataGrid1))
            f.btnClear.PerformClick()
            Assert.Equal({"", "", "0"}, {f.txtBlockProb.Text, f.txtBartlett.Text, Rows(f.DataGrid1).Length.ToString()})
            Assert.Empty(d.Messages)
        End Using
    End Sub

    <Fact>
    Public Sub TwowayColumnSdsLeaveOutARowWithAMissingValue()
        ' The anova3 columns with a third row whose T2 is missing: that row is left out, so the column SDs
        ' and Bartlett are those of anova3.
        WriteDataSet("anova3m", New DataVar("T1", {10, 11, 20, 9, 12}), New DataVar("T2", {12, 14, MISSING, 13, 15}), New DataVar("T3", {15, 16, 25, 13, 18}))
        Using d As New Dialogs(), f As New frmTwowayANOVA()
            f.Show()
            f.btnSelectAll.PerformClick()
            f.btnCalc.PerformClick()
            Assert.Equal("0.85395060", f.txtBartlett.Text)
            Assert.Equal({"T1|10.50000000|1.29099445|1||", "T2|13.50000000|1.29099445|2|1.28963578|1.28963578",
                          "T3|15.50000000|2.08166600|3|1.33660880|1.61712268"}, Rows(f.DataGrid1))
        End Using
    End Sub

    <Fact>
    Public Sub TwowayRunsRowsToTheShortestColumnsRecords()
        ' D1, D2: 8 records, 2 with a missing value, so 6 complete rows. F has only 6 records, and G follows it in the file.
        WriteDataSet("anova3r", New DataVar("D1", {10.5, MISSING, 11.2, 12.0, 10.9, 11.8, 10.7, 12.6}),
                     New DataVar("D2", {13.3, 14.1, 12.9, 14.6, MISSING, 14.3, 13.0, 15.4}),
                     New DataVar("E", {20.1, 21.4, 19.8, 22.3, 20.7, 21.9, 20.4, 22.8}), New DataVar("F", {18.2, 19.6, 17.9, 20.5, 18.8, 19.9}),
                     New DataVar("G", {50, 60, 55, 65, 52, 58, 61, 57}))
        ' D1 misses record 2 and D2 misses record 5. Both rows are dropped, leaving 6 complete
        ' rows: block DOF 5 and total DOF 2 × 6 − 1 = 11.
        Using d As New Dialogs()
            Using f As New frmTwowayANOVA()
                f.Show()
                Pick(f.lstAvailable, f.btnSelectOne, "D1", "D2")
                f.btnCalc.PerformClick()
                Assert.Equal({"5", "11", "210.614035"}, Texts(f.txtBlockDOF, f.txtTotalDOF, f.txtF))
            End Using
            Using f As New frmTwowayANOVA()
                f.Show()
                ' F stops after six records, so E is cut to its first six and none of G's values
                ' are read as F's. F's mean, 114.9 / 6 = 19.15, is below E's 21.033, so F takes
                ' row 0 even though E was picked first.
                Pick(f.lstAvailable, f.btnSelectOne, "E", "F")
                f.btnCalc.PerformClick()
                Assert.Equal({"5", "11", "3755.588235"}, Texts(f.txtBlockDOF, f.txtTotalDOF, f.txtF))
                Assert.StartsWith("F|19.15000000|", Rows(f.DataGrid1)(0))
            End Using
            Assert.Empty(d.Messages)
        End Using
    End Sub

    <Fact>
    Public Sub TwowayControlRunsRowsToTheControlsRecords()
        ' K2's sixth value is missing; the last row (31.9, 34.4; K2 2) must still be read: 11 rows used.
        WriteDataSet("anova4k", New DataVar("T1", {23.1, 25.4, 22.8, 26.0, 24.7, 23.9, 27.2, 25.1, 24.4, 26.8, 22.5, 31.9}),
                     New DataVar("T2", {26.3, 27.9, 25.2, 28.8, 27.1, 26.4, 29.5, 28.2, 26.9, 29.9, 25.8, 34.4}),
                     New DataVar("K2", {2, 1, 3, 1, 2, MISSING, 3, 1, 2, 3, 1, 2}))
        Using d As New Dialogs(), f As New frmTwowayAnovaControl()
            f.Show()
            Pick(f.lstAvailable, f.btnControlSelect, "K2")
            f.btnSelectAll.PerformClick()
            ' 11 rows of two columns give 22 values, so total DOF is 21.
            f.btnCalc.PerformClick()
            Assert.Equal({"41.1823", "21", "5.099478", "0.03825545"}, Texts(f.txtTreatmentSS, f.txtTotalDOF, f.txtF, f.txtProb))
        End Using
    End Sub

    <Fact>
    Public Sub TwowayControlLeavesOutARowWithAMissingMeasurement()
        ' The anova4 rows with a fourth row (30, missing, 40; Ctl 1) that is left out whole, so the table is anova4's.
        WriteDataSet("anova4m", New DataVar("V1", {5, 8, 6, 30, 9, 7, 7}), New DataVar("V2", {7, 9, 8, MISSING, 11, 6, 10}),
                     New DataVar("V3", {9, 14, 10, 40, 12, 11, 13}), New DataVar("Ctl", {1, 2, 1, 1, 2, 1, 2}))
        Using d As New Dialogs(), f As New frmTwowayAnovaControl()
            f.Show()
            Pick(f.lstAvailable, f.btnControlSelect, "Ctl")
            f.btnSelectAll.PerformClick()
            f.btnCalc.PerformClick()
            Assert.Equal({"63.0000", "12.0000", "12", "108.0000", "17", "0.44616007"},
                         Texts(f.txtTreatmentSS, f.txtErrorSS, f.txtErrorDOF, f.txtTotalSS, f.txtTotalDOF, f.txtBartlett))
        End Using
    End Sub

    <Fact>
    Public Sub TwowayControlTableAndPostHoc()
        WriteAnova4()
        Using d As New Dialogs(), f As New frmTwowayAnovaControl()
            f.Show()
            ' Ctl splits the rows into levels 1 and 2 with means 69/9 = 7.667 and 93/9 = 10.333,
            ' so the block SS is 9 × 2 × 1.7778 = 32. The cell means 6, 7, 10 and 8, 10, 13 leave
            ' an interaction SS of 1, and the error is 108 − 63 − 32 − 1 = 12 on 18 − 6 DOF.
            Pick(f.lstAvailable, f.btnControlSelect, "Ctl")
            f.btnSelectAll.PerformClick()
            f.btnCalc.PerformClick()
            ' The interaction F is 0.5 / 1 = 0.5, and its probability is shown to four decimals,
            ' while the treatment and block probabilities have eight.
            Assert.Equal({"63.0000", "2", "31.5000", "31.500000", "0.00001678", "32.0000", "1", "32.0000", "32.0000", "0.00010612",
                          "1.0000", "2", "0.5000", "0.5000", "0.6186", "12.0000", "12", "1.0000", "108.0000", "17",
                          "0.44616007", "1.25793817", "1.54029180"},
                         Texts(f.txtTreatmentSS, f.txtTreatmentDOF, f.txtTreatmentMS, f.txtF, f.txtProb, f.txtBlockSS, f.txtBlockDOF, f.txtBlockMS,
                               f.txtBlockF, f.txtBlockProb, f.txtInteractionSS, f.txtInteractionDOF, f.txtInteractionMS, f.txtInteractionF,
                               f.txtInteractionProb, f.txtErrorSS, f.txtErrorDOF, f.txtErrorMS, f.txtTotalSS, f.txtTotalDOF,
                               f.txtBartlett, f.txtLSD, f.txtTukey))
            Assert.Equal({"V1|7.00000000|1.41421356|1||", "V2|8.50000000|1.87082869|2|1.25793817|1.25793817",
                          "V3|11.50000000|1.87082869|3|1.31670017|1.54029180"}, Rows(f.DataGrid1))
            f.btnClear.PerformClick()
            Assert.Equal({"", "", "", "0"}, {f.txtControlVariable.Text, f.txtInteractionProb.Text, f.txtTukey.Text, Rows(f.DataGrid1).Length.ToString()})
            Assert.Empty(d.Messages)
        End Using
        ' Eleven control groups in twelve rows: each group's four slots still fit.
        WriteDataSet("anova4g", New DataVar("T1", {3, 5, 4, 6, 8, 7, 9, 6, 5, 7, 8, 4}), New DataVar("T2", {4, 7, 5, 8, 9, 9, 10, 8, 6, 9, 9, 5}),
                     New DataVar("K", {1, 2, 3, 4, 5, 6, 7, 8, 9, 10, 11, 1}))
        ' K = 1 comes back in the last row, so that level holds two rows × two columns, four
        ' values. The 24 values give total DOF 23.
        Using d As New Dialogs(), f As New frmTwowayAnovaControl()
            f.Show()
            Pick(f.lstAvailable, f.btnControlSelect, "K")
            f.btnSelectAll.PerformClick()
            f.btnCalc.PerformClick()
            Assert.Equal({"12.0417", "92.9583", "23"}, Texts(f.txtTreatmentSS, f.txtTotalSS, f.txtTotalDOF))
            Assert.Empty(d.Messages)
        End Using
    End Sub

    <Fact>
    Public Sub TwowayReplicateTableAndClear()
        WriteAnova4()
        Using d As New Dialogs(), f As New frmTwowayANOVAReplicate()
            f.Show()
            ' Six records in replicates of 2 make 3 blocks: rows (1,2), (3,4) and (5,6), with sums
            ' 52, 56 and 54. The block SS is then 6 × (0.1111 + 0.1111 + 0) = 1.3333. Each of the
            ' 9 cells holds 2 values, leaving error DOF 18 − 9 = 9.
            Pick(f.lstAvailable, f.btnSelectOne, "V1", "V2", "V3")
            f.txtReplicates.Text = "2"
            f.btnCalc.PerformClick()
            Assert.Equal({"63.0000", "2", "31.5000", "7.087500", "0.01417433", "1.3333", "2", "0.6667", "0.1500", "0.86281567",
                          "3.6667", "4", "0.9167", "0.2063", "0.9285", "40.0000", "9", "4.4444", "108.0000", "17"},
                         Texts(f.txtTreatmentSS, f.txtTreatmentDOF, f.txtTreatmentMS, f.txtF, f.txtProb, f.txtBlockSS, f.txtBlockDOF, f.txtBlockMS,
                               f.txtBlockF, f.txtBlockProb, f.txtInteractionSS, f.txtInteractionDOF, f.txtInteractionMS, f.txtInteractionF,
                               f.txtInteractionProb, f.txtErrorSS, f.txtErrorDOF, f.txtErrorMS, f.txtTotalSS, f.txtTotalDOF))
            ' Clear also empties the replicate box and moves every selected variable back, so all
            ' four anova4 columns are available again.
            f.btnClear.PerformClick()
            Assert.Equal({"", "", "", "", "0", "4"}, {f.txtTreatmentSS.Text, f.txtInteractionProb.Text, f.txtTotalDOF.Text, f.txtReplicates.Text,
                                                     f.lstSelected.Items.Count.ToString(), f.lstAvailable.Items.Count.ToString()})
            Assert.Empty(d.Messages)
        End Using
    End Sub

    <Fact>
    Public Sub FactorialSummaryAllTermsAndFilter()
        WriteDataSet("anova6", New DataVar("Y", {12, 15, 14, 18, 11, 17, 13, 16, 15, 20, 10, 19}))
        Using d As New Dialogs(), f As New frmFactorialAnova()
            f.Show()
            ' 2 × 3 levels × 2 replicates make 12 cells for the 12 values, with grand mean 180 /
            ' 12 = 15.
            f.txtFA.Text = "2"
            f.txtFB.Text = "3"
            f.txtReplicate.Text = "2"
            f.btnCalc.PerformClick()
            ' Format(x, "###.00000") writes no leading zero: 0.47 comes out as ".47".
            Assert.Equal({"A|75.00000|1|75.00000|75.0000000|.00013071", "B|18.50000|2|9.25000|9.2500000|.01468776",
                          "AB|10.50000|2|5.25000|5.2500000|.04808415", "Error|6.00000|6|1.00000|1.0000000|.47151779"}, Rows(f.DataGrid1))
            Assert.Equal({"110.00000", "11", "15.00000"}, Texts(f.txtTotal, f.txtTotalDOF, f.txtGrandMean))
            ' An empty box between two filled ones leaves no gap: C's levels take B's place.
            Dim table = Rows(f.DataGrid1)
            f.txtFB.Text = ""
            f.txtFC.Text = "3"
            f.btnCalc.PerformClick()
            Assert.Empty(d.Messages)
            Assert.Equal(table, Rows(f.DataGrid1))
            ' All terms drops the Error row and splits its SS of 6 on 6 DOF into R, AR, BR and
            ' ABR: 3 + 1.3333 + 0.5 + 1.1667 = 6 and 1 + 1 + 2 + 2 = 6. The first three rows are
            ' compared by name only.
            f.rbAllTerms.Checked = True
            f.btnCalc.PerformClick()
            Assert.Equal({"A", "B", "AB", "R|3.00000|1|3.00000|3.0000000|.13397460", "AR|1.33333|1|1.33333|1.3333333|.29212076",
                          "BR|.50000|2|.25000|.2500000|.78652708", "ABR|1.16667|2|.58333|.5833333|.58681626"},
                         Rows(f.DataGrid1).Select(Function(r, i) If(i < 3, r.Split("|"c)(0), r)).ToArray())
            f.rbSummary.Checked = True
            ' A filter of 0.05 keeps the rows whose last cell is below it: AB at .048 stays and
            ' the Error row at .47 goes.
            f.txtFilter.Text = "0.05"
            f.btnCalc.PerformClick()
            Assert.Equal({"A", "B", "AB"}, Rows(f.DataGrid1).Select(Function(r) r.Split("|"c)(0)).ToArray())
            Assert.Empty(d.Messages)
        End Using
    End Sub

    <Fact>
    Public Sub FormsRejectIncompleteInput()
        ' The seven messages below come in form order. Print on an empty two-way form and Button1
        ' on the replicate form add none. The two-way control form gives two (first one variable,
        ' then no control). The replicate form fails because 6 cases do not divide by 4
        ' replicates.
        WriteAnova4()
        Using d As New Dialogs()
            Using f As New frmOneWayAnova()
                f.Show()
                Pick(f.lstAvailable, f.btnSelectOne, "V1")
                f.btnCalc.PerformClick()
            End Using
            Using f As New frmOneWayAnovaControl()
                f.Show()
                f.cmbVariable1.SelectedIndex = -1
                f.cmbVariable1.Text = ""
                f.btnCalc.PerformClick()
            End Using
            Using f As New frmTwowayANOVA()
                f.Show()
                f.btnPrint.PerformClick()
                Pick(f.lstAvailable, f.btnSelectOne, "V1")
                f.btnCalc.PerformClick()
            End Using
            Using f As New frmTwowayAnovaControl()
                f.Show()
                f.btnPrint.PerformClick()
                Pick(f.lstAvailable, f.btnSelectOne, "V1")
                f.btnCalc.PerformClick()
                Pick(f.lstAvailable, f.btnSelectOne, "V2")
                f.btnCalc.PerformClick()
            End Using
            Using f As New frmTwowayANOVAReplicate()
                f.Show()
                f.Button1.PerformClick()
                Pick(f.lstAvailable, f.btnSelectOne, "V1", "V2")
                f.txtReplicates.Text = "4"
                f.btnCalc.PerformClick()
            End Using
            Using f As New frmFactorialAnova()
                f.Show()
                f.txtFA.Text = "2"
                f.txtReplicate.Text = "1"
                ' One replicate is below 2, which gives the last message.
                f.btnCalc.PerformClick()
            End Using
            Assert.Equal({"You must select more than one variable", "You must select two variables", "You must select more than one variable",
                          "You must select more than one variable", "You must select a control variable",
                          "Error: 1) You must select more than one variable and 2) cases must be evenly divided by replicates",
                          "Number of replicates or factors less than 2, or too few cases>"}, d.Messages)
        End Using
    End Sub

    <Fact>
    Public Sub TwowayFormsStopLoadWithoutFile()
        WriteAnova4()
        ' An empty CurrentFile makes each two-way form report once and be disposed during Show, so
        ' three forms give exactly three messages.
        CurrentFile = ""
        Using d As New Dialogs()
            Dim forms As Form() = {New frmTwowayANOVA(), New frmTwowayAnovaControl(), New frmTwowayANOVAReplicate()}
            For Each f In forms
                f.Show()
                Assert.True(f.IsDisposed)
            Next
            Assert.Equal(3, d.Messages.Count)
            Assert.All(d.Messages, Sub(m) Assert.StartsWith("No file is currently open.", m))
        End Using
    End Sub

    <Fact>
    Public Sub DuncanAndStudentizedRangeMatchPublishedTables()
        ' 6 means, error DOF 10, MSE 1 and one value per mean: the ranges are the table factors.
        Dim answers(20) As Double
        ' DOF_COL_MEAN of 5 stands for six means. The results are read from row 0 of duncans,
        ' newman, tukey and lsd.
        answers(DOF_COL_MEAN) = 5
        answers(DOF_ERROR) = 10
        answers(DOF_TOTAL) = 5
        answers(MEAN_SQ_ERROR) = 1
        ComputeTables(answers, 0)
        ' Tables to three decimals: Duncan (Harter) and the studentized range at 0.05.
        Dim duncan = {0, 3.151, 3.293, 3.376, 3.43, 3.465}, q = {0, 3.151, 3.877, 4.327, 4.654, 4.912}
        ' Index p holds the range for p + 1 means. At p = 1, two means, Duncan and the studentized
        ' range agree at 3.151, and at p = 0 both are 0.
        For p = 0 To 5
            Assert.InRange(duncans(0, p), duncan(p) - 0.001, duncan(p) + 0.001)
            Assert.InRange(newman(0, p), q(p) - 0.001, q(p) + 0.001)
        Next
        ' Tukey uses the studentized range across all six means, hence newman(0, 5). LSD is
        ' t(0.025, 10) ≈ 2.228 times √2, for MSE 1 and one value per mean.
        Assert.Equal(newman(0, 5), tukey(0))
        Assert.Equal(2.228 * Math.Sqrt(2), lsd(0, 0), 3)
    End Sub
End Class
