''' <summary>
''' Runs a one-way analysis of variance in which one variable holds the measurements and a second,
''' control variable splits the cases into levels. Load reads the current file's header into
''' MyHeader and fills both variable lists. btnCalc then reads each level's values through MyData2,
''' builds the ANOVA table, the F probability and Bartlett's statistic, and hands Answers to
''' FillTable. FillTable sorts the per-level results and writes them into the grid that InitGrid
''' bound. The means array is shared by btnCalc and FillTable and is reordered in place, and
''' btnPrint builds its report from the text boxes and the grid rows.
''' </summary>
Public Class frmOneWayAnovaControl
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Header of the current file, filled by ReadHeaderFile in Load; both data readers are built on
    ''' this same instance, so they see what Load read.
    ''' </summary>
    Dim MyHeader As New clsFileHeader()
    Dim VarData As VariableData
    Dim MyData1 As New clsFileData(MyHeader)
    Dim MyData2 As New clsFileData(MyHeader)
    Dim ControlGroupings() As Double
    Dim Data1() As Double
    Dim Data2() As Double

    ''' <summary>
    ''' Per-level results written by btnCalc, then reordered in place by FillTable, so after a
    ''' calculation its blocks are no longer in control-variable order.
    ''' </summary>
    Dim means() As Double
    Dim ThisData() As Double
    Dim Answers() As Double
    Dim CalcDist As Distribution
    Dim VariableIndexes() As Integer

    ''' <summary>
    ''' The table name "FileData" must match both the SetDataBinding member and the table style's
    ''' MappingName in InitGrid, or the column styles are not applied.
    ''' </summary>
    Dim MyDataTable As New System.Data.DataTable("FileData")
    Dim MyDataset As DataSet

    Private Sub frmOneWayAnovaControl_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' In VB a string compared with Nothing is treated as an empty string, so an empty path
        ' also skips reading and leaves both lists unfilled.
        If CurrentFile <> Nothing Then
            ErrorFlag = MyHeader.ReadHeaderFile(CurrentFile)
            If ErrorFlag <> 0 Then
                MessageBox.Show("Too many cases/variables for this version", "Version Limitation")
                Me.Close()
                Return
            End If
            InitVariableList(cmbVariable1, MyHeader)
            ' With a single variable, cmbVariable2 stays empty and btnCalc stops at its
            ' two-variable check.
            If MyHeader.VariableCount > 1 Then
                InitVariableList(cmbVariable2, MyHeader)
                ' Picks the second variable as the default control, so the two lists start on
                ' different variables.
                cmbVariable2.SelectedIndex = 1
            End If
        End If
        ' InitGrid adds named columns to MyDataTable; running it a second time on the same table
        ' would throw on the duplicate column names.
        InitGrid()
        AnovaChoice = 1
    End Sub

    Private Sub btnCalc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCalc.Click
        Dim i As Integer
        Dim j As Integer
        Dim Ndata As Integer
        Dim IndexGroup1 As Integer
        Dim IndexGroup2 As Integer
        Dim ValuesUsed As Integer
        Dim df1 As Double
        Dim df2 As Double
        Dim dfTotal As Double
        Dim dfError As Double
        Dim SumOfSquares As Double
        Dim SumOfPooledSquares As Double
        Dim SumOfValues1 As Double
        Dim SumOfValuesSquared As Double
        Dim N As Double
        Dim Denominator As Double
        Dim p As Double
        Dim SumLogVar As Double
        Dim CompA As Double
        Dim Bartlett As Double
        Dim OK As Boolean
        Dim StdDevResult As Integer
        Dim Mean1 As Double
        Dim StDev1 As Double
        Dim PooledVariance As Double
        Dim StdError As Double
        Dim index As Integer
        Dim Var As Double
        Dim NTotal As Integer
        Dim MeanTemp As Double
        Dim SumValues As Double
        Try
            ' Or evaluates both sides, which is harmless here because both are plain property
            ' reads.
            If cmbVariable1.Text.Length = 0 Or cmbVariable2.Text.Length = 0 Then
                MessageBox.Show("You must select two variables", "Input Error")
                Return
            End If
            IndexGroup1 = cmbVariable1.SelectedIndex
            IndexGroup2 = cmbVariable2.SelectedIndex
            ' Ndata is the last array index over every case, missing ones included: 20 cases plus
            ' 3 missing gives Ndata 22, and ReDim then makes 23 slots.
            Ndata = MyHeader.CaseCount(IndexGroup2) + MyHeader.VariableInfo(IndexGroup2).TotalMissing - 1
            ReDim ControlGroupings(Ndata)
            ReDim Data1(Ndata)
            ' Every slot starts as MISSING, so any slot the reader leaves unwritten stays marked
            ' missing.
            For i = 0 To Ndata
                ControlGroupings(i) = MISSING
            Next
            ' The returned count becomes NumberSelected, and the first NumberSelected entries of
            ' ControlGroupings are used as the levels below.
            NumberSelected = MyData2.ReadControlVariable(ControlGroupings, IndexGroup2, EXCLUDEMISSINGDATA)

            ' Each level takes four slots: control value, mean, count and std dev. Level 2 sits
            ' at 8 to 11.
            ReDim means(NumberSelected * 4)
            ReDim VariableIndexes(NumberSelected)
            ReDim ThisData(ValuesUsed + 1)
            ' Answers holds the fixed ANOVA results below LAST_ONE, and from LAST_ONE on it holds
            ' one mean per level in original level order.
            ReDim Answers(LAST_ONE + NumberSelected * 4)
            For i = 0 To NumberSelected - 1
                ' For the level whose control value is ControlGroupings(i), this returns that
                ' level's count and sets its sum and sum of squares.
                ValuesUsed = MyData2.ReadOneControlVariable(Data1, IndexGroup1, IndexGroup2, EXCLUDEMISSINGDATA, ControlGroupings(i), SumOfValues1, SumOfValuesSquared)
                index = 4 * i
                SumValues = SumValues + SumOfValues1
                SumOfPooledSquares = SumOfPooledSquares + SumOfValuesSquared
                ' This accumulates the total of Ti²/ni over the levels. With level sums 10 and 20
                ' and two values each, it reaches 50 + 200 = 250.
                SumOfSquares = SumOfSquares + SumOfValues1 * SumOfValues1 / ValuesUsed
                NTotal = NTotal + ValuesUsed
                ' Each level stores its control value, which FillTable shows as the row's name.
                means(index) = ControlGroupings(i)
                means(index + 1) = SumOfValues1 / ValuesUsed
                means(index + 2) = ValuesUsed
                StdDevResult = ComputeStdDev(SumOfValuesSquared, SumOfValues1, ValuesUsed, StDev1, Mean1)
                If StdDevResult = 1 Then
                    Var = StDev1 * StDev1
                End If
                means(index + 3) = StDev1
                ' Accumulates (ni - 1)·si², which becomes the pooled variance once it is divided
                ' by N - k.
                PooledVariance = PooledVariance + Var * (ValuesUsed - 1)
                SumLogVar = SumLogVar + (ValuesUsed - 1) * Math.Log10(Var)
                Denominator = Denominator + 1 / (ValuesUsed - 1)
            Next i
            ' N is the error degrees of freedom, total count minus the number of levels: 3 levels
            ' of 5 values give 15 - 3 = 12.
            N = NTotal - NumberSelected
            PooledVariance = PooledVariance / N
            Bartlett = N * Math.Log10(PooledVariance) - SumLogVar
            ' This builds Bartlett's correction 1 + (Σ1/(ni-1) - 1/N)/(3(k-1)). For 3 levels of 5
            ' values: 0.75 - 1/12 = 0.6667, divided by 6 gives 0.1111, plus 1 gives 1.1111.
            Denominator = Denominator - 1 / N
            Denominator = Denominator * (1 / (3.0 * (NumberSelected - 1)))
            Denominator = Denominator + 1
            MeanTemp = 0
            For i = 0 To NumberSelected - 1
                Answers(LAST_ONE + i) = means(i * 4 + 1)
                MeanTemp = MeanTemp + means(i * 4 + 1)
            Next
            MeanTemp = MeanTemp / NumberSelected
            ' The between-levels sum of squares is Σ(Ti²/ni) - T²/N. From the earlier example, 250
            ' - 30²/4 = 250 - 225 = 25.
            Answers(SUM_SQUARE_COLUMN) = SumOfSquares - SumValues * SumValues / NTotal
            Answers(SUM_SQUARE_TOTAL) = SumOfPooledSquares - SumValues * SumValues / NTotal
            ' The error sum of squares is taken as the difference, so it needs no second pass over
            ' the data.
            Answers(SUM_SQUARE_ERROR) = Answers(SUM_SQUARE_TOTAL) - Answers(SUM_SQUARE_COLUMN)
            Answers(DOF_COL_MEAN) = NumberSelected - 1
            Answers(DOF_ERROR) = N
            Answers(DOF_TOTAL) = NTotal - 1
            Answers(MEAN_SQ_COL) = Answers(SUM_SQUARE_COLUMN) / Answers(DOF_COL_MEAN)
            Answers(MEAN_SQ_ERROR) = Answers(SUM_SQUARE_ERROR) / Answers(DOF_ERROR)
            Answers(F_STAT) = Answers(MEAN_SQ_COL) / Answers(MEAN_SQ_ERROR)
            ' The F call reads DF1, DF2 and Stat from CalcDist, and its Prob1 is read after the
            ' call as the probability.
            CalcDist.DF1 = Answers(DOF_COL_MEAN)
            CalcDist.DF2 = Answers(DOF_ERROR)
            CalcDist.Stat = Answers(F_STAT)
            OK = F_Distribution(CalcDist)
            Answers(PROB) = CalcDist.Prob1
            ' The statistic is built with base-10 logs, and 2.3026 (about ln 10) scales it to the
            ' natural-log form of Bartlett's chi-square.
            Answers(Globals.BARTLETT) = 2.3026 * (Bartlett / Denominator)
            ' The text boxes are filled only when the F call returns True, but the post hoc values
            ' and the grid below are filled either way.
            If OK = True Then
                txtTreatmentSS.Text = FormatANumber(4, Answers(SUM_SQUARE_COLUMN))
                txtErrorSS.Text = FormatANumber(4, Answers(SUM_SQUARE_ERROR))
                txtTotalSS.Text = FormatANumber(4, Answers(SUM_SQUARE_TOTAL))
                txtTreatmentDOF.Text = FormatANumber(0, Answers(DOF_COL_MEAN))
                txtErrorDOF.Text = FormatANumber(0, Answers(DOF_ERROR))
                txtTotalDOF.Text = FormatANumber(0, Answers(DOF_TOTAL))
                txtTreatmentMS.Text = FormatANumber(4, Answers(MEAN_SQ_COL))
                txtErrorMS.Text = FormatANumber(4, Answers(MEAN_SQ_ERROR))
                txtF.Text = FormatANumber(6, Answers(F_STAT))
                txtProb.Text = FormatANumber(8, Answers(PROB))
                txtBartlett.Text = FormatANumber(8, Answers(Globals.BARTLETT))
            End If
            ' lsd, tukey, duncans and newman are read only after ComputeTables has run on the
            ' completed Answers, so this call must stay before those reads and before FillTable.
            ComputeTables(Answers, 0)
            txtLSD.Text = FormatANumber(8, lsd(0, 0))
            txtTukey.Text = FormatANumber(8, tukey(0))
            FillTable(Answers)
        Catch ex As Exception
            ' Any failure during the calculation is shown to the user and logged with the current
            ' file name, and the displayed results are left as they were.
            Dim ErrorLog As New clsErrorLog()
            MessageBox.Show("Error: " & ex.Message, "Process Error")
            ErrorLog.WriteLogFile(ex.Message & " Oneway ANOVA (control) error, file = " & CurrentFile)
            Return
        End Try
    End Sub

    Private Sub InitGrid()
        'Initialize variables.
        Dim i As Integer
        Dim newColumn As System.Data.DataColumn
        'Set column constraints.
        'Build the DataTable.
        newColumn = New DataColumn
        newColumn.DataType = Type.GetType("System.String")
        newColumn.ColumnName = "Variable"
        newColumn.Unique = False
        MyDataTable.Columns.Add(newColumn)
        newColumn = New DataColumn
        newColumn.DataType = Type.GetType("System.String")
        newColumn.ColumnName = "Mean"
        newColumn.Unique = False
        MyDataTable.Columns.Add(newColumn)
        newColumn = New DataColumn
        newColumn.DataType = Type.GetType("System.String")
        newColumn.ColumnName = "Std. Dev."
        newColumn.Unique = False
        MyDataTable.Columns.Add(newColumn)
        newColumn = New DataColumn
        newColumn.DataType = Type.GetType("System.String")
        newColumn.ColumnName = "#"
        newColumn.Unique = False
        MyDataTable.Columns.Add(newColumn)
        newColumn = New DataColumn
        newColumn.DataType = Type.GetType("System.String")
        newColumn.ColumnName = "Duncans"
        newColumn.Unique = False
        MyDataTable.Columns.Add(newColumn)
        newColumn = New DataColumn
        newColumn.DataType = Type.GetType("System.String")
        newColumn.ColumnName = "Newman-Keuls"
        newColumn.Unique = False
        MyDataTable.Columns.Add(newColumn)
        ' Build the grid.
        MyDataset = New DataSet
        MyDataset.Tables.Add(MyDataTable)
        DataGrid1.SetDataBinding(MyDataset, "FileData")

        Dim VariableName As DataGridTextBoxColumn
        Dim Mean As DataGridTextBoxColumn
        Dim SD As DataGridTextBoxColumn
        Dim N As DataGridTextBoxColumn
        Dim Duncans As DataGridTextBoxColumn
        Dim Newman As DataGridTextBoxColumn
        Dim DtGridStyle As DataGridTableStyle
        ' Each column style's MappingName must equal a DataTable column name exactly (including
        ' "Std. Dev.", "#" and "Newman-Keuls"), or that grid column is not shown.
        DtGridStyle = New DataGridTableStyle()
        DtGridStyle.MappingName = "FileData"
        VariableName = New DataGridTextBoxColumn()
        VariableName = New DataGridTextBoxColumn
        VariableName.MappingName = "Variable"
        VariableName.HeaderText = "Variable"
        VariableName.Width = 80
        DtGridStyle.GridColumnStyles.Add(VariableName)
        Mean = New DataGridTextBoxColumn
        Mean = New DataGridTextBoxColumn
        Mean.MappingName = "Mean"
        Mean.HeaderText = "Mean"
        Mean.Alignment = HorizontalAlignment.Center
        Mean.Width = 80
        DtGridStyle.GridColumnStyles.Add(Mean)
        SD = New DataGridTextBoxColumn
        SD = New DataGridTextBoxColumn
        SD.MappingName = "Std. Dev."
        SD.HeaderText = "Std. Dev."
        SD.Alignment = HorizontalAlignment.Center
        SD.Width = 80
        DtGridStyle.GridColumnStyles.Add(SD)
        N = New DataGridTextBoxColumn
        N = New DataGridTextBoxColumn
        N.MappingName = "#"
        N.HeaderText = "#"
        N.Alignment = HorizontalAlignment.Center
        N.Width = 40
        DtGridStyle.GridColumnStyles.Add(N)
        Duncans = New DataGridTextBoxColumn
        Duncans = New DataGridTextBoxColumn
        Duncans.MappingName = "Duncans"
        Duncans.HeaderText = "Duncans"
        Duncans.Alignment = HorizontalAlignment.Center
        Duncans.Width = 80
        DtGridStyle.GridColumnStyles.Add(Duncans)
        Newman = New DataGridTextBoxColumn
        Newman = New DataGridTextBoxColumn
        Newman.MappingName = "Newman-Keuls"
        Newman.HeaderText = "Newman-Keuls"
        Newman.Alignment = HorizontalAlignment.Center
        Newman.Width = 90
        DtGridStyle.GridColumnStyles.Add(Newman)
        DataGrid1.TableStyles.Add(DtGridStyle)
    End Sub

    Private Sub FillTable(ByVal Answers() As Double)
        Dim grp As Integer
        Dim indexa As Integer
        Dim indexb As Integer
        Dim dr As DataRow
        Dim index As Integer
        Dim temp As Double

        Try
            ' This is an exchange sort on the mean slots (offset 1 of each four-slot block). For 3
            ' levels and grp 0, indexb takes the values 1 and 5, so the mean at 1 is compared with
            ' the means at 5 and 9.
            For grp = 0 To NumberSelected - 2
                indexa = grp * 4 + 1
                index = grp + 1
                For indexb = indexa To (NumberSelected - 1) * 4 Step 4

                    ' The mean of level grp is compared with each later level's; index tracks that
                    ' later level. Control value and std dev move with the mean, and row 0 of
                    ' duncans and newman moves in step. The result is ascending by mean.
                    If (means(indexa) > means(indexb + 4)) Then
                        temp = means(indexb + 4)
                        means(indexb + 4) = means(indexa)
                        means(indexa) = temp
                        temp = means(indexb + 3)
                        means(indexb + 3) = means(indexa - 1)
                        means(indexa - 1) = temp
                        temp = means(indexb + 6)
                        means(indexb + 6) = means(indexa + 2)
                        means(indexa + 2) = temp
                        temp = duncans(0, index)
                        duncans(0, index) = duncans(0, grp)
                        duncans(0, grp) = temp
                        temp = newman(0, index)
                        newman(0, index) = newman(0, grp)
                        newman(0, grp) = temp
                    End If
                    index = index + 1

                Next indexb
            Next grp
            ' Every grp is compared with every indexb and a swap happens when duncans(0, grp) is
            ' smaller. This full double loop leaves row 0 of duncans ascending: [3,1,2] becomes
            ' [1,2,3]. Each newman entry moves with its duncans entry.
            For grp = 0 To NumberSelected - 1

                For indexb = 0 To NumberSelected - 1
                    If (duncans(0, grp) < duncans(0, indexb)) Then
                        temp = duncans(0, indexb)
                        duncans(0, indexb) = duncans(0, grp)
                        duncans(0, grp) = temp
                        temp = newman(0, indexb)
                        newman(0, indexb) = newman(0, grp)
                        newman(0, grp) = temp
                    End If
                Next
            Next
            ' Clearing first lets a repeat calculation replace the rows, and it makes Rows(grp)
            ' the row just added.
            MyDataTable.Clear()
            For grp = 0 To NumberSelected - 1
                indexa = grp * 4
                ' Slot 0 of each block holds the level's control value, shown as the row's name.
                dr = MyDataTable.NewRow()
                MyDataTable.Rows.Add(dr)
                MyDataTable.Rows(grp).Item(0) = CStr(means(indexa))
                MyDataTable.Rows(grp).Item(1) = FormatANumber(8, means(indexa + 1))
                MyDataTable.Rows(grp).Item(2) = FormatANumber(8, means(indexa + 3))
                ' The "#" column shows the row's 1-based position in the sorted order, not the
                ' count stored at offset 2.
                MyDataTable.Rows(grp).Item(3) = FormatANumber(0, grp + 1)
                ' The first row has no Duncans or Newman-Keuls entry and gets blanks, while every
                ' later row shows row 0 of duncans and newman at its own position.
                If grp > 0 Then
                    MyDataTable.Rows(grp).Item(4) = FormatANumber(8, duncans(0, grp))
                    MyDataTable.Rows(grp).Item(5) = FormatANumber(8, newman(0, grp))
                Else
                    MyDataTable.Rows(grp).Item(4) = " "
                    MyDataTable.Rows(grp).Item(5) = " "
                End If
            Next
        Catch ex As Exception
            Dim ErrorLog As New clsErrorLog()
            MessageBox.Show("Error: " & ex.Message, "Process Error")
            ErrorLog.WriteLogFile(ex.Message & " Oneway ANOVA (fill table) error, file = " & CurrentFile)
            Return
        End Try


    End Sub

    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        ' Only the shown results are reset. means and Answers keep their values until the next
        ' calculation overwrites them.
        txtTreatmentSS.Text = ""
        txtErrorSS.Text = ""
        txtTotalSS.Text = ""
        txtTreatmentDOF.Text = ""
        txtErrorDOF.Text = ""
        txtTotalDOF.Text = ""
        txtTreatmentMS.Text = ""
        txtErrorMS.Text = ""
        txtF.Text = ""
        txtProb.Text = ""
        txtBartlett.Text = ""
        txtLSD.Text = ""
        txtTukey.Text = ""
        MyDataTable.Clear()
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        Dim MyPrinting As New clsPrint()
        Dim ReportData As String
        Dim index As Integer
        ' SelectedItem is Nothing when no variable is chosen; Convert.ToString then gives an empty string.
        ReportData = "Variables: Data - " & Convert.ToString(cmbVariable1.SelectedItem) _
        & ", Control - " & Convert.ToString(cmbVariable2.SelectedItem) & Chr(13) & Chr(10) & Chr(13) & Chr(10)
        ' Alignment values such as {0,20} right-align each field in a column of that width, so the
        ' header columns line up with the value rows below.
        ReportData &= String.Format("             {0,20} {1,10} {2,15} {3,15} {4,15}", _
        "Sum of Squares", "DOF", "Mean Squares", "F Statistic", "Probability") & Chr(13) & Chr(10)
        ' The report reads the formatted text box contents, so it prints whatever is displayed,
        ' including blanks before any calculation.
        ReportData &= String.Format("Column Means {0,20} {1,10} {2,15} {3,15} {4,15}", _
        txtTreatmentSS.Text, txtTreatmentDOF.Text, txtTreatmentMS.Text, txtF.Text, txtProb.Text) & Chr(13) & Chr(10)
        ReportData &= String.Format("       Error {0,20} {1,10} {2,15}", _
        txtErrorSS.Text, txtErrorDOF.Text, txtErrorMS.Text) & Chr(13) & Chr(10)
        ReportData &= String.Format("       Total {0,20} {1,10}", _
        txtTotalSS.Text, txtTotalDOF.Text) & Chr(13) & Chr(10) & Chr(13) & Chr(10)
        ReportData &= String.Format("{0,20} {1,12} {2,10} {3,15} {4,10} {5,15}", _
        "Barlett's Chi Square", txtBartlett.Text, "LSD", txtLSD.Text, "Tukey", txtTukey.Text) & Chr(13) & Chr(10) & Chr(13) & Chr(10)
        ReportData &= "Post Hoc" & Chr(13) & Chr(10) & Chr(13) & Chr(10)
        ReportData &= String.Format("{0,15} {1,15} {2,15} {3,12} {4,15} {5,15}", _
        "Variable", "Mean", "Std. Dev.", "Control #", "Duncans", "Newman-Keuls") & Chr(13) & Chr(10)
        ' Rows come from the grid. After Clear the table is empty, so no rows are printed.
        For index = 0 To MyDataTable.Rows.Count - 1
            ReportData &= String.Format("{0,15} {1,15} {2,15} {3,12} {4,15} {5,15}", _
            MyDataTable.Rows(index).Item(0).ToString(), _
            MyDataTable.Rows(index).Item(1).ToString(), _
            MyDataTable.Rows(index).Item(2).ToString(), _
            MyDataTable.Rows(index).Item(3).ToString(), _
            MyDataTable.Rows(index).Item(4).ToString(), _
            MyDataTable.Rows(index).Item(5).ToString()) & Chr(13) & Chr(10)
        Next index
        ' The title includes CurrentFile, and PrintDialog1 is passed along with the assembled
        ' text.
        MyPrinting.PrintReport("One-way ANOVA with Control, File: " & CurrentFile, PrintDialog1, ReportData)
    End Sub
End Class
