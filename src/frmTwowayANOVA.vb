''' <summary>
''' A Windows form that runs a two-way analysis of variance without replication on the currently
''' open data file. Each selected variable is one column (treatment), and each record position is
''' one row (block). Load reads the file header, opens the data file, lists the variable names and
''' builds a six-column grid. Calculate maps the selected names to header indexes and accumulates
''' row and column totals over complete rows. It then fills Answers with sums of squares, degrees of
''' freedom, mean squares, F ratios and probabilities, shows them, and has FillTable sort the column
''' records into the post hoc grid, which Print reads back.
''' </summary>
Public Class frmTwowayANOVA
    Inherits System.Windows.Forms.Form
    'ADFlag determines number of variables per record.  If 1, it is
    'a superrecord and contains how many variables/record, if not 1, 256 
    Private ElementsUsed, ADFlag, RDigits As Integer
    Private mCases As Integer  

    'declare dynamic arrays
    Private MyHeader As New clsFileHeader
    ''' <summary>
    ''' The table name "FileData" is the binding name used by DataGrid1.SetDataBinding and the table
    ''' style MappingName in InitGrid, so all three must stay equal.
    ''' </summary>
    Private MyDataTable As New DataTable("FileData")
    Private MyDataset As DataSet
    Private VarData As Globals.VariableData
    ''' <summary>
    ''' Built around MyHeader so reads can use the header's layout; ReadOneValue is only used after
    ''' Load has read the header and called OpenDataFile.
    ''' </summary>
    Private MyData As New clsFileData(MyHeader)
    Private VariableIndexes() As Integer
    ''' <summary>
    ''' Four slots per selected variable: slot 0 is the header index and slot 2 the case count, both
    ''' written by SetupVariableIndexes.
    ''' </summary>
    Private means() As Double
    ''' <summary>
    ''' ColAdjust holds each column's sum and ColSquares each column's sum of squares, taken over
    ''' complete rows only; ColMeans holds one 4-slot record per column (header index, mean, count,
    ''' standard deviation) that FillTable later sorts.
    ''' </summary>
    Private ThisData(), Answers(), AnovaHandles(), RowMeans(), ColMeans(), ColAdjust(), ColSquares() As Double
    ''' <summary>
    ''' Reused for both F tests: DF1, DF2 and Stat are set before each F_Distribution call and Prob1
    ''' is read after it, so the column probability must be stored before the row test overwrites
    ''' the fields.
    ''' </summary>
    Private CalcDist As Globals.Distribution
    ''' <summary>
    ''' Selector passed to Functions.ComputeTables so it works from the column (treatment) means.
    ''' </summary>
    Private Const COL_MEANS As Integer = 0
    Private Const ROW_MEANS As Integer = 1

    ''' <summary>
    ''' Reads every selected variable row by row and keeps only rows with no missing value. It adds
    ''' those rows into grand, row and column totals and squares, derives the ANOVA table and
    ''' Bartlett's statistic from them, and then hands Answers to ComputeTables and FillTable. Any
    ''' exception is shown and logged instead of escaping the click handler.
    ''' </summary>
    Private Sub btnCalc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCalc.Click
        Try
            'r = rows, c = cols, Means contain
            'R(row of means or col of means), VI, cases, means, variance
            Dim i, k As Integer
            Dim j, varsum, Dval, VarCnt, DevSq As Double
            Dim ival, row, Cases, MaxCases As Integer
            Dim rsum, rDevSq, TSum, CT, TDevSq, ColCount, Cgt2, temp As Double
            Dim ColCnt, CDevSq, CSum As Double
            Dim VarCntBig, TVarCntBig As Double
            Dim PooledVar, SumLogVar As Double

            Dim a As Boolean

            ' Stored globally because FillTable, ComputeTables and the Answers layout all size
            ' their loops by Globals.NumberSelected.
            Globals.NumberSelected = lstSelected.Items.Count()
            If Globals.NumberSelected < 2 Then
                MessageBox.Show("You must select more than one variable")
                Exit Sub
            End If

            ' Four slots per variable, matching the record layout SetupVariableIndexes writes.
            ReDim means(Globals.NumberSelected * 4) 'grouped  VI, cases, mean, variance

            ' ColMeans gets four slots per column; ColSquares is recreated zeroed here, so sums
            ' never carry over from an earlier Calculate.
            ReDim ColMeans(Globals.NumberSelected * 4)
            ReDim ColSquares(Globals.NumberSelected + 1)

            ReDim VariableIndexes(Globals.NumberSelected)   'save indexes
            'find the smallest number of records among the variables selected
            SetupVariableIndexes(MaxCases, means, Globals.NumberSelected, VariableIndexes)

            ' MaxCases is the smallest CaseCount (present plus missing records) among the selected
            ' variables, so the row loop runs to the shortest column and never reads past it.
            ReDim RowMeans((MaxCases + 1) * 4)
            ' ReDim without Preserve zeroes ColAdjust, so each click starts its column sums from
            ' nothing.
            ReDim ColAdjust(Globals.NumberSelected + 1)
            ReDim ThisData(MaxCases + 1)

            Dim c As Integer = 0
            ColCount = 0
            ColCnt = 0
            Cgt2 = 0
            'FOR EACH ROW-OBSERVATION
            For row = 0 To MaxCases - 1
                rsum = 0                'for each row: sums
                rDevSq = 0
                'For each variable
                For i = 0 To Globals.NumberSelected - 1
                    ival = VariableIndexes(i)
                    ' With EXCLUDEMISSINGDATA a missing cell comes back as Globals.MISSING, which
                    ' the next line tests for.
                    Dval = MyData.ReadOneValue(ival, row, Globals.EXCLUDEMISSINGDATA)
                    ' Exit For leaves i at the position of the missing variable, so i <
                    ' NumberSelected after the loop marks the row as incomplete.
                    If Dval = Globals.MISSING Then Exit For
                    'save column data and column under summation
                    rsum += Dval
                    ColAdjust(i) += Dval              'for each row: column variance of each variable
                    Dval = Dval * Dval
                    'variance sums
                    rDevSq += Dval
                    ColSquares(i) += Dval
                Next

                'if the loop stopped at a missing value, take the row back out of the column sums
                If i < Globals.NumberSelected Then
                    ' The second pass re-reads the same row and stops at the same missing value,
                    ' so it subtracts exactly the values the first pass added and the column sums
                    ' hold only complete rows.
                    For i = 0 To Globals.NumberSelected - 1
                        ival = VariableIndexes(i)
                        Dval = MyData.ReadOneValue(ival, row, Globals.EXCLUDEMISSINGDATA)
                        If Dval = Globals.MISSING Then Exit For
                        ColAdjust(i) -= Dval
                        ColSquares(i) -= (Dval * Dval)
                    Next
                Else
                    'save total row data
                    RowMeans(MaxCases * 4) = MaxCases
                    RowMeans(MaxCases * 4 + 1) = rsum / Globals.NumberSelected
                    RowMeans(MaxCases * 4 + 2) = Globals.NumberSelected
                    k = Functions.ComputeStdDev(rDevSq, rsum, Globals.NumberSelected, j, temp)
                    RowMeans(MaxCases * 4 + 3) = j
                    ' TSum is the grand total, TDevSq the sum of squared values, VarCntBig the
                    ' count of complete rows, and CT the sum of each row total squared over the
                    ' number of columns.
                    TSum += rsum
                    TDevSq += rDevSq
                    VarCntBig += 1
                    CT += (rsum * rsum) / Globals.NumberSelected
                End If
            Next

            ' At least two complete rows are needed; with one, the row degrees of freedom
            ' (VarCntBig - 1) would be zero and the row mean square would divide by zero.
            If VarCntBig < 2.0 Then
                Beep()
                MessageBox.Show("Insufficient number of cases for analysis.")
                Exit Sub
            End If


            'Variance analysis: this variance is needed for the comparison
            'whether each treatment has the same variance (bartlett's test)
            'use Variance Analysis: perform calculations of VA of the
            'grand means using the means and variances

            'use row total and row sum squares and column total and column sum squares 


            For i = 0 To Globals.NumberSelected - 1
                ' Cgt2 adds each column total squared over the number of complete rows; it becomes
                ' the column sum of squares once the correction term is taken off.
                Cgt2 += (ColAdjust(i) * ColAdjust(i)) / VarCntBig
                ColMeans(i * 4) = VariableIndexes(i)
                ' The column mean divides by complete rows only, so rows dropped for missing data
                ' never count in any column.
                ColMeans(i * 4 + 1) = ColAdjust(i) / VarCntBig
                ColMeans(i * 4 + 2) = Globals.NumberSelected
                k = Functions.ComputeStdDev(ColSquares(i), ColAdjust(i), VarCntBig, j, temp)
                ColMeans(i * 4 + 3) = j
                ' pooled variance and summed log variances for Bartlett's test of the columns
                PooledVar += j * j / Globals.NumberSelected
                ' A column whose values are all equal has variance 0, Math.Log returns negative
                ' infinity, and the Bartlett value built from SumLogVar is no longer finite.
                SumLogVar += Math.Log(j * j)
            Next

            ' Each sum of squares subtracts the correction TSum²/(rows·columns). Example with
            ' three columns and complete rows 1,2,3 and 3,5,4: TSum=18, correction 54, TDevSq=64
            ' gives total SS 10, Cgt2=(16+49+49)/2=57 gives column SS 3, and CT=36/3+144/3=60
            ' gives row SS 6. Error SS is 10-6-3=1 with (3-1)(2-1)=2 dof, so MS error 0.5, column
            ' F=1.5/0.5=3 and row F=6/0.5=12.
            ReDim Answers(Globals.LAST_ONE_TWOWAY + ((Globals.NumberSelected + 1 + MaxCases) * 4))
            ReDim means(Globals.NumberSelected * 4)

            '0 Total SS
            Answers(Globals.SUM_SQUARE_TOTAL) = TDevSq - (TSum * TSum) / (VarCntBig * Globals.NumberSelected)
            '1 column SS
            Answers(Globals.SUM_SQUARE_COLUMN) = Cgt2 - (TSum * TSum) / (VarCntBig * Globals.NumberSelected)
            '10 row SS
            Answers(Globals.SUM_SQUARE_ROW) = CT - (TSum * TSum) / (VarCntBig * Globals.NumberSelected)
            '2 error SS
            Answers(Globals.SUM_SQUARE_ERROR) = Answers(Globals.SUM_SQUARE_TOTAL) - Answers(Globals.SUM_SQUARE_ROW) - Answers(Globals.SUM_SQUARE_COLUMN)
            '11 row dof
            Answers(Globals.DOF_ROW_MEAN) = VarCntBig - 1
            '3 column dof
            Answers(Globals.DOF_COL_MEAN) = Globals.NumberSelected - 1
            '4 error dof
            Answers(Globals.DOF_ERROR) = (Globals.NumberSelected - 1) * (VarCntBig - 1)
            '5 total dof
            Answers(Globals.DOF_TOTAL) = (Globals.NumberSelected * VarCntBig) - 1

            '12 row MS
            Answers(Globals.MEAN_SQ_ROW) = Answers(Globals.SUM_SQUARE_ROW) / Answers(Globals.DOF_ROW_MEAN)
            '6 column MS
            Answers(Globals.MEAN_SQ_COL) = Answers(Globals.SUM_SQUARE_COLUMN) / Answers(Globals.DOF_COL_MEAN)
            '7 error MS
            Answers(Globals.MEAN_SQ_ERROR) = Answers(Globals.SUM_SQUARE_ERROR) / Answers(Globals.DOF_ERROR)
            '8 column F ratio
            Answers(Globals.F_STAT) = Answers(Globals.MEAN_SQ_COL) / Answers(Globals.MEAN_SQ_ERROR)
            'Compute probability given F ratio
            CalcDist.DF1 = Answers(Globals.DOF_COL_MEAN)
            ' Error degrees of freedom are (columns-1)(rows-1), the denominator for both the
            ' column and the row F test.
            CalcDist.DF2 = Answers(Globals.DOF_ERROR)
            CalcDist.Stat = Answers(Globals.F_STAT)
            ' This Boolean result is overwritten by the row test below, so only the second call
            ' decides whether the text boxes are filled.
            a = Functions.F_Distribution(CalcDist)
            '9 column probability
            Answers(Globals.PROB) = CalcDist.Prob1
            '13 row F ratio 
            Answers(Globals.F_STAT_ROW) = Answers(Globals.MEAN_SQ_ROW) / Answers(Globals.MEAN_SQ_ERROR)
            'Compute probability given F ratio
            CalcDist.DF1 = Answers(Globals.DOF_ROW_MEAN)
            CalcDist.DF2 = Answers(Globals.DOF_ERROR)
            CalcDist.Stat = Answers(Globals.F_STAT_ROW)
            ' Same distribution call with the row degrees of freedom; its Prob1 becomes the row
            ' probability.
            a = Functions.F_Distribution(CalcDist)
            '14 row probability
            Answers(Globals.ROW_PROB) = CalcDist.Prob1

            'Put into output boxes if a is not canceled by keyboard
            If a = True Then
                ' When the last F_Distribution call returns False, these boxes keep their earlier
                ' text, while ComputeTables and the grid below still run with the new Answers.
                txtTreatmentSS.Text = Functions.FormatANumber(4, Answers(Globals.SUM_SQUARE_COLUMN))
                txtBlockSS.Text = Functions.FormatANumber(4, Answers(Globals.SUM_SQUARE_ROW))
                txtErrorSS.Text = Functions.FormatANumber(4, Answers(Globals.SUM_SQUARE_ERROR))
                txtTotalSS.Text = Functions.FormatANumber(4, Answers(Globals.SUM_SQUARE_TOTAL))
                txtTreatmentDOF.Text = Functions.FormatANumber(0, Answers(Globals.DOF_COL_MEAN))
                txtBlockDOF.Text = Functions.FormatANumber(0, Answers(Globals.DOF_ROW_MEAN))
                txtErrorDOF.Text = Functions.FormatANumber(0, Answers(Globals.DOF_ERROR))
                txtTotalDOF.Text = Functions.FormatANumber(0, Answers(Globals.DOF_TOTAL))
                txtTreatmentMS.Text = Functions.FormatANumber(4, Answers(Globals.MEAN_SQ_COL))
                txtBlockMS.Text = Functions.FormatANumber(4, Answers(Globals.MEAN_SQ_ROW))
                txtErrorMS.Text = Functions.FormatANumber(4, Answers(Globals.MEAN_SQ_ERROR))
                txtF.Text = Functions.FormatANumber(6, Answers(Globals.F_STAT))
                txtBlockF.Text = Functions.FormatANumber(4, Answers(Globals.F_STAT_ROW))
                txtProb.Text = Functions.FormatANumber(8, Answers(Globals.PROB))
                txtBlockProb.Text = Functions.FormatANumber(8, Answers(Globals.ROW_PROB))
                ' Bartlett's chi-square with k columns each having n-1 degrees of freedom:
                ' (n-1)(k·ln Sp² − Σ ln s²) divided by 1 + (k+1)/(3k(n-1)), where Sp² is
                ' PooledVar, the mean of the column variances.
                txtBartlett.Text = Functions.FormatANumber(8, (VarCntBig - 1) * (Globals.NumberSelected * Math.Log(PooledVar) - SumLogVar) _
                    / (1 + (Globals.NumberSelected + 1) / (3 * Globals.NumberSelected * (VarCntBig - 1))))
            End If

            ' Answers must be fully filled before this call; the LSD, Tukey, Duncan and
            ' Newman-Keuls values shown next and in FillTable are read from Globals after it
            ' returns.
            Functions.ComputeTables(Answers, COL_MEANS)


            txtLSD.Text = Functions.FormatANumber(8, Globals.LSD(0, 0))
            txtTukey.Text = Functions.FormatANumber(8, Globals.Tukey(0))



            'Put data in the datagrid

            FillTable(Answers)

        Catch ex As Exception
            ' Any failure is shown to the user and also written to the error log together with the
            ' current file name.
            Dim eObj As New clsErrorLog
            MessageBox.Show("Error: " & ex.Message, "Process Error")
            eObj.WriteLogFile(ex.Message & " Twoway ANOVA error, file = " & Globals.CurrentFile)
        End Try

    End Sub

    ''' <summary>
    ''' Sorts the column records in ColMeans into ascending order of mean, carrying each record's
    ''' header index and standard deviation, and swaps the Duncan and Newman-Keuls entries in step.
    ''' It then reorders those two global arrays by Duncan value and writes one grid row per column
    ''' in that order.
    ''' </summary>
    Private Sub FillTable(ByVal Answers() As Double)
        Dim row, ival, newrow, i, j As Integer
        Dim row1 As System.Data.DataRow
        Dim Cols As Integer
        Dim temp As Double

        'sort duncans and newman_keuls
        For row = 0 To Globals.NumberSelected - 2
            ' ival is the mean slot of record row; for a later record i+4 is its mean, i+3 its
            ' index and i+6 its standard deviation, matched by ival-1 and ival+2 here. Example:
            ' means 5 and 3 sit at slots 1 and 5, and 5 > 3 swaps the two records.
            ival = row * 4 + 1
            ' j is the column number of the record at i+4, so the Duncan and Newman-Keuls entries
            ' move with that record; it rises by one for each step of 4 in i.
            j = row + 1
            For i = ival To (Globals.NumberSelected - 1) * 4 Step 4
                If ColMeans(ival) > ColMeans(i + 4) Then
                    temp = ColMeans(i + 4)
                    ColMeans(i + 4) = ColMeans(ival)
                    ColMeans(ival) = temp
                    temp = ColMeans(i + 3)
                    ColMeans(i + 3) = ColMeans(ival - 1)
                    ColMeans(ival - 1) = temp
                    temp = ColMeans(i + 6)
                    ColMeans(i + 6) = ColMeans(ival + 2)
                    ColMeans(ival + 2) = temp
                    temp = Globals.duncans(0, j)
                    Globals.duncans(0, j) = Globals.duncans(0, row)
                    Globals.duncans(0, row) = temp
                    temp = Globals.newman(0, j)
                    Globals.newman(0, j) = Globals.newman(0, row)
                    Globals.newman(0, row) = temp
                End If
                j += 1
            Next
        Next

        'sort duncans and newman_keuls
        For row = 0 To Globals.NumberSelected - 1
            ' Comparing every pair and swapping whenever entry row is below entry i leaves duncans
            ' in ascending order, and newman is swapped in step so the pairs stay together.
            For i = 0 To Globals.NumberSelected - 1
                If Globals.duncans(0, row) < Globals.duncans(0, i) Then
                    temp = Globals.duncans(0, i)
                    Globals.duncans(0, i) = Globals.duncans(0, row)
                    Globals.duncans(0, row) = temp
                    temp = Globals.newman(0, i)
                    Globals.newman(0, i) = Globals.newman(0, row)
                    Globals.newman(0, row) = temp
                End If
            Next
        Next


        'Put data in the datagrid
        MyDataTable.Clear()

        ' Rows are written in sorted order; slot 0 is cast back to an integer to look up the
        ' variable name, and the # column is the rank from 1 upward.
        For row = 0 To Globals.NumberSelected - 1
            ival = row * 4
            Cols = CType(ColMeans(ival), Integer)
            row1 = MyDataTable.NewRow()
            ' The table was cleared just before, so the row just added is at position row and can
            ' be filled through Rows(row).
            MyDataTable.Rows.Add(row1)
            MyDataTable.Rows(row).Item(0) = MyHeader.VariableInfo(Cols).Name
            MyDataTable.Rows(row).Item(1) = Functions.FormatANumber(8, ColMeans(ival + 1))
            MyDataTable.Rows(row).Item(2) = Functions.FormatANumber(8, ColMeans(ival + 3))
            MyDataTable.Rows(row).Item(3) = Functions.FormatANumber(0, (row + 1))
            ' The first row in sorted order has no Duncan or Newman-Keuls value shown, so its two
            ' cells are set to a blank.
            If row > 0 Then
                MyDataTable.Rows(row).Item(4) = Functions.FormatANumber(8, Globals.duncans(0, row))
                MyDataTable.Rows(row).Item(5) = Functions.FormatANumber(8, Globals.newman(0, row))
            Else
                MyDataTable.Rows(row).Item(4) = " "
                MyDataTable.Rows(row).Item(5) = " "
            End If
        Next

    End Sub
    ''' <summary>
    ''' Matches each selected name to a header variable. It fills VarIndexes and slots 0 and 2 of
    ''' each 4-slot means record, and returns the smallest CaseCount in max. The arrays are filled
    ''' in place.
    ''' </summary>
    Private Sub SetupVariableIndexes(ByRef max As Integer, ByVal means() As Double, ByVal selected As Integer, ByVal VarIndexes() As Integer)
        Dim row, i, index As Integer
        Dim tempvariable As String

        ' Starting at Integer.MaxValue lets the first match lower it; if no selected name matches
        ' a header variable, max stays at that value.
        max = Integer.MaxValue
        For row = 0 To selected - 1 'setup indexes from filevariable to treatmentvariable
            For i = 0 To MyHeader.VariableCount - 1
                tempvariable = lstSelected.Items(row).ToString()
                ' Every header variable is checked, so if two share a name the later index wins
                ' for VarIndexes and both can lower max.
                If MyHeader.VariableInfo(i).Name = lstSelected.Items(row).ToString() Then
                    index = row * 4
                    means(index) = i
                    means(index + 2) = MyHeader.CaseCount(i)
                    VarIndexes(row) = i
                    If means(index + 2) < max Then max = CType(means(index + 2), Integer)
                End If
            Next
        Next
    End Sub

    ''' <summary>
    ''' Moves every available name to the selected list in order, then empties the available list.
    ''' </summary>
    Private Sub btnSelectAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelectAll.Click
        Dim row As Integer
        Dim n As Integer = lstAvailable.Items.Count
        For row = 0 To n - 1
            lstSelected.Items.Add(lstAvailable.Items(row))
        Next
        lstAvailable.Items.Clear()
    End Sub

    ''' <summary>
    ''' Text is the highlighted item's text; an empty string means nothing to move, and Remove takes
    ''' out the first item equal to that text.
    ''' </summary>
    Private Sub btnSelectOne_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelectOne.Click
        If lstAvailable.Text = "" Then Exit Sub
        'put one from available variables to selected
        lstSelected.Items.Add(lstAvailable.Text)
        lstAvailable.Items.Remove(lstAvailable.Text)
    End Sub

    ''' <summary>
    ''' Moves every selected name back to the available list in order, then empties the selected
    ''' list.
    ''' </summary>
    Private Sub btnUnselecteAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUnselecteAll.Click
        Dim row As Integer
        Dim n As Integer = lstSelected.Items.Count
        For row = 0 To n - 1
            lstAvailable.Items.Add(lstSelected.Items(row))
        Next
        lstSelected.Items.Clear()
    End Sub
    ''' <summary>
    ''' Same as selecting one, in the other direction; names go back to the end of the available
    ''' list, not to their first position.
    ''' </summary>
    Private Sub btnUnselectOne_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUnselectOne.Click
        If lstSelected.Text = "" Then Exit Sub
        'put one from selected variable back to available variables
        lstAvailable.Items.Add(lstSelected.Text)
        lstSelected.Items.Remove(lstSelected.Text)
    End Sub

    ''' <summary>
    ''' Reads the header and opens the data file before building the lists and grid, so Calculate
    ''' can read values. The form closes before any of this when no file is open or the header read
    ''' reports an error.
    ''' </summary>
    Private Sub frmTwowayANOVA_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Put selected file in label boxes
        Me.Text = Me.Text & ":   " & Globals.CurrentFile
        If Globals.CurrentFile = "" Then
            MessageBox.Show("No file is currently open." & ControlChars.CrLf & _
            "Double-click background for file-variable list." & ControlChars.CrLf & _
            "Use File-Open menu options or Ctrl-O")
            Me.Close()
            Exit Sub
        End If
        ' A nonzero result from reading the header stops the form here, before the data file is
        ' opened.
        Globals.ErrorFlag = MyHeader.ReadHeaderFile(Globals.CurrentFile)
        If Globals.ErrorFlag <> 0 Then
            MessageBox.Show("Too many cases/variables for this version", "Version Limitation")
            Me.Close()
            Exit Sub
        End If
        MyData.OpenDataFile()
        'List variables in list box

        InitListbox()

        InitGrid()

        ' Set only after the header read, data file open and grid setup have all run.
        Globals.AnovaChoice = 2
    End Sub
    Private Sub InitListbox()
        Dim i As Integer

        ' Guarded because setting SelectedIndex to 0 on an empty list raises
        ' ArgumentOutOfRangeException.
        If MyHeader.VariableCount > 0 Then
            For i = 0 To MyHeader.VariableCount - 1
                lstAvailable.Items.Add(MyHeader.VariableInfo(i).Name)
            Next
            ' Selecting the first name gives lstAvailable.Text a value, so Select One works
            ' without a click first.
            lstAvailable.SelectedIndex = 0      'put first item in visible box
        End If
    End Sub
    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Close()
    End Sub
    ''' <summary>
    ''' Adds six string columns to MyDataTable and binds the grid to it through a DataSet. Each
    ''' column style MappingName must equal a column name, and the table style must equal
    ''' "FileData", for the styles to apply. Running it twice on the same table would throw, because
    ''' DataTable rejects a duplicate column name.
    ''' </summary>
    Private Sub InitGrid()
        Dim MyDataColumn As DataColumn
        Dim tablestyle As DataGridTableStyle
        Dim columnstyle0, columnstyle1, columnstyle2, columnstyle3 As DataGridTextBoxColumn
        Dim columnstyle4, columnstyle5 As DataGridTextBoxColumn

        ' Create columns, set caption and add to DataTable. 
        MyDataColumn = New DataColumn()
        MyDataColumn.DataType = System.Type.GetType("System.String")
        MyDataColumn.ColumnName = "Variable"
        MyDataColumn.Unique = False
        MyDataTable.Columns.Add(MyDataColumn)
        MyDataColumn = New DataColumn()
        MyDataColumn.DataType = System.Type.GetType("System.String")
        MyDataColumn.ColumnName = "Mean"
        MyDataColumn.Unique = False
        MyDataTable.Columns.Add(MyDataColumn)
        MyDataColumn = New DataColumn()
        MyDataColumn.DataType = System.Type.GetType("System.String")
        MyDataColumn.ColumnName = "Std. Dev."
        MyDataColumn.Unique = False
        MyDataTable.Columns.Add(MyDataColumn)
        MyDataColumn = New DataColumn()
        MyDataColumn.DataType = System.Type.GetType("System.String")
        MyDataColumn.ColumnName = "#"
        MyDataColumn.Unique = False
        MyDataTable.Columns.Add(MyDataColumn)
        MyDataColumn = New DataColumn()
        MyDataColumn.DataType = System.Type.GetType("System.String")
        MyDataColumn.ColumnName = "Duncans"
        MyDataColumn.Unique = False
        MyDataTable.Columns.Add(MyDataColumn)
        MyDataColumn = New DataColumn()
        MyDataColumn.DataType = System.Type.GetType("System.String")
        MyDataColumn.ColumnName = "Newman-Keuls"
        MyDataColumn.Unique = False
        MyDataTable.Columns.Add(MyDataColumn)

        MyDataset = New DataSet()
        'Add the DataTable to the DataSet . 
        MyDataset.Tables.Add(MyDataTable)

        ' Binding is by table name, which is why the DataTable was created as "FileData".
        DataGrid1.SetDataBinding(MyDataset, "FileData")

        tablestyle = New DataGridTableStyle()
        tablestyle.MappingName = "FileData"
        columnstyle0 = New DataGridTextBoxColumn()
        columnstyle0 = New DataGridTextBoxColumn()
        columnstyle0.MappingName = "Variable"
        columnstyle0.HeaderText = "Variable"
        columnstyle0.Width = 80
        tablestyle.GridColumnStyles.Add(columnstyle0)
        'Column style 2 center first column
        columnstyle1 = New DataGridTextBoxColumn()
        columnstyle1 = New DataGridTextBoxColumn()
        columnstyle1.MappingName = "Mean"
        columnstyle1.HeaderText = "Mean"
        columnstyle1.Alignment = HorizontalAlignment.Center
        columnstyle1.Width = 80
        tablestyle.GridColumnStyles.Add(columnstyle1)
        'Column style 3 center first column
        columnstyle2 = New DataGridTextBoxColumn()
        columnstyle2 = New DataGridTextBoxColumn()
        columnstyle2.MappingName = "Std. Dev."
        columnstyle2.HeaderText = "Std. Dev."
        columnstyle2.Alignment = HorizontalAlignment.Center
        columnstyle2.Width = 80
        tablestyle.GridColumnStyles.Add(columnstyle2)
        'Column style 4 center first column
        columnstyle3 = New DataGridTextBoxColumn()
        columnstyle3 = New DataGridTextBoxColumn()
        columnstyle3.MappingName = "#"
        columnstyle3.HeaderText = "#"
        columnstyle3.Alignment = HorizontalAlignment.Center
        columnstyle3.Width = 40
        tablestyle.GridColumnStyles.Add(columnstyle3)
        'Column style 5 center first column
        columnstyle4 = New DataGridTextBoxColumn()
        columnstyle4 = New DataGridTextBoxColumn()
        columnstyle4.MappingName = "Duncans"
        columnstyle4.HeaderText = "Duncans"
        columnstyle4.Alignment = HorizontalAlignment.Center
        columnstyle4.Width = 80
        tablestyle.GridColumnStyles.Add(columnstyle4)
        'Column style 6 center first column
        columnstyle5 = New DataGridTextBoxColumn()
        columnstyle5 = New DataGridTextBoxColumn()
        columnstyle5.MappingName = "Newman-Keuls"
        columnstyle5.HeaderText = "Newman-Keuls"
        columnstyle5.Alignment = HorizontalAlignment.Center
        columnstyle5.Width = 90
        tablestyle.GridColumnStyles.Add(columnstyle5)

        'Assign Style to datagrid
        DataGrid1.TableStyles.Add(tablestyle)


    End Sub

    ''' <summary>
    ''' Moves all names back to the available list and empties every result box and the grid, so a
    ''' later Print shows only headings and blank fields.
    ''' </summary>
    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        btnUnselecteAll_Click(sender, e)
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
        txtBartlett.Text = ""
        txtLSD.Text = ""
        txtTukey.Text = ""
        MyDataTable.Clear()
    End Sub

    ''' <summary>
    ''' Builds a fixed-width text report from the current result boxes and grid rows, then sends it
    ''' to clsPrint with the print dialog. Nothing prints when no variable is selected.
    ''' </summary>
    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        Dim i As Integer
        Dim message As String
        Dim MyPrint As New clsPrint


        If lstSelected.Items.Count = 0 Then Exit Sub
        message = "Variables: "
        ' The loop stops one short, leaving i at the last index for the line after it: names A,B,C
        ' give "A, B, " and then "C". With a single name the loop does not run and i stays 0.
        For i = 0 To lstSelected.Items().Count() - 2
            message = message & lstSelected.Items(i).ToString() & ", "
        Next
        message = message & lstSelected.Items(i).ToString() & ControlChars.CrLf & ControlChars.CrLf
        ' Alignment widths in the format strings keep the headings and the Column, Row, Error and
        ' Total lines in matching columns.
        message = message & String.Format("             {0,20} {1,10} {2,15} {3,15} {4,15}", _
            "Sum of Squares", "DOF", "Mean Squares", "F Statistic", "Probability") & ControlChars.CrLf
        message = message & String.Format("Column Means {0,20} {1,10} {2,15} {3,15} {4,15}", _
            txtTreatmentSS.Text, txtTreatmentDOF.Text, txtTreatmentMS.Text, txtF.Text, txtProb.Text) & ControlChars.CrLf
        message = message & String.Format("   Row Means {0,20} {1,10} {2,15} {3,15} {4,15}", _
            txtBlockSS.Text, txtBlockDOF.Text, txtBlockMS.Text, txtBlockF.Text, txtBlockProb.Text) & ControlChars.CrLf
        message = message & String.Format("       Error {0,20} {1,10} {2,15}", _
            txtErrorSS.Text, txtErrorDOF.Text, txtErrorMS.Text) & ControlChars.CrLf
        message = message & String.Format("       Total {0,20} {1,10}", _
            txtTotalSS.Text, txtTotalDOF.Text) & ControlChars.CrLf & ControlChars.CrLf
        message = message & String.Format("{0,20} {1,12} {2,10} {3,15} {4,10} {5,15}", _
            "Barlett's Chi Square", txtBartlett.Text, "LSD", txtLSD.Text, "Tukey", txtTukey.Text) & ControlChars.CrLf & ControlChars.CrLf

        message = message & "Post Hoc" & ControlChars.CrLf & ControlChars.CrLf

        message = message & String.Format("{0,15} {1,15} {2,15} {3,12} {4,15} {5,15}", _
               "Variable", "Mean", "Std. Dev.", "#", "Duncans", "Newman-Keuls") & ControlChars.CrLf

        ' The post hoc rows are read by position from the table FillTable wrote on the last
        ' Calculate. After Clear the table is empty, so no rows are printed.
        For i = 0 To MyDataTable.Rows.Count - 1
            message = message & String.Format("{0,15} {1,15} {2,15} {3,12} {4,15} {5,15}", _
            MyDataTable.Rows(i).Item(0).ToString(), MyDataTable.Rows(i).Item(1).ToString, MyDataTable.Rows(i).Item(2).ToString, _
            MyDataTable.Rows(i).Item(3).ToString, MyDataTable.Rows(i).Item(4).ToString, MyDataTable.Rows(i).Item(5).ToString) & ControlChars.CrLf
        Next
        ' The title carries the current file name; the assembled text is the whole report body.
        MyPrint.PrintReport("Two-way ANOVA, File: " & Globals.CurrentFile, PrintDialog1, message)


    End Sub

    ''' <summary>
    ''' Double-clicking an available name acts like Select One.
    ''' </summary>
    Private Sub lstAvailable_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstAvailable.DoubleClick
        btnSelectOne_Click(sender, e)
    End Sub
    ''' <summary>
    ''' Double-clicking a selected name acts like Unselect One.
    ''' </summary>
    Private Sub lstSelected_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstSelected.DoubleClick
        btnUnselectOne_Click(sender, e)
    End Sub


End Class
