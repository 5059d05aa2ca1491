' File > Export / Import, Data > Variables > Delete, Statistics > Time Series and Frequency Distributions,
' and the data-layer rules they rest on. Expected values are worked out by hand in the comments.
Public Class TimeSeriesExportFrequencyTests
    ''' <summary>
    ''' Flattens the control tree depth first, each control before its children; c itself is left
    ''' out.
    ''' </summary>
    Private Shared Function AllControls(c As Control) As IEnumerable(Of Control)
        Return c.Controls.Cast(Of Control)().SelectMany(Function(k) {k}.Concat(AllControls(k)))
    End Function

    ''' <summary>Types a path into Mono's file dialog form and presses its Open/Save button (Cancel for Nothing).</summary>
    Private Shared Sub PickFile(w As Form, path As String)
        Dim all = AllControls(w).ToList()
        ' Nothing presses Cancel; a path is typed into the editable combo box, and the first
        ' button whose text contains Open or Save is pressed.
        Dim names = If(path Is Nothing, {"Cancel"}, {"Open", "Save"})
        If path IsNot Nothing Then all.OfType(Of ComboBox)().First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = path
        all.OfType(Of Button)().First(Function(b) names.Any(Function(n) b.Text.Contains(n))).PerformClick()
    End Sub

    Private Shared Function Row(lst As ListBox, i As Integer) As String()
        ' Splits a list line on runs of spaces; for example, "3   60.00000   30.00000" gives three
        ' fields. Rows with no computed value give fewer fields.
        Return lst.Items(i).ToString().Split({" "c}, StringSplitOptions.RemoveEmptyEntries)
    End Function

    Private Shared Function Cells(grid As DataGrid, r As Integer) As String()
        ' Reads the first five columns of row r as text.
        Return Enumerable.Range(0, 5).Select(Function(c) grid(r, c).ToString()).ToArray()
    End Function

    <Fact>
    Public Sub ExportWritesCommaAndTabFiles()
        Dim folder = WriteDataSet("ex", New DataVar("Group", {1, 2}), New DataVar("Score", {72.5, 65}))
        ' Each tuple holds the export type, the target name and the expected lines. Type 1 quotes
        ' each field and ends the line with a comma; type 0 uses tabs and ends with a tab. Values
        ' appear unpadded, for example 72.5 and 65.
        For Each kind In {(1, "ex.csv", {"""Group"",""Score"",", """1"",""72.5"",", """2"",""65"","}),
                          (0, "ex.tsv", {"Group" & vbTab & "Score" & vbTab, "1" & vbTab & "72.5" & vbTab, "2" & vbTab & "65" & vbTab})}
            CurrentExportType = kind.Item1
            Dim target = Path.Combine(folder, kind.Item2)
            ' The save dialog is answered by typing target, so the export goes to a known file.
            Using d As New Dialogs() With {.OnWindow = Sub(w) PickFile(w, target)}, f As New frmExportCSV()
                f.Show()
                Assert.Equal("ex.hdr", f.txtInputFileName.Text)
                f.btnSave.PerformClick()
                Assert.Equal({"CSV file written successfully"}, d.Messages)
            End Using
            Assert.Equal(kind.Item3, File.ReadAllLines(target))
        Next
    End Sub

    <Fact>
    Public Sub ExportWritesEveryRecordWhenVariable0HasAMissingValue()
        ' Group's second case is missing; the file still has a header plus three rows, and the
        ' last row is "3","6".
        Dim folder = WriteDataSet("em", New DataVar("Group", {1, MISSING, 3}), New DataVar("Score", {4, 5, 6}))
        CurrentExportType = 1
        Dim target = Path.Combine(folder, "em.csv")
        Using d As New Dialogs() With {.OnWindow = Sub(w) PickFile(w, target)}, f As New frmExportCSV()
            f.Show()
            f.btnSave.PerformClick()
        End Using
        Dim lines = File.ReadAllLines(target)
        Assert.Equal(4, lines.Length)
        Assert.Equal("""3"",""6"",", lines(3))
    End Sub

    <Fact>
    Public Sub ExportWritesRowsToTheLongestVariable()
        ' Comma: variable 0 has 7 records, the others 5; tab: variable 0 has 5, the others 7.
        Dim a = {1.0, 2, 3, 4, 5, 6, 7}, b = {1.0, 2, 3, 4, 5}
        ' Eight lines means a header plus seven rows. In the comma case, row 7 has only A's 7,
        ' followed by two empty quoted fields; in the tab case, the first field of row 7 is empty
        ' and B and C give 7.
        For Each kind In {(1, "ul.csv", a, b, """7"","""","""","), (0, "ul.tsv", b, a, vbTab & "7" & vbTab & "7" & vbTab)}
            Dim folder = WriteDataSet("ul", New DataVar("A", kind.Item3), New DataVar("B", kind.Item4), New DataVar("C", kind.Item4))
            CurrentExportType = kind.Item1
            Dim target = Path.Combine(folder, kind.Item2)
            Using d As New Dialogs() With {.OnWindow = Sub(w) PickFile(w, target)}, f As New frmExportCSV()
                f.Show()
                f.btnSave.PerformClick()
                Assert.Equal({"CSV file written successfully"}, d.Messages)
            End Using
            Dim lines = File.ReadAllLines(target)
            Assert.Equal(8, lines.Length)
            Assert.Equal(kind.Item5, lines(7))
        Next
    End Sub

    <Fact>
    Public Sub ImportTabEndsAtTheTrialMessage()
        WriteDataSet("it", New DataVar("Score", {1}))
        ' Showing the form is enough: it shows the refusal and disposes itself.
        Using d As New Dialogs(), f As New frmImportTabSeparatedVariables()
            f.Show()
            Assert.Equal({"Trial version cannot import files."}, d.Messages)
            Assert.True(f.IsDisposed)
        End Using
    End Sub

    <Fact>
    Public Sub DeleteVariableEndsAtTheTrialMessage()
        WriteDataSet("dv", New DataVar("Score", {1}), New DataVar("Weight", {2}))
        Using d As New Dialogs(), f As New frmDeleteVariable()
            f.Show()
            Assert.Equal({"You cannot delete variables with trial version."}, d.Messages)
            Assert.True(f.IsDisposed)
        End Using
    End Sub

    <Fact>
    Public Sub MovingAverageListsAndChartsTheTrailingMean()
        ' Term 3 over 10, 20, 60, 30, 40: (10+20+60)/3 = 30, (20+60+30)/3 = 36.66667, (60+30+40)/3 = 43.33333.
        WriteDataSet("ma", New DataVar("Id", {1}), New DataVar("Sales", {10, 20, 60, 30, 40}))
        Using d As New Dialogs(), f As New frmMovingAverage()
            ' No term is typed, so the form's default of 3 applies, as the chart title shows.
            f.Show()
            f.cmbVariables.SelectedIndex = 1
            f.btnCalc.PerformClick()
            Assert.Empty(d.Messages)
            ' Case 2 has no 3-term average yet, so its row has two fields; case 3 is the first
            ' with a value, 30.
            Assert.Equal({"2", "20.00000"}, Row(f.lstMovingAve, 1))
            Assert.Equal({"3", "60.00000", "30.00000"}, Row(f.lstMovingAve, 2))
            Assert.Equal({"5", "40.00000", "43.33333"}, Row(f.lstMovingAve, 4))
            Assert.Equal("3-Term Moving Average", f.Pesgo1.PeString.MainTitle)
            ' The chart's second series, at index 3, holds case 4's average of (20+60+30)/3.
            Assert.Equal(36.66667, f.Pesgo1.PeData.Yii(1, 3), 4)
        End Using
    End Sub

    <Fact>
    Public Sub MovingAverageRejectsBadTerms()
        WriteDataSet("mb", New DataVar("Sales", {10, 20, 60, 30, 40}))
        Using d As New Dialogs(), f As New frmMovingAverage()
            f.Show()
            ' The inputs in order: "" is not a positive integer; 5 equals the five cases; 0
            ' reaches the general failure message.
            For Each t In {"", "5", "0"}
                f.txtTerm.Text = t
                f.btnCalc.PerformClick()
            Next
            Assert.Equal({"Enter a positive integer for term.", "Term cannot equal or exceed number of cases",
                          "Could not calculate moving average."}, d.Messages)
        End Using
    End Sub

    <Fact>
    Public Sub ExponentialSmoothingGivesForecastsAndMse()
        ' Alpha .5 over 10, 20, 30: S = 10, 10, 15; MSE = ((20-10)^2 + (30-15)^2) / 2 = 162.5.
        WriteDataSet("es", New DataVar("Sales", {10, 20, 30}))
        Using d As New Dialogs(), f As New frmExpoSmooth()
            f.Show()
            ' "" asks for a factor, "1" is rejected as out of range, and only ".5" calculates, so
            ' two messages are expected.
            For Each a In {"", "1", ".5"}
                f.txtSmooth.Text = a
                f.btnCalc.PerformClick()
            Next
            Assert.Equal({"Enter a smoothing factor.", "Must be between 0 and 1"}, d.Messages)
            ' Case 3 shows value 30 with smoothed 15 = .5·20 + .5·10.
            Assert.Equal({"3", "30.00000", "15.00000"}, Row(f.lstMovingAve, 2))
            Assert.Equal("162.50000", f.txtMSE.Text)
            ' The chart pairs each case with the smoothed value its list row shows.
            Assert.Equal(15.0, f.Pesgo1.PeData.Yii(1, 2), 6)
        End Using
    End Sub

    <Fact>
    Public Sub ExponentialSmoothingHeadsTheListWithTheChosenVariable()
        WriteDataSet("eh", New DataVar("Id", {1, 2}), New DataVar("Sales", {10, 20, 30}))
        Using d As New Dialogs(), f As New frmExpoSmooth()
            f.Show()
            ' Index 1 picks Sales, so the list header shows the chosen variable and not variable
            ' 0.
            f.cmbVariables.SelectedIndex = 1
            f.txtSmooth.Text = ".5"
            f.btnCalc.PerformClick()
            Assert.Equal("Sales", f.lblVariable.Text)
        End Using
    End Sub

    ' Quarterly sales round((100+2t)*index(t mod 4), 1), indexes .9, 1.05, 1.15, .9, so adjusted = 100+2t.
    ' Case 3: CMA = ((90+107.1+119.6+95.4)/4 + (107.1+119.6+95.4+97.2)/4)/2 = 103.925, ratio 119.6/103.925 = 1.150830.
    Private Shared ReadOnly Sales As Double() = {90, 107.1, 119.6, 95.4, 97.2, 115.5, 128.8, 102.6}

    <Fact>
    Public Sub DeseasonalizeWithIndexesFromAFile()
        WriteDataSet("ds", New DataVar("Sales", Sales))
        AddDataSet("qindex", New DataVar("QIndex", {0.9, 1.05, 1.15, 0.9}))
        ' The first file dialog is cancelled and the second picks qindex.hdr, one answer for each
        ' form below.
        Dim picks As New Queue(Of String)({Nothing, Path.Combine(DataPath.TrimEnd("\"c), "qindex.hdr")})
        Using d As New Dialogs() With {.OnWindow = Sub(w) PickFile(w, picks.Dequeue())}, c As New frmDeseason(), f As New frmDeseason()
            c.Show()
            c.rbFile.Checked = True ' cancelled: nothing is read and the open file stays
            Assert.Equal({"ds.hdr", ""}, {CurrentFile, c.txt1.Text})
            f.Show()
            f.rbFile.Checked = True
            ' Reading the index file fills the four quarterly boxes and shows its name, while the
            ' open file stays ds.hdr.
            Assert.Equal({"0.9", "1.05", "1.15", "0.9"}, {f.txt1.Text, f.txt2.Text, f.txt3.Text, f.txt4.Text})
            Assert.Equal("qindex.hdr", f.txtIndexesFile.Text)
            Assert.Equal("ds.hdr", CurrentFile)
            f.btnCalc.PerformClick()
            Assert.Empty(d.Messages)
            ' Case 2 has no centred average, so its row has four fields: value, index, and
            ' 107.1/1.05 = 102.
            Assert.Equal({"2", "107.10000", "1.050000", "102.000000"}, Row(f.lstResults, 1))
            Assert.Equal({"3", "119.60000", "103.925000", "1.150830", "1.150000", "104.000000"}, Row(f.lstResults, 2))
            ' Case 6: the averages of cases 3–6 and 4–7 are 109.225 and 111.025, which centre to
            ' 110.125; 115.5/110.125 = 1.048808 and 115.5/1.05 = 110.
            Assert.Equal({"6", "115.50000", "110.125000", "1.048808", "1.050000", "110.000000"}, Row(f.lstResults, 5))
            ' Case 8 deseasonalized: 102.6/.9 = 114.
            Assert.Equal(114.0, f.Pesgo1.PeData.Yii(1, 7), 6)
        End Using
    End Sub

    <Fact>
    Public Sub DeseasonalizeKeepsTheIndexesWhenAnIndexFileIsRefused()
        Dim folder = WriteDataSet("dr", New DataVar("Sales", Sales))
        AddDataSet("qindex", New DataVar("QIndex", {0.9, 1.05, 1.15, 0.9}))
        AddDataSet("three", New DataVar("QIndex", {1, 1, 1}))
        ' The file dialog's window is shown again for the second file, so each pick has its own Dialogs.
        Using f As New frmDeseason()
            Using d As New Dialogs() With {.OnWindow = Sub(w) PickFile(w, Path.Combine(folder, "qindex.hdr"))}
                f.Show()
                f.rbFile.Checked = True
            End Using
            Using d As New Dialogs() With {.OnWindow = Sub(w) PickFile(w, Path.Combine(folder, "three.hdr"))}
                ' Switching to manual and back to file opens the file dialog again; three.hdr has
                ' three cases and is refused.
                f.rbManual.Checked = True
                f.rbFile.Checked = True
                Assert.Equal({"The index file must contain one variable with either 4 or 12 cases."}, d.Messages)
                Assert.Equal("qindex.hdr", f.txtIndexesFile.Text)
                f.btnCalc.PerformClick()
                ' The refused file leaves qindex's indexes in place, so case 3 gives the same row
                ' as before.
                Assert.Equal({"3", "119.60000", "103.925000", "1.150830", "1.150000", "104.000000"}, Row(f.lstResults, 2))
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub DeseasonalizeWithTypedIndexesQuarterlyAndMonthly()
        ' Monthly: Trend = 1..24 with all indexes 1; a centred 12-term average of a straight line is the line itself.
        WriteDataSet("dt", New DataVar("Sales", Sales), New DataVar("Trend", Enumerable.Range(1, 24).Select(Function(v) CDbl(v)).ToArray()))
        Using d As New Dialogs(), f As New frmDeseason()
            f.Show()
            ' No indexes are typed or read yet, so Calculate stops with a message.
            f.btnCalc.PerformClick()
            Assert.Equal({"Indexes missing. Enter manually or from file."}, d.Messages)
            f.txt1.Text = ".9" : f.txt2.Text = "1.05" : f.txt3.Text = "1.15" : f.txt4.Text = ".9"
            f.btnCalc.PerformClick()
            Assert.Equal({"3", "119.60000", "103.925000", "1.150830", "1.150000", "104.000000"}, Row(f.lstResults, 2))
            ' Case 8 lacks a centred average: 102.6/.9 = 114.
            Assert.Equal({"8", "102.60000", ".900000", "114.000000"}, Row(f.lstResults, 7))
            f.cmbVariables.SelectedIndex = 1
            f.rbAnnual.Checked = True
            For Each t In {f.txt1, f.txt2, f.txt3, f.txt4, f.txt5, f.txt6, f.txt7, f.txt8, f.txt9, f.txt10, f.txt11, f.txt12}
                t.Text = "1"
            Next
            f.btnCalc.PerformClick()
            Assert.Equal(1, d.Messages.Count)
            ' With 12 terms, cases 1–6 and 19–24 have no centred average; case 7 is the first row
            ' with one and case 18 the last.
            Assert.Equal({"6", "6.00000", "1.000000", "6.000000"}, Row(f.lstResults, 5))
            Assert.Equal({"7", "7.00000", "7.000000", "1.000000", "1.000000", "7.000000"}, Row(f.lstResults, 6))
            Assert.Equal({"18", "18.00000", "18.000000", "1.000000", "1.000000", "18.000000"}, Row(f.lstResults, 17))
            Assert.Equal({"19", "19.00000", "1.000000", "19.000000"}, Row(f.lstResults, 18))
            ' A Calculate that fails after clearing the list leaves Print with an empty list.
            f.txtPeriod.Text = "x"
            f.btnCalc.PerformClick()
            d.OnWindow = Sub(w) w.DialogResult = DialogResult.Cancel
            f.btnPrint.PerformClick()
            Assert.Equal(2, d.Messages.Count)
        End Using
    End Sub

    <Fact>
    Public Sub FrequencyByValueLeavesTheMissingCaseOut()
        ' Present values 3, 1, 3, 2, 3 (one missing): 1 and 2 are 20% each, 3 is 60%.
        WriteDataSet("fv", New DataVar("Id", {1}), New DataVar("Score", {3, 1, 3, MISSING, 2, 3}))
        Using d As New Dialogs(), f As New frmFDistValue()
            f.Show()
            f.cmbVariables.SelectedIndex = 1
            f.btnCalc.PerformClick()
            Assert.Empty(d.Messages)
            ' Three distinct present values give three rows; the missing case forms no row.
            Assert.Equal(3, RowCount(f.DataGrid1))
            Assert.Equal({"1", "1", "20.0000000", "1", "20.0000000"}, Cells(f.DataGrid1, 0))
            ' Value 3 occurs 3 times of 5, which is 60%, and its cumulative count 5 is 100%.
            Assert.Equal({"3", "3", "60.0000000", "5", "100.0000000"}, Cells(f.DataGrid1, 2))
            Assert.Equal(3.0F, f.Pe3d01.PeData.Y(0, 2))
        End Using
    End Sub

    <Fact>
    Public Sub FrequencyByIntervalLeavesTheMissingCaseOutAndShowsEmptyIntervals()
        ' Present values 1, 2, 7, 8, 9 in intervals of 2 from 0: counts 1, 1, 0, 1, 2 of 5.
        WriteDataSet("fi", New DataVar("Score", {1, 2, 7, MISSING, 8, 9}))
        Using d As New Dialogs(), f As New frmFDistInterval()
            f.Show()
            f.txtStart.Text = "0" : f.txtEnd.Text = "10" : f.txtInterval.Text = "2"
            f.btnCalc.PerformClick()
            Assert.Empty(d.Messages)
            ' Start 0, end 10 and width 2 give five intervals. Each interval includes its lower
            ' bound, so 2 falls in the second interval and 8 and 9 in the last.
            Assert.Equal(5, RowCount(f.DataGrid1))
            Assert.Equal({"1", "20.0000", "1", "20.0000"}, Cells(f.DataGrid1, 0).Skip(1))
            ' The third interval is empty: 0 cases, with a cumulative count of 2 of 5, 40%.
            Assert.Equal({"0", ".0000", "2", "40.0000"}, Cells(f.DataGrid1, 2).Skip(1))
            Assert.Equal({"2", "40.0000", "5", "100.0000"}, Cells(f.DataGrid1, 4).Skip(1))
            ' The chart's third point has X 3 and Y 0, the empty interval.
            Assert.Equal({3.0F, 0.0F}, {f.Pe3d01.PeData.X(0, 2), f.Pe3d01.PeData.Y(0, 2)})
        End Using
    End Sub

    <Fact>
    Public Sub FrequencyByIntervalChecksItsInput()
        WriteDataSet("fe", New DataVar("Score", {1, 2}))
        Using d As New Dialogs(), f As New frmFDistInterval()
            f.Show()
            ' All three boxes are empty, so Calculate refuses before reading any data.
            f.btnCalc.PerformClick()
            Assert.Equal({"Must supply values for Start, End, and Interval"}, d.Messages)
        End Using
        ' With no open file, the form shows a message when shown and disposes itself.
        CurrentFile = ""
        Using d As New Dialogs(), f As New frmFDistInterval()
            f.Show()
            Assert.Equal(1, d.Messages.Count)
            Assert.StartsWith("No file is currently open.", d.Messages(0))
            Assert.True(f.IsDisposed)
        End Using
    End Sub

    <Fact>
    Public Sub HeaderMeanAndSdCountOnlyPresentValues()
        ' 60, 70, 80 present and one missing: mean 70, sd = sqrt(200 / 2) = 10.
        WriteDataSet("hm", New DataVar("Weight", {60, 70, MISSING, 80}))
        Dim h As New clsFileHeader
        h.ReadHeaderFile(CurrentFile)
        Assert.Equal(70.0, h.GetMean(0), 10)
        ' The sd uses n−1 over present values only: squared deviations 100+0+100 = 200, divided by
        ' 2 is 100, and its root is 10.
        Assert.Equal(10.0, h.GetSD(0), 10)
    End Sub

    <Fact>
    Public Sub DataCasesUseEachVariablesDigits()
        ' B's header stores 6 digits, so its cell shows 0.123456 in full; A keeps DataVar's
        ' default.
        WriteDataSet("dg", New DataVar("A", {1.5}), New DataVar("B", {0.123456}) With {.Digits = 6})
        Using d As New Dialogs(), f As New frmData()
            f.Show()
            Assert.Equal("1.5000", f.DataGrid1(0, 0).ToString().Trim())
            Assert.Equal("0.123456", f.DataGrid1(0, 1).ToString().Trim())
        End Using
    End Sub
End Class
