' Runs a two-way analysis of variance in which each selected variable is a column and each
' distinct value of a chosen control variable forms a row group, with every complete record
' counted as one replicate in its group. On load the form reads the file header, opens the data
' file, lists the variable names and builds the grid's table; the list buttons move names between
' the available list, the selected list and the control box. The calculate handler makes one pass
' over the records to build group, cell and column totals, then derives sums of squares, degrees
' of freedom, mean squares, F values and probabilities into Answers. It then shows Bartlett's
' statistic, LSD and Tukey and fills the post hoc grid. The fields hold, ColMeans and MyDataTable
' carry results from the calculation into FillTable and printing, so Print reports the last
' Calculate.
Option Strict On
Option Explicit On 

Imports System.Math

Public Class frmTwowayAnovaControl
    Inherits System.Windows.Forms.Form
    'Two way Anova where Replication is added
    Dim ElementsUsed As Integer
    Dim ADFlag As Integer
    Dim RDigits As Integer
    Dim mCases As Integer
    ''' <summary>
    ''' Filled by ReadHeaderFile in Load and passed to MyData's constructor, so the header and data
    ''' reader share one instance; it supplies names, TotalCases and CaseCount.
    ''' </summary>
    Dim MyHeader As New clsFileHeader
    ''' <summary>
    ''' The table name "FileData" must match the name given to SetDataBinding and the table style's
    ''' MappingName in InitGrid.
    ''' </summary>
    Dim MyDataTable As New Data.DataTable("FileData")
    Dim MyDataset As Data.DataSet
    Dim VarData As New Globals.VariableData
    Dim MyData As New clsFileData(MyHeader)
    ''' <summary>
    ''' Header index of each selected variable, in lstSelected order, filled by SetupVariableIndexes
    ''' and used to read each measurement.
    ''' </summary>
    Dim VariableIndexes() As Integer
    ''' <summary>
    ''' Scratch records of four slots during setup; after the record pass it is resized to four
    ''' slots per group: control value, mean, 0, standard deviation.
    ''' </summary>
    Dim means() As Double, ThisData() As Double
    Dim Answers() As Double
    ''' <summary>
    ''' RowSums(g, c) is the cell total for group g and column c, with columns counted from 1.
    ''' </summary>
    Dim RowSums(,) As Double
    ''' <summary>
    ''' Four slots per group: control value, sum (later the mean), 0, and sum of squares (later the
    ''' standard deviation).
    ''' </summary>
    Dim temp() As Double
    Dim AnovaHandles() As Double
    ''' <summary>
    ''' In ColAdjust, slot c (1 to N) holds column c's sum and slot c*N+1 its sum of squares, later
    ''' its standard deviation; with N = 3 the sums sit at 1 to 3 and the squares at 4, 7 and 10, so
    ''' the two ranges never overlap. ColMeans is sorted by FillTable in four-slot records.
    ''' </summary>
    Dim RowMeans() As Double, ColMeans() As Double, ColAdjust() As Double, ColSquares() As Double
    Dim CalcDist As Globals.Distribution
    ''' <summary>
    ''' One entry per distinct control value: the value, the sum of every measurement in its rows,
    ''' and its row count.
    ''' </summary>
    Dim RepAdjust() As Globals.Group
    ''' <summary>
    ''' One entry per selected variable (header index, mean, standard deviation), sorted ascending
    ''' by mean; FillTable lists grid rows in this order.
    ''' </summary>
    Dim hold() As Globals.Summary
    Const COL_MEANS As Integer = 0
    Const ROW_MEANS As Integer = 1
    Const INTER_MEANS As Integer = 2

    ''' <summary>
    ''' Validates the selection, resolves header indexes, accumulates totals in one pass over the
    ''' records, then derives and shows the ANOVA table and the post hoc results.
    ''' </summary>
    Private Sub btnCalc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCalc.Click
        'determine no. of Cases - assume all variables have same cases
        'could use highest value obtained by adding all fields
        'or find missing values and adjust afterward
        Dim Cases As Integer
        Dim j, k, ch As Integer
        Dim Total As Double, ColumnTerm As Double, overall As Double
        Dim n As Integer
        Dim Temp1 As Double
        Dim CellTerm As Double
        Dim colSD As Double, r_ssq As Double, sw As Double, var As Double
        Dim result As Boolean
        Dim temp_num As Double
        Dim locate As Integer
        Dim t As Globals.Summary
        Dim val_col As Integer
        Dim RawSumSq As Double
        Dim idx, ithis, r_index As Integer
        Dim r_adjust As Double
        Dim rowsUsed, answerElements As Integer
        Dim PooledVar, SumLogVar As Double

        Try
            Globals.NumberSelected = lstSelected.Items.Count
            ' At least two columns are needed so the column degrees of freedom, NumberSelected -
            ' 1, is at least one.
            If NumberSelected < 2 Then
                MessageBox.Show("You must select more than one variable")
                Exit Sub
            End If
            If txtControlVariable.Text.Length = 0 Then
                MessageBox.Show("You must select a control variable")
                txtControlVariable.Focus()
                Exit Sub
            End If

            ' ReDim without Preserve zeroes each array, so every click starts its sums from zero.
            ReDim means(NumberSelected * 4)
            ReDim ColMeans(NumberSelected * 4)
            ReDim ColSquares(NumberSelected + 1), VariableIndexes(NumberSelected)


            'col setup
            SetupVariableIndexes(locate, means, NumberSelected, VariableIndexes)
            ' FindControlIndex replaces locate with the control variable's CaseCount (missing
            ' records included), discarding the maximum SetupVariableIndexes found, so it must run
            ' second; the row loop below uses that value.
            val_col = FindControlIndex(locate, means, VariableIndexes)


            ' The sizes come from locate, the control's record count; ColAdjust needs (N+1)^2+2
            ' slots to hold the highest square slot, N*N+1.
            ReDim RowMeans((locate + 1) * 4), _
            ColAdjust((NumberSelected + 1) * (NumberSelected + 1) + 2), _
            ThisData(locate + 1)
            ' A group needs at least one record, so there can be no more groups than locate
            ' records.
            ReDim RepAdjust(NumberSelected * locate)
            ReDim RepAdjust(NumberSelected * locate)
            ' First index is the group, second the column from 1 to N.
            ReDim RowSums(locate, NumberSelected * locate)
            ReDim temp((locate + 1) * 4)

            'Initialize variables
            j = 0
            k = 0
            Temp1 = 0.0#
            Total = 0.0#
            sw = 0.0#
            'input the data
            'compute row totals - if missing value, set values to 1e-308 - ignore row & also adjust block counts
            For b As Integer = 0 To locate - 1
                r_ssq = 0.0#
                ' A missing control value or measurement skips the whole row before it is counted
                ' in Cases or joins any group.
                r_adjust = MyData.ReadOneValue(val_col, b, EXCLUDEMISSINGDATA)
                For ithis = 1 To NumberSelected
                    If MyData.ReadOneValue(VariableIndexes(ithis - 1), b, EXCLUDEMISSINGDATA) = MISSING Then r_adjust = MISSING
                Next
                If r_adjust = MISSING Then
                    Continue For
                End If
                Cases = Cases + 1
                ' Linear search for a group with this exact control value; when none matches the
                ' loop ends with idx = k. For control values 5, 7, 5 the first row opens group 0,
                ' the second group 1, and the third finds idx = 0.
                For idx = 0 To k - 1
                    If RepAdjust(idx).val = r_adjust Then
                        Exit For
                    End If
                Next
                ' A new group is opened in the next free slot, recording its control value in temp
                ' and starting its sum and count at zero.
                If idx = k Then
                    RepAdjust(idx).val = r_adjust
                    temp(idx * 4) = r_adjust
                    RepAdjust(idx).sum = 0.0#
                    RepAdjust(idx).count = 0
                    k += 1
                End If
                ' Each measurement feeds five totals: group sum, cell sum, the raw sum of squares
                ' of all values, and its column's sum and sum of squares.
                For ithis = 1 To NumberSelected
                    r_index = VariableIndexes(ithis - 1)
                    r_adjust = MyData.ReadOneValue(r_index, b, EXCLUDEMISSINGDATA)
                    RepAdjust(idx).sum += r_adjust
                    RowSums(idx, ithis) += r_adjust
                    RawSumSq += r_adjust * r_adjust
                    ColAdjust(ithis) += r_adjust
                    ColAdjust(ithis * NumberSelected + 1) += r_adjust * r_adjust
                    temp(idx * 4 + 1) += r_adjust               'sum
                    temp(idx * 4 + 2) = 0                     'sum of squares
                    temp(idx * 4 + 3) += r_adjust * r_adjust     'sum
                Next
                ' count counts records, not values; each record adds NumberSelected values, so a
                ' group holds count * NumberSelected values.
                RepAdjust(idx).count += 1
            Next
            rowsUsed = k 'rows available
            ' Converts each group's sum and sum of squares into a mean and sample standard
            ' deviation over count * N values; the standard deviation must be found before the sum
            ' is divided into a mean. With 2 rows, N = 3 and values 1 to 6: 91 - 21*21/6 = 17.5,
            ' divided by 5 gives 3.5, root 1.8708, mean 3.5. Since N is at least 2, the divisor
            ' count * N - 1 is at least 1.
            For j = 0 To k - 1
                idx = j * 4
                temp(idx + 3) = temp(idx + 3) - (temp(idx + 1) * temp(idx + 1) / (RepAdjust(j).count * NumberSelected))
                temp(idx + 3) /= (RepAdjust(j).count * NumberSelected) - 1
                temp(idx + 3) = Sqrt(temp(idx + 3))
                temp(idx + 1) /= (RepAdjust(j).count * NumberSelected)
            Next
            'compute Sum of squares
            For b As Integer = 0 To k - 1
                overall += RepAdjust(b).sum
                For ithis = 1 To NumberSelected
                    ' CellTerm is the sum of squared cell totals over each group's row count; it is
                    ' used only in the interaction term.
                    CellTerm += (RowSums(b, ithis) * RowSums(b, ithis)) / RepAdjust(b).count
                Next
                sw += (RepAdjust(b).sum * RepAdjust(b).sum) / (RepAdjust(b).count * NumberSelected)
            Next
            ' Every column holds Cases values, so ColumnTerm adds each column total squared over
            ' Cases. ComputeStdDev returns the column's standard deviation in colSD, which then
            ' overwrites the sum-of-squares slot so hold can read it.
            For ithis = 1 To NumberSelected
                ColumnTerm += (ColAdjust(ithis) * ColAdjust(ithis)) / Cases
                ch = ComputeStdDev(ColAdjust(ithis * NumberSelected + 1), ColAdjust(ithis), Cases, colSD, var)
                ColAdjust(ithis * NumberSelected + 1) = colSD
                ' pooled variance and summed log variances for Bartlett's test of the columns
                PooledVar += colSD * colSD / NumberSelected
                SumLogVar += Log(colSD * colSD)
            Next

            ' The group count as a Double, used for the row, interaction and error degrees of
            ' freedom.
            temp_num = k
            answerElements = LAST_ONE_COMPLEX + k
            ' The named result slots are indexed by shared constants; from LAST_ONE_COMPLEX on,
            ' Answers also holds three slots per variable, written below.
            ReDim Answers(LAST_ONE_COMPLEX + (k * (answerElements + 1) * 4))
            ReDim means(k * 4)
            ReDim hold(NumberSelected - 1)
            idx = LAST_ONE_COMPLEX

            For ithis = 0 To NumberSelected - 1
                hold(ithis).Who = VariableIndexes(ithis)
                ' The mean divides the column sum by Cases, the count of rows used.
                hold(ithis).Mean = ColAdjust(ithis + 1) / Cases
                hold(ithis).SD = ColAdjust((ithis + 1) * NumberSelected + 1)
            Next

            ' Exchange sort into ascending mean order: pass ithis compares its position with each
            ' later one and swaps when larger. Means 5, 3, 4 become 3, 5, 4 and then 3, 4, 5.
            For ithis = 0 To NumberSelected - 1
                For j = ithis To NumberSelected - 2
                    If hold(ithis).Mean > hold(j + 1).Mean Then
                        t = hold(j + 1)
                        hold(j + 1) = hold(ithis)
                        hold(ithis) = t
                    End If
                Next
            Next
            idx = 0
            ch = 20
            idx = LAST_ONE_COMPLEX
            ' Writes header index, mean and standard deviation of each variable in sorted order
            ' from LAST_ONE_COMPLEX onward, before Answers is passed to ComputeTables2c.
            For ithis = 0 To NumberSelected - 1
                Answers(idx + ithis * 3) = hold(ithis).Who
                Answers(idx + (ithis * 3) + 1) = hold(ithis).Mean
                Answers(idx + (ithis * 3) + 2) = hold(ithis).SD
            Next

            ' Copies each group's four temp slots into means: control value, mean, 0, standard
            ' deviation.
            For ithis = 0 To k - 1
                idx = ithis * 4
                means(idx) = temp(ithis * 4)
                means(idx + 1) = temp(ithis * 4 + 1)
                means(idx + 2) = temp(ithis * 4 + 2)
                means(idx + 3) = temp(ithis * 4 + 3)
            Next

            j = k
            ' n counts the rows used times NumberSelected values.
            n = Cases * NumberSelected
            'row significance tests are all tested against same error
            'col significance tests are all tested against same error

            Answers(SUM_SQUARE_TOTAL) = RawSumSq - (overall * overall) / n      'SSQT
            ' Each sum of squares subtracts the correction overall²/n from its raw term. With N =
            ' 2 and groups A rows (1,2),(3,4) and B rows (5,6),(7,8): n = 8, correction 162, total
            ' 204 - 162 = 42, columns 164 - 162 = 2, rows 194 - 162 = 32.
            Answers(SUM_SQUARE_COLUMN) = ColumnTerm - (overall * overall) / n 'SSQ treat
            Answers(SUM_SQUARE_ROW) = sw - (overall * overall) / n        'SSQ row
            'compute interaction SSQs
            Answers(SUM_SQUARE_INTER) = CellTerm - ColumnTerm - sw + (overall * overall) / n
            Answers(SUM_SQUARE_ERROR) = Answers(SUM_SQUARE_TOTAL) - Answers(SUM_SQUARE_ROW) - Answers(SUM_SQUARE_COLUMN) - Answers(SUM_SQUARE_INTER)   'Serr
            ' Row degrees of freedom is the number of distinct control values less one.
            Answers(DOF_ROW_MEAN) = temp_num - 1
            Answers(DOF_COL_MEAN) = NumberSelected - 1
            Answers(DOF_INTER_MEAN) = (temp_num - 1) * (NumberSelected - 1)
            ' Error df is NumberSelected * (Cases - groups). With 3 variables, 12 rows and 4
            ' groups the df are columns 2, rows 3, interaction 6 and error 3 * 8 = 24, which sum
            ' to the total of 35.
            Answers(DOF_ERROR) = (NumberSelected * (Cases - temp_num))            'dof error
            Answers(DOF_TOTAL) = (NumberSelected * Cases) - 1   'SD total = n-1
            ' These are Double divisions, so a zero degrees of freedom, as with a single group,
            ' gives Infinity or NaN rather than raising an exception.
            Answers(MEAN_SQ_ROW) = Answers(SUM_SQUARE_ROW) / Answers(DOF_ROW_MEAN)
            Answers(MEAN_SQ_COL) = Answers(SUM_SQUARE_COLUMN) / Answers(DOF_COL_MEAN)              'MSQ treatments
            'compute interaction MSQ
            Answers(MEAN_SQ_INTER) = Answers(SUM_SQUARE_INTER) / Answers(DOF_INTER_MEAN)
            Answers(MEAN_SQ_ERROR) = Answers(SUM_SQUARE_ERROR) / Answers(DOF_ERROR)              'MSQ error
            ' All three F values share the error mean square; in the example above columns give 2
            ' / 1 over 8 / 4, so F = 1. CalcDist is reused, so each test sets DF1, DF2 and Stat
            ' before its call and reads Prob1 after it.
            Answers(F_STAT) = Answers(MEAN_SQ_COL) / Answers(MEAN_SQ_ERROR)              'F value
            CalcDist.DF1 = CLng(Answers(DOF_COL_MEAN))               'dof treatments
            CalcDist.DF2 = CLng(Answers(DOF_ERROR))
            CalcDist.Stat = Answers(F_STAT)
            result = F_Distribution(CalcDist)
            Answers(PROB) = CalcDist.Prob1

            'compute block f
            Answers(F_STAT_ROW) = Answers(MEAN_SQ_ROW) / Answers(MEAN_SQ_ERROR)
            CalcDist.DF1 = CLng(Answers(DOF_ROW_MEAN))              'dof rows
            CalcDist.DF2 = CLng(Answers(DOF_ERROR))
            CalcDist.Stat = Answers(F_STAT_ROW)
            result = F_Distribution(CalcDist)
            Answers(ROW_PROB) = CalcDist.Prob1

            'compute interaction f
            Answers(F_STAT_INTER) = Answers(MEAN_SQ_INTER) / Answers(MEAN_SQ_ERROR)
            CalcDist.DF1 = CLng(Answers(DOF_INTER_MEAN))       'dof treatments X rows
            CalcDist.DF2 = CLng(Answers(DOF_ERROR))
            CalcDist.Stat = Answers(F_STAT_INTER)
            result = F_Distribution(CalcDist)
            Answers(INTER_PROB) = CalcDist.Prob1

            ' result comes only from the last F_Distribution call, the interaction test, and all
            ' text boxes are filled only when it is True.
            If result = True Then
                txtTreatmentSS.Text = FormatANumber(4, Answers(SUM_SQUARE_COLUMN))
                txtBlockSS.Text = FormatANumber(4, Answers(SUM_SQUARE_ROW))
                txtInteractionSS.Text = FormatANumber(4, Answers(SUM_SQUARE_INTER))
                txtErrorSS.Text = FormatANumber(4, Answers(SUM_SQUARE_ERROR))
                txtTotalSS.Text = FormatANumber(4, Answers(SUM_SQUARE_TOTAL))
                txtTreatmentDOF.Text = FormatANumber(0, Answers(DOF_COL_MEAN))
                txtBlockDOF.Text = FormatANumber(0, Answers(DOF_ROW_MEAN))
                txtInteractionDOF.Text = FormatANumber(0, Answers(DOF_INTER_MEAN))
                txtErrorDOF.Text = FormatANumber(0, Answers(DOF_ERROR))
                txtTotalDOF.Text = FormatANumber(0, Answers(DOF_TOTAL))
                txtTreatmentMS.Text = FormatANumber(4, Answers(MEAN_SQ_COL))
                txtBlockMS.Text = FormatANumber(4, Answers(MEAN_SQ_ROW))
                txtInteractionMS.Text = FormatANumber(4, Answers(MEAN_SQ_INTER))
                txtErrorMS.Text = FormatANumber(4, Answers(MEAN_SQ_ERROR))
                txtF.Text = FormatANumber(6, Answers(F_STAT))
                txtInteractionF.Text = FormatANumber(4, Answers(F_STAT_INTER))
                txtBlockF.Text = FormatANumber(4, Answers(F_STAT_ROW))
                txtProb.Text = FormatANumber(8, Answers(PROB))
                txtBlockProb.Text = FormatANumber(8, Answers(ROW_PROB))
                txtInteractionProb.Text = FormatANumber(4, Answers(INTER_PROB))
                ' Bartlett's statistic for N columns, each with Cases - 1 degrees of freedom; with
                ' equal degrees of freedom the usual correction reduces to 1 + (N+1) /
                ' (3N(Cases-1)).
                txtBartlett.Text = FormatANumber(8, (Cases - 1) * (NumberSelected * Log(PooledVar) - SumLogVar) _
                    / (1 + (NumberSelected + 1) / (3.0 * NumberSelected * (Cases - 1))))
            End If


            ' The LSD and Tukey boxes and FillTable read lsd, tukey, duncans and newman after this
            ' call, so it must come first.
            ComputeTables2c(Answers, 0)
            txtLSD.Text = FormatANumber(8, lsd(0, 0))
            txtTukey.Text = FormatANumber(8, tukey(0))
            FillTable(Answers)
        Catch ex As Exception
            Dim clLog As New clsErrorLog
            MessageBox.Show("Error: " & ex.Message, "Process Error")
            clLog.WriteLogFile(ex.Message & " Twoway (Control) ANOVA error, file = " & CurrentFile)
        End Try
    End Sub

    ''' <summary>
    ''' Sorts ColMeans records with duncans and newman swapped alongside, orders duncans and newman
    ''' ascending, then writes one grid row per variable in hold order.
    ''' </summary>
    Private Sub FillTable(ByVal Answers() As Double)
        Dim i, j, k As Integer
        Dim row As Data.DataRow
        Dim index As Integer
        Dim temp As Double

        ' ColMeans is read as four-slot records with the mean at offset 1; with N = 3 the means
        ' sit at 1, 5 and 9. A swap exchanges offsets 0, 1 and 3 of the two records, and k tracks
        ' the record index compared so the duncans and newman entries move with it.
        For i = 0 To NumberSelected - 2
            j = (i * 4) + 1
            k = i + 1
            For index = j To (NumberSelected - 1) * 4 Step 4
                If ColMeans(j) > ColMeans(index + 4) Then
                    temp = ColMeans(index + 4)
                    ColMeans(index + 4) = ColMeans(j)
                    ColMeans(j) = temp
                    temp = ColMeans(index + 3)
                    ColMeans(index + 3) = ColMeans(j - 1)
                    ColMeans(j - 1) = temp
                    temp = ColMeans(index + 6)
                    ColMeans(index + 6) = ColMeans(j + 2)
                    ColMeans(j + 2) = temp
                    'need to also exchange on Newman-keuls
                    temp = duncans(0, k)
                    duncans(0, k) = duncans(0, i)
                    duncans(0, i) = temp
                    temp = newman(0, k)
                    newman(0, k) = newman(0, i)
                    newman(0, i) = temp
                End If
                k += 1
            Next
        Next

        ' Compares every pair in both directions, swapping when entry i is smaller, which leaves
        ' duncans ascending; 3, 1, 2 becomes 1, 2, 3. newman moves with it.
        For i = 0 To NumberSelected - 1
            For index = 0 To NumberSelected - 1
                If duncans(0, i) < duncans(0, index) Then
                    temp = duncans(0, index)
                    duncans(0, index) = duncans(0, i)
                    duncans(0, i) = temp
                    temp = newman(0, index)
                    newman(0, index) = newman(0, i)
                    newman(0, i) = temp
                End If
            Next
        Next

        'Column means are done and sorted, try data grid
        MyDataTable.Clear()
        ' The table has just been cleared, so Rows(i) is the row added on this pass; the "#"
        ' column is the 1-based rank by mean.
        For i = 0 To NumberSelected - 1
            index = hold(i).Who
            row = MyDataTable.NewRow()
            MyDataTable.Rows.Add(row)
            MyDataTable.Rows(i).Item(0) = MyHeader.VariableInfo(index).Name
            MyDataTable.Rows(i).Item(1) = FormatANumber(8, hold(i).Mean)
            MyDataTable.Rows(i).Item(2) = FormatANumber(8, hold(i).SD)
            MyDataTable.Rows(i).Item(3) = FormatANumber(0, i + 1)

            ' The first row has nothing below it to compare with, so its Duncans and Newman-Keuls
            ' cells are blank.
            If i > 0 Then
                MyDataTable.Rows(i).Item(4) = FormatANumber(8, duncans(0, i))
                MyDataTable.Rows(i).Item(5) = FormatANumber(8, newman(0, i))
            Else
                MyDataTable.Rows(i).Item(4) = " "
                MyDataTable.Rows(i).Item(5) = " "
            End If
        Next
    End Sub

    ''' <summary>
    ''' For each selected name, scans the header for a matching name and stores the header index in
    ''' VarIndexes and slot 0 of its means record, and TotalCases in slot 2; max ends as the largest
    ''' TotalCases. Arrays are reference types, so writes through these ByVal parameters reach the
    ''' caller's arrays. A name with no match leaves its index at 0; if two header variables share a
    ''' name, the later one wins.
    ''' </summary>
    Private Sub SetupVariableIndexes(ByRef max As Integer, ByVal means() As Double, ByVal selected As Integer, ByVal VarIndexes() As Integer)
        Dim j1 As Integer

        max = 0
        For j As Integer = 0 To selected - 1
            For i As Integer = 0 To MyHeader.VariableCount - 1
                Dim stemp As String = lstSelected.Items(j).ToString
                If MyHeader.VariableInfo(i).Name = lstSelected.Items(j).ToString Then
                    j1 = j * 4
                    means(j1) = i      'index
                    means(j1 + 2) = MyHeader.VariableInfo(i).TotalCases
                    VarIndexes(j) = i
                    If means(j1 + 2) > max Then
                        max = CInt(means(j1 + 2))
                    End If
                End If
            Next
        Next

    End Sub

    ''' <summary>
    ''' Returns the header index of the variable named in the control box, or 0 when none matches or
    ''' an exception occurs, since retval is only set at the end. max becomes that variable's
    ''' CaseCount. It reads lstSelected.Items(0), so the selected list must not be empty, which
    ''' btnCalc ensures.
    ''' </summary>
    Private Function FindControlIndex(ByRef max As Integer, ByVal means() As Double, ByVal VarIndexes() As Integer) As Integer
        Dim retval, j, j1 As Integer
        Try

            max = 0
            For i As Integer = 0 To MyHeader.VariableCount - 1
                Dim stemp As String = lstSelected.Items(j).ToString
                If MyHeader.VariableInfo(i).Name = txtControlVariable.Text Then
                    j1 = j * 4
                    means(j1) = i      'index
                    means(j1 + 2) = MyHeader.CaseCount(i)
                    j = i
                    If means(j1 + 2) > max Then
                        max = CInt(means(j1 + 2))
                    End If
                    ' Stops at the first header variable whose name matches.
                    Exit For
                End If
            Next
            retval = j
        Catch ex As Exception
            Dim clLog As New clsErrorLog
            MessageBox.Show("Error: " & ex.Message, "Process Error")
            clLog.WriteLogFile(ex.Message & " Twoway (Control) ANOVA (index) error, file = " & CurrentFile)
        End Try
        Return retval

    End Function
    ''' <summary>
    ''' Copies every available name before clearing the list, so the loop's item count stays fixed.
    ''' </summary>
    Private Sub btnSelectAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelectAll.Click
        Dim cnt, i As Integer
        cnt = lstAvailable.Items.Count
        For i = 0 To cnt - 1
            lstSelected.Items.Add(lstAvailable.Items(i))
        Next
        lstAvailable.Items.Clear()
    End Sub

    Private Sub btnSelectOne_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelectOne.Click
        ' Text is the selected item's text; empty means nothing is selected. Remove by value takes
        ' out the first item with that text.
        If lstAvailable.Text = "" Then Exit Sub
        lstSelected.Items.Add(lstAvailable.Text)
        lstAvailable.Items.Remove(lstAvailable.Text)
        ' Reselecting the first item gives the next click or double-click a target.
        If lstAvailable.Items.Count > 0 Then
            lstAvailable.SelectedIndex = 0
        End If
    End Sub


    ''' <summary>
    ''' Returns every selected variable to the available list; the control variable stays where it
    ''' is.
    ''' </summary>
    Private Sub btnUnselecteAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUnselecteAll.Click
        Dim cnt, i As Integer
        cnt = lstSelected.Items.Count
        For i = 0 To cnt - 1
            lstAvailable.Items.Add(lstSelected.Items(i))
        Next
        lstSelected.Items.Clear()
        If lstAvailable.Items.Count > 0 Then
            lstAvailable.SelectedIndex = 0
        End If
    End Sub

    Private Sub btnUnselectOne_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUnselectOne.Click
        If lstSelected.Text = "" Then Exit Sub
        lstAvailable.Items.Add(lstSelected.Text)
        lstSelected.Items.Remove(lstSelected.Text)
        If lstAvailable.Items.Count > 0 Then
            lstAvailable.SelectedIndex = 0
        End If
    End Sub

    ''' <summary>
    ''' The file header must load before InitListbox, which lists its names, and InitGrid, which
    ''' adds the grid's columns, so InitGrid runs once per form. A missing file or a nonzero header
    ''' result closes the form before either runs.
    ''' </summary>
    Private Sub frmTwowayAnovaControl_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = Me.Text & ":   " & CurrentFile
        If CurrentFile = "" Then
            MessageBox.Show("No file is currently open." & vbCrLf & _
            "Double-click background for file-variable list." & vbCrLf & _
            "Use File-Open menu options or Ctrl-O")
            Me.Close()
            Exit Sub
        End If
        ErrorFlag = MyHeader.ReadHeaderFile(CurrentFile)
        If ErrorFlag <> 0 Then
            MessageBox.Show("Too many cases/variables for this version", "Version Limitation")
            Me.Close()
            Exit Sub
        End If

        MyData.OpenDataFile()
        InitListbox()
        InitGrid()
        ' Sets a shared global read outside this form.
        AnovaChoice = 3
    End Sub
    Private Sub InitListbox()
        If MyHeader.VariableCount > 0 Then
            For i As Integer = 0 To MyHeader.VariableCount - 1
                lstAvailable.Items.Add(MyHeader.VariableInfo(i).Name)
            Next
            lstAvailable.SelectedIndex = 0
        End If
    End Sub
    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Returns the control name to the available list and empties the box, which btnCalc then
    ''' rejects.
    ''' </summary>
    Private Sub btnControlUnselect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnControlUnselect.Click
        If txtControlVariable.Text = "" Then Exit Sub
        lstAvailable.Items.Add(txtControlVariable.Text)
        txtControlVariable.Text = ""
        If lstAvailable.Items.Count > 0 Then
            lstAvailable.SelectedIndex = 0
        End If

    End Sub

    ''' <summary>
    ''' A new choice overwrites the box; only btnControlUnselect puts a control name back into
    ''' lstAvailable.
    ''' </summary>
    Private Sub btnControlSelect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnControlSelect.Click
        If lstAvailable.Text = "" Then Exit Sub
        txtControlVariable.Text = lstAvailable.Text
        lstAvailable.Items.Remove(lstAvailable.Text)
        If lstAvailable.Items.Count > 0 Then
            lstAvailable.SelectedIndex = 0
        End If
    End Sub

    ''' <summary>
    ''' Builds six string columns whose names must match the style MappingNames below for the widths
    ''' and alignment to apply; Load calls it once, since adding the same column names again would
    ''' fail.
    ''' </summary>
    Private Sub InitGrid()
        Dim col As New Data.DataColumn
        Dim TextCol1, TextCol2, TextCol3, TextCol4, TextCol5, TextCol6 As System.Windows.Forms.DataGridTextBoxColumn

        col.DataType = System.Type.GetType("System.String")
        col.ColumnName = "Variable"
        col.Unique = False
        MyDataTable.Columns.Add(col)

        col = New Data.DataColumn
        col.DataType = System.Type.GetType("System.String")
        col.ColumnName = "Mean"
        col.Unique = False
        MyDataTable.Columns.Add(col)

        col = New Data.DataColumn
        col.DataType = System.Type.GetType("System.String")
        col.ColumnName = "Std. Dev."
        col.Unique = False
        MyDataTable.Columns.Add(col)

        col = New Data.DataColumn
        col.DataType = System.Type.GetType("System.String")
        col.ColumnName = "#"
        col.Unique = False
        MyDataTable.Columns.Add(col)

        col = New Data.DataColumn
        col.DataType = System.Type.GetType("System.String")
        col.ColumnName = "Duncans"
        col.Unique = False
        MyDataTable.Columns.Add(col)

        col = New Data.DataColumn
        col.DataType = System.Type.GetType("System.String")
        col.ColumnName = "Newman-Keuls"
        col.Unique = False
        MyDataTable.Columns.Add(col)

        MyDataset = New Data.DataSet()
        MyDataset.Tables.Add(MyDataTable)

        Me.DataGrid1.SetDataBinding(MyDataset, "FileData")
        'Create TextBoxColumn Object
        Dim tablestyle As New System.Windows.Forms.DataGridTableStyle
        tablestyle.MappingName = "FileData"

        TextCol2 = New System.Windows.Forms.DataGridTextBoxColumn
        TextCol2 = New System.Windows.Forms.DataGridTextBoxColumn
        TextCol2.MappingName = "Variable"
        TextCol2.HeaderText = "Variable"
        TextCol2.Width = 80
        tablestyle.GridColumnStyles.Add(TextCol2)

        TextCol4 = New System.Windows.Forms.DataGridTextBoxColumn
        TextCol4 = New System.Windows.Forms.DataGridTextBoxColumn
        TextCol4.MappingName = "Mean"
        TextCol4.HeaderText = "Mean"
        TextCol4.Alignment = HorizontalAlignment.Center
        TextCol4.Width = 80
        tablestyle.GridColumnStyles.Add(TextCol4)

        TextCol5 = New System.Windows.Forms.DataGridTextBoxColumn
        TextCol5 = New System.Windows.Forms.DataGridTextBoxColumn
        TextCol5.MappingName = "Std. Dev."
        TextCol5.HeaderText = "Std. Dev."
        TextCol5.Alignment = HorizontalAlignment.Center
        TextCol5.Width = 80
        tablestyle.GridColumnStyles.Add(TextCol5)

        TextCol6 = New System.Windows.Forms.DataGridTextBoxColumn
        TextCol6 = New System.Windows.Forms.DataGridTextBoxColumn
        TextCol6.MappingName = "#"
        TextCol6.HeaderText = "#"
        TextCol6.Alignment = HorizontalAlignment.Center

        TextCol6.Width = 40
        tablestyle.GridColumnStyles.Add(TextCol6)

        TextCol1 = New System.Windows.Forms.DataGridTextBoxColumn
        TextCol1 = New System.Windows.Forms.DataGridTextBoxColumn
        TextCol1.MappingName = "Duncans"
        TextCol1.HeaderText = "Duncans"
        TextCol1.Alignment = HorizontalAlignment.Center
        TextCol1.Width = 80
        tablestyle.GridColumnStyles.Add(TextCol1)

        TextCol3 = New System.Windows.Forms.DataGridTextBoxColumn
        TextCol3 = New System.Windows.Forms.DataGridTextBoxColumn
        TextCol3.MappingName = "Newman-Keuls"
        TextCol3.HeaderText = "Newman-Keuls"
        TextCol3.Alignment = HorizontalAlignment.Center
        TextCol3.Width = 90

        tablestyle.GridColumnStyles.Add(TextCol3)
        'Need to set PreferredColumnWidth to control width, not tablestyle
        'The table style is just added to the tablestyles collection
        DataGrid1.TableStyles.Add(tablestyle)
    End Sub
    ''' <summary>
    ''' Builds fixed-width report text from the text boxes and the grid table, so it shows the last
    ''' calculation's results.
    ''' </summary>
    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        Dim PrintClass As New clsPrint
        Dim PrintText As String
        Dim j As Integer
        If lstSelected.Items.Count = 0 Then Exit Sub
        PrintText = "Variables: "
        ' After the loop j is one past its last value, Count - 1, so the final name is added
        ' without a comma; with three names the loop covers 0 and 1 and then j = 2. With one name
        ' the loop does not run and j stays 0.
        For j = 0 To lstSelected.Items.Count - 2
            PrintText &= lstSelected.Items(j).ToString & ", "

        Next
        PrintText &= lstSelected.Items(j).ToString & vbCrLf

        PrintText &= "Control variable: " & txtControlVariable.Text & vbCrLf & vbCrLf


        ' {0,20} right-aligns each value in a 20-character field so the columns line up.
        PrintText &= String.Format("             {0,20} {1,10} {2,15} {3,15} {4,15}", "Sum of Squares", "DOF", "Mean Squares", "F Statistic", "Probability") & vbCrLf
        PrintText &= String.Format("Column Means {0,20} {1,10} {2,15} {3,15} {4,15}", txtTreatmentSS.Text, txtTreatmentDOF.Text, txtTreatmentMS.Text, txtF.Text, txtProb.Text) & vbCrLf
        PrintText &= String.Format("   Row Means {0,20} {1,10} {2,15} {3,15} {4,15}", txtBlockSS.Text, txtBlockDOF.Text, txtBlockMS.Text, txtBlockF.Text, txtBlockProb.Text) & vbCrLf
        PrintText &= String.Format(" Interaction {0,20} {1,10} {2,15} {3,15} {4,15}", txtInteractionSS.Text, txtInteractionDOF.Text, txtInteractionMS.Text, txtInteractionF.Text, txtInteractionProb.Text) & vbCrLf
        PrintText &= String.Format("       Error {0,20} {1,10} {2,15}", txtErrorSS.Text, txtErrorDOF.Text, txtErrorMS.Text) & vbCrLf
        PrintText &= String.Format("       Total {0,20} {1,10}", txtTotalSS.Text, txtTotalDOF.Text) & vbCrLf & vbCrLf
        PrintText &= String.Format("{0,20} {1,12} {2,10} {3,15} {4,10} {5,15}", _
                                   "Barlett's Chi Square", txtBartlett.Text, _
            "LSD", txtLSD.Text, _
            "Tukey", txtTukey.Text) & vbCrLf & vbCrLf

        PrintText = PrintText & "Post Hoc" & vbCrLf & vbCrLf
        PrintText = PrintText & String.Format("{0,15} {1,15} {2,15} {3,12} {4,15} {5,15}", "Variable", "Mean", "Std. Dev.", "#", "Duncans", "Newman-Keuls") & vbCrLf
        ' Reads the rows the last calculation put in MyDataTable. After Clear the table is empty,
        ' so no rows are printed.
        For i As Integer = 0 To MyDataTable.Rows.Count - 1
            PrintText = PrintText & String.Format("{0,15} {1,15} {2,15} {3,12} {4,15} {5,15}", _
            MyDataTable.Rows(i)(0).ToString, MyDataTable.Rows(i)(1).ToString, _
            MyDataTable.Rows(i)(2).ToString, MyDataTable.Rows(i)(3).ToString, _
            MyDataTable.Rows(i)(4).ToString, MyDataTable.Rows(i)(5).ToString) & vbCrLf
        Next

        PrintClass.PrintReport("Two-way ANOVA with Control, File: " & CurrentFile, PrintDialog1, PrintText)
    End Sub
    ''' <summary>
    ''' Double-clicking a name acts as the select button for the current item.
    ''' </summary>
    Private Sub lstAvailable_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstAvailable.DoubleClick
        btnSelectOne_Click(sender, e)
    End Sub

    Private Sub lstSelected_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstSelected.DoubleClick
        btnUnselectOne_Click(sender, e)
    End Sub

    ''' <summary>
    ''' Moves every name back to the available list, including the control variable, then blanks
    ''' every result box and empties the grid's table.
    ''' </summary>
    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        btnUnselecteAll_Click(sender, e)
        btnControlUnselect_Click(sender, e)

        txtTreatmentSS.Text = ""
        txtBlockSS.Text = ""
        txtErrorSS.Text = ""
        txtTotalSS.Text = ""

        txtTreatmentDOF.Text = ""
        txtBlockDOF.Text = ""
        txtErrorDOF.Text = ""
        txtTotalDOF.Text = ""

        txtTreatmentMS.Text = ""
        txtBlockMS.Text = ""
        txtErrorMS.Text = ""

        txtF.Text = ""
        txtBlockF.Text = ""
        txtProb.Text = ""
        txtBlockProb.Text = ""
        txtInteractionSS.Text = ""
        txtInteractionMS.Text = ""
        txtInteractionDOF.Text = ""
        txtInteractionF.Text = ""
        txtInteractionProb.Text = ""
        txtBartlett.Text = ""

        txtLSD.Text = ""
        txtTukey.Text = ""
        MyDataTable.Clear()
    End Sub

End Class
