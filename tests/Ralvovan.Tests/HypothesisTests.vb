' Hypothesis tests, power, sample size, Descriptive and Operating Characteristics, each through its form.
' Expected values are hand-checked or computed independently.
Public Class HypothesisTests
    ''' <summary>
    ''' These are twenty values with mean 75.925, sample variance 132.244079, sample SD 11.499743
    ''' and standard error 11.499743/√20 = 2.571421.
    ''' </summary>
    Private Shared ReadOnly Score As Double() = {72.5, 65, 88, 91.5, 58, 77, 69.5, 84, 95, 61.5, 73, 80.5, 66, 89, 70, 76.5, 83, 59.5, 92, 67}
    ''' <summary>
    ''' These are twenty values with mean 68.87, which makes the Score-minus-Weight difference of
    ''' means 7.055. Their sample variance is about 73.606.
    ''' </summary>
    Private Shared ReadOnly Weight As Double() = {61.2, 74.8, 58.3, 82.1, 69.9, 55.4, 77.6, 66, 71.3, 63.7, 80.2, 57.9, 68.4, 75.5, 62.8, 85, 59.6, 72.9, 64.1, 70.7}

    ''' <summary>
    ''' Tests that read from file call this first, since the forms load the current data set on
    ''' Show.
    ''' </summary>
    Private Shared Sub Sample()
        WriteDataSet("sample", New DataVar("Score", Score), New DataVar("Weight", Weight))
    End Sub

    ''' <summary>
    ''' Arguments alternate between a TextBox and its text, so their count must be even. Every box
    ''' is filled before the single click, so Calculate sees the whole set at once.
    ''' </summary>
    Private Shared Sub Calc(b As Button, ParamArray boxes As Object())
        For k = 0 To boxes.Length - 1 Step 2
            CType(boxes(k), TextBox).Text = CStr(boxes(k + 1))
        Next
        b.PerformClick()
    End Sub

    <Fact>
    Public Sub HypotValueTypedKeepsItsDegreesOfFreedom()
        Sample()
        Using d As New Dialogs(), f As New frmHypotValue()
            f.Show()
            f.btnClear.PerformClick()
            f.rbUset.Checked = True
            ' With t chosen, the SD box is divided by √(DOF+1): 4/√16 = 1. So t = (12−10)/1 = 2,
            ' and the limits are 12 ± 2.13145, the 95% t value for 15 degrees of freedom.
            Calc(f.btnCalc, f.txtHypotValue, "10", f.txtSD, "4", f.txtSampleMean, "12", f.txtDOF, "15")
            ' A second Calculate on the same boxes must leave the typed 15 unchanged.
            f.btnCalc.PerformClick()
            Near(2, f.txtStudentT.Text)
            Assert.Equal("15", f.txtDOF.Text)
            Near(0.0319725, f.txtProb1.Text, 0.0000001)
            Near(0.063945, f.txtProb2.Text, 0.0000001)
            Near(9.86855, f.txtLowerLimit.Text)
            Near(14.13145, f.txtUpperLimit.Text)
            ' Under Z the DOF box is read as N: 4/√16 = 1 again. This gives P(Z>2) = 0.0227501 and
            ' a lower limit of 12 − 1.959964 = 10.04004.
            f.rbUseZ.Checked = True
            Calc(f.btnCalc, f.txtDOF, "16")
            Assert.Equal("16", f.txtDOF.Text)
            Near(0.0227501, f.txtProb1.Text, 0.0000001)
            Near(10.04004, f.txtLowerLimit.Text)
            Assert.Empty(d.Messages)
        End Using
    End Sub

    <Fact>
    Public Sub HypotValueFromFile()
        Sample()
        Using d As New Dialogs(), f As New frmHypotValue()
            f.Show()
            Assert.True(f.rbUset.Checked)
            Assert.Equal("19", f.txtDOF.Text)
            f.btnClear.PerformClick()
            ' Clear empties the hypothesized value, so Calculate stops with a message instead of a
            ' result.
            f.btnCalc.PerformClick()
            Assert.Equal({"You must supply a hypothesized value to test."}, d.Messages)
            f.rbUset.Checked = True
            ' Blank summary boxes send Calculate to the file. This gives t = (75.925−75)/2.571421
            ' = 0.359723 and limits of 75.925 ± 2.093024 × 2.571421.
            Calc(f.btnCalc, f.txtHypotValue, "75")
            Near(11.499743, f.txtSampleSD.Text)
            Near(2.571421, f.txtSampleSE.Text)
            Near(0.359723, f.txtStudentT.Text)
            Assert.Equal("19", f.txtDOF.Text)
            Near(0.361511, f.txtProb1.Text)
            Near(70.542955, f.txtLowerLimit.Text)
            Near(81.307045, f.txtUpperLimit.Text)
        End Using
        ' Above 20 cases Load picks Z, with the population SD, and the box it fills is the N the first Calculate uses.
        WriteDataSet("n25", New DataVar("X", Enumerable.Range(1, 25).Select(Function(k) CDbl(k)).ToArray()))
        Using d As New Dialogs(), f As New frmHypotValue()
            f.Show()
            Assert.True(f.rbUseZ.Checked)
            Calc(f.btnCalc, f.txtHypotValue, "10")
            Assert.Equal("25", f.txtDOF.Text)
            ' The values 1..25 have mean 13 and population SD √52 = 7.2111, so Z = 3/(7.2111/5) =
            ' 2.080126. The sample SD would give about 2.038 instead.
            Near(2.080126, f.txtStudentT.Text)
        End Using
    End Sub

    <Fact>
    Public Sub HypoVarianceTypedAndFromFile()
        Sample()
        Using d As New Dialogs(), f As New frmHypoVariance()
            f.Show()
            ' χ² = DOF × variance / hypothesized = 10 × 8 / 4 = 20. The limits 80/20.483 and
            ' 80/3.247 bracket the variance, not the SD.
            Calc(f.btnCalc, f.txtHypotValue, "4", f.txtDOF, "10", f.txtSampleVar, "8")
            ' A repeated Calculate keeps the typed degrees of freedom.
            f.btnCalc.PerformClick()
            Near(20, f.txtChi.Text)
            Assert.Equal("10", f.txtDOF.Text.Trim())
            Near(0.0292527, f.txtProb.Text, 0.0000001)
            Near(0.9707473, f.txtProb2.Text, 0.0000001)
            Near(3.905644, f.txtLowerLimit.Text)
            Near(24.638334, f.txtUpperLimit.Text)
            f.btnClear.PerformClick()
            f.btnCalc.PerformClick()
            Assert.Equal({"Hypothesized variance or confidence level missing"}, d.Messages)
            ' With the boxes cleared, Score supplies the figures: χ² = 19 × 132.244079 / 100 =
            ' 25.126375 on 19 degrees of freedom.
            Calc(f.btnCalc, f.txtHypotValue, "100")
            Near(75.925, f.txtSampleMean.Text)
            Near(2.571421, f.txtSampleSE.Text)
            Near(132.244079, f.txtSampleVar.Text)
            Near(25.126375, f.txtChi.Text)
            Assert.Equal("19", f.txtDOF.Text.Trim())
            Near(0.156424, f.txtProb.Text)
            Near(76.482786, f.txtLowerLimit.Text)
            Near(282.112261, f.txtUpperLimit.Text)
        End Using
    End Sub

    <Fact>
    Public Sub HypoVarDiffTypedAndFromFile()
        Sample()
        Using d As New Dialogs(), f As New frmHypoVarDiff()
            f.Show()
            ' Only one of the four inputs is set, so Calculate refuses.
            Calc(f.btnCalc, f.txtVar1, "12")
            Assert.Equal({"You must enter the two variances and cases"}, d.Messages)
            ' F = 12/4 = 3. The degrees of freedom are cases minus one for each sample, shown
            ' together in one box.
            Calc(f.btnCalc, f.txtVar2, "4", f.txtCases1, "11", f.txtCases2, "9")
            Near(3, f.txtF.Text)
            Assert.Equal("10 , 8", f.txtDOF.Text.Trim())
            Near(0.0664509, f.txtProb.Text, 0.0000001)
            f.btnClear.PerformClick()
            ' From file, txtDiff3 is the difference of the two variances, 132.244079 − 73.606419,
            ' and F is their ratio with Score over Weight.
            f.btnCalc.PerformClick()
            Near(58.63766, f.txtDiff3.Text, 0.00001)
            Near(1.796638, f.txtF.Text)
            Assert.Equal("19 , 19", f.txtDOF.Text.Trim())
            Near(0.105364, f.txtProb.Text)
        End Using
    End Sub

    <Fact>
    Public Sub LargeSampleFromFileThenTyped()
        Sample()
        Using d As New Dialogs(), f As New frmHypotLargeSample()
            f.Show()
            ' With empty boxes, both columns are used: Z = 7.055/√(132.244079/20 + 73.606/20) =
            ' 2.199055. The critical differences are 1.644854 and 1.959964 times that 3.2082
            ' standard error.
            f.btnCalc.PerformClick()
            Near(7.055, f.txtDiff1.Text)
            Near(2.199055, f.txtZ.Text)
            Near(0.013937, f.txtProb.Text)
            Near(5.277014, f.txtCriticalD1.Text)
            Near(6.28795, f.txtCriticalD2.Text)
            ' The boxes the file run filled now go through the typed branch: the same test.
            f.btnCalc.PerformClick()
            Near(2.199055, f.txtZ.Text, 0.00001)
            Near(6.28795, f.txtCriticalD2.Text, 0.00001)
            f.btnClear.PerformClick()
            ' The standard error is √(100/100 + 400/400) = √2, so Z = 3/1.41421 = 2.12132. The
            ' critical differences are 1.644854√2 and 1.959964√2.
            Calc(f.btnCalc, f.txtMean1, "53", f.txtSD1, "10", f.txtCases1, "100", f.txtMean2, "50", f.txtSD2, "20", f.txtCases2, "400")
            Near(2.12132, f.txtZ.Text)
            Near(0.016947, f.txtProb.Text)
            Near(2.326174, f.txtCriticalD1.Text)
            Near(2.771808, f.txtCriticalD2.Text)
            Assert.Empty(d.Messages)
        End Using
    End Sub

    <Fact>
    Public Sub IndependentSamplesFromFile()
        Sample()
        Using d As New Dialogs(), f As New frmHypotMP()
            f.Show()
            ' Two columns of 20 give 38 degrees of freedom, and the interval is 7.055 ± 2.024394 ×
            ' 3.2082.
            f.btnCalc.PerformClick()
            Near(2.199055, f.txtStudent.Text)
            Assert.Equal("38", f.txtDOF.Text.Trim())
            Near(0.0170161, f.txt1Tail.Text, 0.0000001)
            Near(0.560346, f.txtLower.Text)
            Near(13.549654, f.txtUpper.Text)
            f.btnClear.PerformClick()
            ' The differences option reproduces the one-sample figures of HypotValueFromFile for
            ' Score against 75.
            f.rbDifferences.Checked = True
            Calc(f.btnCalc, f.txtHypotVal, "75")
            Near(0.359723, f.txtStudent.Text)
            Assert.Equal("19", f.txtDOF.Text.Trim())
            Near(0.361511, f.txt1Tail.Text)
            Near(70.542955, f.txtLower.Text)
            Near(81.307045, f.txtUpper.Text)
            Assert.Empty(d.Messages)
        End Using
    End Sub

    <Fact>
    Public Sub IndependentSamplesFromSummary()
        Sample()
        Using d As New Dialogs(), f As New frmHypotMP()
            f.Show()
            ' SE = 4/√16 = 1 and t = (5−3)/1 = 2 on 15 degrees of freedom, giving limits of 5 ±
            ' 2.13145.
            Calc(f.btnCalc, f.txtMean, "5", f.txtCases1, "16", f.txtSD, "4", f.txtHypotVal, "3")
            Near(2, f.txtStudent.Text)
            Assert.Equal("15", f.txtDOF.Text.Trim())
            Near(0.0319725, f.txt1Tail.Text, 0.0000001)
            Near(2.86855, f.txtLower.Text)
            Near(7.13145, f.txtUpper.Text)
            ' From 30 cases the normal curve: the interval is mean ± 1.96 standard errors.
            f.btnClear.PerformClick()
            ' The expected 4 = (5−3)/(4/√64) shows the hypothesized 3 is still in place after
            ' Clear. The one-tail value is P(Z>4).
            Calc(f.btnCalc, f.txtMean, "5", f.txtCases1, "64", f.txtSD, "4")
            Near(4, f.txtStudent.Text)
            Near(0.00003167, f.txt1Tail.Text, 0.00000001)
            Near(4.020018, f.txtLower.Text)
            Near(5.979982, f.txtUpper.Text)
            Assert.Empty(d.Messages)
        End Using
    End Sub

    <Fact>
    Public Sub PooledVarianceTypedAndFromFile()
        Sample()
        Using d As New Dialogs(), f As New frmPooledVariance()
            f.Show()
            ' The pooled variance is (9×4 + 11×9)/20 = 6.75, and SE = √(6.75 × (1/10 + 1/12)) =
            ' 1.11243. So t = 2/1.11243 = 1.797866, with limits of 2 ± 2.085963 × 1.11243.
            Calc(f.btnCalc, f.txtMean1, "12", f.txtSD1, "2", f.txtCases1, "10", f.txtMean2, "10", f.txtSD2, "3", f.txtCases2, "12")
            Near(6.75, f.txtPooledVar.Text)
            Near(1.797866, f.txtStudent.Text, 0.00001)
            Assert.Equal("20", f.txtDOF.Text.Trim())
            Near(0.04366, f.txtProb.Text, 0.00001)
            Near(-0.320488, f.txtLower.Text)
            Near(4.320488, f.txtUpper.Text)
            f.btnClear.PerformClick()
            ' From file, the equal group sizes make the pooled variance the plain mean of
            ' 132.244079 and 73.606, so t equals the large-sample Z.
            f.btnCalc.PerformClick()
            Near(102.92525, f.txtPooledVar.Text, 0.00001)
            Near(2.199055, f.txtStudent.Text, 0.00001)
            Assert.Equal("38", f.txtDOF.Text.Trim())
            Near(0.560346, f.txtLower.Text)
            Assert.Empty(d.Messages)
        End Using
    End Sub

    <Fact>
    Public Sub ExclusiveProportions()
        Sample()
        Using d As New Dialogs(), f As New frmExcluPropor()
            f.Show()
            ' The pooled p is 0.25, so SE = √(0.25 × 0.75 × 2/100) = 0.061237 and Z = 0.1/0.061237
            ' = 1.632993.
            Calc(f.btnCalc, f.txtCount1, "30", f.txtSize1, "100", f.txtCount2, "20", f.txtSize2, "100")
            Near(1.632993, f.txtZ.Text)
            Near(0.0512352, f.txtProb.Text, 0.0000001)
            f.btnReset.PerformClick()
            ' Ranges that share the value 80 count as overlapping and are refused.
            Calc(f.btnCalc, f.txtLower1, "50", f.txtUpper1, "80", f.txtLower2, "80", f.txtUpper2, "100")
            Assert.Equal({"Ranges cannot overlap."}, d.Messages)
            ' Both ranges are counted in Score with inclusive bounds: 50–65 holds 4 values,
            ' including 65, and 80–100 holds 8. Proportions 0.2 and 0.4 of 20 give Z = −0.2/√(0.3
            ' × 0.7 × 2/20) = −1.380131.
            Calc(f.btnCalc, f.txtUpper1, "65")
            Assert.Equal({"4", "8"}, {f.txtCount1.Text.Trim(), f.txtCount2.Text.Trim()})
            Near(-1.380131, f.txtZ.Text)
            Near(0.0837731, f.txtProb.Text, 0.0000001)
        End Using
    End Sub

    <Fact>
    Public Sub HypothesizedProportion()
        Sample()
        Using d As New Dialogs(), f As New frmHypoValPropor()
            f.Show()
            ' A proportion of exactly 1 is refused. The next call trips only the bound check, as
            ' the message list shows.
            Calc(f.btnCalc, f.txtHypotPropor, "1")
            Calc(f.btnCalc, f.txtHypotPropor, ".5", f.txtLower1, "100", f.txtUpper1, "80")
            Assert.Equal({"Hypothesized proportion must be between 0 and 1.", "Lower bound greater than upper bound."}, d.Messages)
            ' 8 of the 20 Score values lie in 80–100, so Z = (0.4−0.5)/√(0.25/20) = −0.894427.
            Calc(f.btnCalc, f.txtLower1, "80", f.txtUpper1, "100")
            Assert.Equal("8", f.txtCount.Text.Trim())
            Near(-0.894427, f.txtZ.Text)
            Near(0.185547, f.txtProb.Text)
            ' A typed count and size replace the file count, giving Z = 0.1/√(0.25/100) = 2.
            Calc(f.btnCalc, f.txtCount, "60", f.txtSampleSize, "100")
            Near(0.6, f.txtActualPropor.Text)
            Near(2, f.txtZ.Text)
            Near(0.0227501, f.txtProb.Text, 0.0000001)
        End Using
    End Sub

    <Fact>
    Public Sub HypothesizedProportionLeavesOutAMissingValue()
        WriteDataSet("gap", New DataVar("X", {5, 12, 18, 30, 40, MISSING}))
        Using d As New Dialogs(), f As New frmHypoValPropor()
            f.Show()
            Calc(f.btnCalc, f.txtHypotPropor, ".5", f.txtLower1, "0", f.txtUpper1, "20")
            ' The values 5, 12 and 18 fall in 0–20, and the missing sixth value is not counted.
            Assert.Equal("3", f.txtCount.Text.Trim())
        End Using
    End Sub

    <Fact>
    Public Sub IndependentProportions()
        Sample()
        Using d As New Dialogs(), f As New frmHypotProporIndSamp()
            f.Show()
            ' Range 1 is counted in Score (8) and range 2 in Weight (9). The pooled 0.425 gives Z
            ' = −0.05/√(0.425 × 0.575 × 2/20) = −0.319847.
            Calc(f.btnCalc, f.txtLower1, "80", f.txtUpper1, "100", f.txtLower2, "70", f.txtUpper2, "90")
            Assert.Equal({"8", "9"}, {f.txtCount1.Text.Trim(), f.txtCount2.Text.Trim()})
            Near(-0.319847, f.txtZ.Text)
            Near(0.374542, f.txtProb.Text)
            Calc(f.btnCalc, f.txtCount1, "30", f.txtN1, "100", f.txtCount2, "20", f.txtN2, "100")
            Near(1.632993, f.txtZ.Text)
            Near(0.0512352, f.txtProb.Text, 0.0000001)
            Assert.Empty(d.Messages)
        End Using
        WriteDataSet("one", New DataVar("Score", Score))
        Using d As New Dialogs(), f As New frmHypotProporIndSamp()
            f.Show()
            ' The two-variable check runs during Show, before any Calculate.
            Assert.Equal({"The file must have two variables for file input."}, d.Messages)
        End Using
    End Sub

    <Fact>
    Public Sub OverlappingProportions()
        Sample()
        Using d As New Dialogs(), f As New frmHypotProporOverlap()
            f.Show()
            ' The range 55–65 ends below 70, so there is no shared part to test.
            Calc(f.btnCalc, f.txtLower1, "55", f.txtUpper1, "65", f.txtLower2, "70", f.txtUpper2, "95")
            Assert.Equal({"Ranges do not overlap."}, d.Messages)
            ' Range 2 is counted in full, the 3 cases it shares with range 1 included.
            Calc(f.btnCalc, f.txtUpper1, "75")
            ' Z = (p1−p2)/√((p1+p2−2p12−(p1−p2)²)/n), which here is
            ' (0.5−0.65)/√((0.5+0.65−0.3−0.0225)/20) = −0.737432.
            Assert.Equal({"10", "13", "3"}, {f.txtCount1.Text.Trim(), f.txtCount2.Text.Trim(), f.txtOverlapCount.Text.Trim()})
            Near(-0.737432, f.txtZ.Text)
            Near(0.23043, f.txtProb.Text)
            ' The same formula with typed counts gives (0.4−0.3)/√((0.4+0.3−0.2−0.01)/100) =
            ' 0.1/0.07 = 1.428571.
            Calc(f.btnCalc, f.txtCount1, "40", f.txtCount2, "30", f.txtOverlapCount, "10", f.txtN1, "100")
            Near(1.428571, f.txtZ.Text)
            Near(0.0765637, f.txtProb.Text, 0.0000001)
        End Using
    End Sub

    <Fact>
    Public Sub OverlappingProportionsWithRange2Below()
        Sample()
        Using d As New Dialogs(), f As New frmHypotProporOverlap()
            f.Show()
            ' Swapping the ranges still finds the shared 70–75 with its 3 cases, but the sign of Z
            ' flips.
            Calc(f.btnCalc, f.txtLower1, "70", f.txtUpper1, "95", f.txtLower2, "55", f.txtUpper2, "75")
            Assert.Equal({"70", "75", "3"}, {f.txtOverlapLo.Text.Trim(), f.txtOverlapHi.Text.Trim(), f.txtOverlapCount.Text.Trim()})
            Near(0.737432, f.txtZ.Text)
        End Using
    End Sub

    <Fact>
    Public Sub OverlappingProportionsRefusesRange2WhollyBelow()
        Sample()
        Using d As New Dialogs(), f As New frmHypotProporOverlap()
            f.Show()
            Calc(f.btnCalc, f.txtLower1, "50", f.txtUpper1, "65", f.txtLower2, "10", f.txtUpper2, "30")
            ' Range 2 ending at 49 still lies below range 1's lower bound of 50, so this call is
            ' refused as well.
            Calc(f.btnCalc, f.txtLower2, "40", f.txtUpper2, "49")
            Assert.Equal({"Ranges do not overlap.", "Ranges do not overlap."}, d.Messages)
        End Using
    End Sub

    <Fact>
    Public Sub PowerOfMean()
        Using d As New Dialogs(), f As New frmPowerMean()
            f.Show()
            ' SE = 10/√25 = 2, and row i shifts the true mean by i. With the one-tail critical
            ' point 100 + 1.644854 × 2 = 103.2897, the power at 101 is P(Z > 1.1449) = 0.1261349,
            ' and column 3 is 1 − power.
            Calc(f.btnCalc, f.txtMean, "100", f.txtSD, "10", f.txtSize, "25")
            Dim power = {0.05, 0.1261349, 0.259511, 0.4424132, 0.63876, 0.8037649}
            For i = 0 To 5
                Near(100 + i, f.DataGrid1(i, 1))
                Near(power(i), f.DataGrid1(i, 2), 0.0000001)
                Near(1 - power(i), f.DataGrid1(i, 3), 0.0000001)
            Next
            ' A negative shift mirrors the rows below the mean and keeps the same powers.
            Calc(f.btnCalc, f.txtShift, "-1")
            Near(99, f.DataGrid1(1, 1))
            Near(0.1261349, f.DataGrid1(1, 2), 0.0000001)
            ' Two tails split 0.05 between both ends, so the power at 101 drops to 0.0790975.
            Calc(f.btnCalc, f.txtShift, "1", f.txtWhichTail, "2")
            Near(0.05, f.DataGrid1(0, 2), 0.0000001)
            Near(0.0790975, f.DataGrid1(1, 2), 0.0000001)
            Near(0.170075, f.DataGrid1(2, 2), 0.0000001)
            Assert.Empty(d.Messages)
        End Using
    End Sub

    <Fact>
    Public Sub PowerOfProportion()
        Using d As New Dialogs(), f As New frmPowerPropor()
            f.Show()
            ' A shift of 1 is refused because it is not a proportion.
            Calc(f.btnCalc, f.txtMean, ".5", f.txtSize, "100", f.txtShift, "1")
            Assert.Equal({"Shift amount must be a proportion"}, d.Messages)
            ' At 0.55 the SE uses the shifted proportion. The critical 0.5 + 1.644854 × 0.05 =
            ' 0.58224 lies (0.58224 − 0.55)/√(0.55 × 0.45/100) = 0.648 standard errors above,
            ' giving power 0.258459.
            Calc(f.btnCalc, f.txtShift, ".05")
            Dim power = {0.05, 0.258459, 0.641499, 0.92228, 0.99491, 0.999947}
            For i = 0 To 5
                Near(power(i), f.DataGrid1(i, 2), 0.000002)
                Near(1 - power(i), f.DataGrid1(i, 3), 0.000002)
            Next
            Calc(f.btnCalc, f.txtShift, "-.05")
            Near(0.45, f.DataGrid1(1, 1))
            Near(0.258459, f.DataGrid1(1, 2), 0.000002)
            Calc(f.btnCalc, f.txtShift, ".05", f.txtWhichTail, "2")
            Near(0.05, f.DataGrid1(0, 2))
            Near(0.168788, f.DataGrid1(1, 2))
            Near(0.516323, f.DataGrid1(2, 2))
        End Using
    End Sub

    <Fact>
    Public Sub SampleSizeForMean()
        Using d As New Dialogs(), f As New frmSampleSizeMean()
            f.Show()
            Calc(f.btnCalc, f.txtSD, "10")
            Assert.Equal({"You must enter values for the standard deviation and precision."}, d.Messages)
            ' (1.959964 × 10/2)² = 96.04, which is rounded up to 97.
            Calc(f.btnCalc, f.txtPrecision, "2")
            Assert.Equal("97", f.txtSampleSize.Text.Trim())
            f.rbUsePower.Checked = True
            ' ((1.644854 + 0.841621) × 10/5)² = 24.73 rounds up to 25, the figure for a one-tail
            ' test at 0.05 with power 0.8.
            Calc(f.btnCalc, f.txtPower, ".8", f.txtActualMean, "105", f.txtHypoMean, "100")
            Assert.Equal("25", f.txtSampleSize.Text.Trim())
        End Using
    End Sub

    <Fact>
    Public Sub SampleSizeForProportion()
        Using d As New Dialogs(), f As New frmSampleSizeProportion()
            f.Show()
            ' 1.959964² × 0.25/0.1² = 96.04, which is rounded up to 97.
            Calc(f.btnCalc, f.txtPrecision, ".1", f.txtSignificance, ".05")
            Assert.Equal("97", f.txtSampleSize.Text.Trim())
            f.rbUsePower.Checked = True
            ' ((1.644854 × √0.25 + 0.841621 × √0.24)/0.1)² = 152.46 rounds up to 153.
            Calc(f.btnCalc, f.txtPower, ".8", f.txtActualMean, ".6", f.txtHypoMean, ".5")
            Assert.Equal("153", f.txtSampleSize.Text.Trim())
            ' 66.57 rounds up to 67.
            Calc(f.btnCalc, f.txtActualMean, ".65")
            Assert.Equal("67", f.txtSampleSize.Text.Trim())
            Assert.Empty(d.Messages)
        End Using
    End Sub

    <Fact>
    Public Sub DescriptiveOfOneVariable()
        Dim w = Weight.ToArray()
        ' Index 7 holds 66, and marking it missing leaves 19 Weight cases.
        w(7) = MISSING
        WriteDataSet("sample", New DataVar("Score", Score), New DataVar("Weight", w))
        Using d As New Dialogs(), f As New frmDescriptive()
            f.Show()
            ' The first listed variable is Score. Its median averages the 10th and 11th sorted
            ' values: (73 + 76.5)/2 = 74.75.
            f.btnCalc.PerformClick()
            Assert.Equal({"20", "0"}, {f.txtCases.Text, f.txtMissing.Text})
            Near(1518.5, f.txtSum.Text)
            Near(75.925, f.txtMean.Text)
            Near(74.75, f.txtMedian.Text)
            Near(58, f.txtMinimum.Text)
            Near(95, f.txtMaximum.Text)
            Near(37, f.txtRange.Text)
            Near(132.244079, f.txtVariance.Text)
            Near(11.499743, f.txtSD.Text)
            Near(2.571421, f.txtSE.Text)
            f.cmbVariables.SelectedIndex = 1
            f.btnCalc.PerformClick()
            Assert.Equal({"19", "1"}, {f.txtCases.Text, f.txtMissing.Text})
            ' Without 66, the median of the 19 values is the 10th sorted value, 69.9.
            Near(69.021053, f.txtMean.Text)
            Near(69.9, f.txtMedian.Text)
            Near(55.4, f.txtMinimum.Text)
            Near(8.787148, f.txtSD.Text)
            Near(2.01591, f.txtSE.Text)
            f.btnClear.PerformClick()
            Assert.Equal("", f.txtMean.Text)
            Assert.Empty(d.Messages)
        End Using
    End Sub

    <Fact>
    Public Sub DescriptiveLoadChecks()
        Sample()
        ' An empty current file stops the form while it loads.
        CurrentFile = ""
        Using d As New Dialogs(), f As New frmDescriptive()
            f.Show()
            Assert.Equal({"No file is currently open. Use File-Open menu options"}, d.Messages)
        End Using
        ' A header name with no file behind it ends with this message, and the form disposes
        ' itself.
        CurrentFile = "nosuch.hdr"
        Using d As New Dialogs(), f As New frmDescriptive()
            f.Show()
            Assert.Equal("Too many cases/variables for this version", d.Messages.Last())
            Assert.True(f.IsDisposed)
        End Using
    End Sub

    <Fact>
    Public Sub OperatingCharacteristicCurve()
        Using d As New Dialogs(), f As New frmOperatingCharacteristics()
            f.Show()
            ' Each row is 1 − the PowerOfMean power at the same mean: 0.95 at 100 and 1 −
            ' 0.1261349 at 101.
            Calc(f.btnCalc, f.txtMean, "100", f.txtSD, "10", f.txtSize, "25")
            Dim accept = {0.95, 0.8738651, 0.740489, 0.5575868, 0.36124, 0.1962351}
            For i = 0 To 5
                Near(100 + i, f.DataGrid1(i, 1))
                Near(accept(i), f.DataGrid1(i, 2), 0.0000001)
            Next
            ' A shift of −2 steps downward twice as fast, so row 2 is 96, matching the upward 104.
            Calc(f.btnCalc, f.txtShift, "-2")
            Near(96, f.DataGrid1(2, 1))
            Near(0.36124, f.DataGrid1(2, 2), 0.0000001)
            ' Two tails with a step of 2 put row 1 at 102, where acceptance is 0.8299250.
            Calc(f.btnCalc, f.txtShift, "2", f.txtWhichTail, "2")
            Near(0.95, f.DataGrid1(0, 2), 0.0000001)
            Near(0.8299250, f.DataGrid1(1, 2), 0.0000001)
            Near(0.4839947, f.DataGrid1(2, 2), 0.0000001)
            Near(0.1491612, f.DataGrid1(3, 2), 0.0000001)
            ' Emptying the size box alone triggers the message.
            Calc(f.btnCalc, f.txtSize, "")
            Assert.Equal({"You must enter values for Mean, Standard Deviation, and Size"}, d.Messages)
        End Using
    End Sub
End Class
