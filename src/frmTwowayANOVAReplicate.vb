''' <summary>
''' Runs a two-way analysis of variance with replication on variables from the open data file. Each
''' selected variable is a column level, and each run of consecutive cases, as many as the replicate
''' count, is a row level. Load reads the file header, opens the data file and fills the available
''' list, and the select and unselect buttons move names between that list and the selected list.
''' The calculate handler maps selected names to header indexes and reads each value once in block,
''' replicate, variable order while summing raw, cell, row and column totals. It then derives sums
''' of squares, degrees of freedom, mean squares and three F tests into the result boxes. The print
''' handler formats those boxes into a report, and clear resets the lists and results.
''' </summary>
Public Class frmTwowayANOVAReplicate
    Inherits System.Windows.Forms.Form

    ' ----------------+
    ' GLOBAL DATA     |
    ' ----------------+

    ' DECL SOME GLOBAL INTS FOR BUTTON PROC SHARING
    Dim ElementsUsed, ADFlag, RDigits, mCases As Integer
    ''' <summary>
    ''' Filled by ReadHeaderFile in Load; its variable names populate the list box and its
    ''' per-variable case counts set the block layout through SetupVariableIndexes.
    ''' </summary>
    Dim MyHeader As New clsFileHeader
    Dim MyDataTable As New DataTable("FileData")
    Dim MyDataset As DataSet
    Dim VarData As VariableData
    ''' <summary>
    ''' Built on MyHeader, so it is opened in Load only after the header has been read;
    ''' btnCalc_Click pulls each value through it by variable index and case number.
    ''' </summary>
    Dim MyData As New clsFileData(MyHeader)
    ''' <summary>
    ''' Header index of each selected variable, in list order; element k-1 is the column read for
    ''' loop variable k.
    ''' </summary>
    Dim VariableIndexes() As Integer
    ''' <summary>
    ''' Four slots per selected variable: slot 0 holds the header index and slot 2 the case count;
    ''' the other two slots are not written in this form.
    ''' </summary>
    Dim means() As Double
    Dim ThisData() As Double
    ''' <summary>
    ''' Result table filled by btnCalc_Click, indexed by the SUM_SQUARE_, DOF_, MEAN_SQ_, F_STAT and
    ''' probability constants; it is resized to 21 elements on each run.
    ''' </summary>
    Dim Answers() As Double
    Dim temp() As Double
    ''' <summary>
    ''' Running column totals, one per selected variable at indexes 1 to NumberSelected; index 0 is
    ''' not used.
    ''' </summary>
    Dim ColAdjust() As Double
    ''' <summary>
    ''' Reused for all three F tests: degrees of freedom and statistic are written in,
    ''' F_Distribution is called, and the probability is read back from Prob1 before the next test
    ''' overwrites it.
    ''' </summary>
    Dim CalcDist As Distribution
    ''' <summary>
    ''' Per-block cell totals for each column, with the same 1-based indexing as ColAdjust; cleared
    ''' after each row block so each entry holds one cell's sum.
    ''' </summary>
    Dim RepAdjust() As Double
    Dim hold() As Summary
    Const COL_MEANS = 0
    Const ROW_MEANS = 1
    Const INTER_MEANS = 2

    ''' <summary>
    ''' Row levels are consecutive blocks of LastRep cases and column levels are the selected
    ''' variables, so each cell holds LastRep values. With 2 variables, 4 cases and 2 replicates,
    ''' cases 0-1 form block 0 and cases 2-3 block 1, giving 2x2 cells of 2 values. Any exception,
    ''' including one from a blank or non-numeric replicate count, or from a zero count in Mod,
    ''' lands in the catch, which shows the message and logs it.
    ''' </summary>
    Private Sub btnCalc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCalc.Click

        Try

            Dim CasesPerVariable, VarNum, VarIx, LastRep, Cases, i, j, k As Integer
            Dim RowBlocks, total, rowtotal, ColumnTerm, RawSumSq, CellTerm, RowTerm, grandtotal, grandmean, x As Double

            Dim MaxFreqs As Integer = 21

            NumberSelected = lstSelected.Items.Count
            LastRep = CInt(txtReplicates.Text)


            ' Sized before SetupVariableIndexes writes into them; arrays passed ByVal still share
            ' their elements, so the callee's writes reach these fields.
            ReDim means(NumberSelected * 4)
            ReDim VariableIndexes(NumberSelected)

            'SETUP VARIABLE INDEXES
            SetupVariableIndexes(CasesPerVariable, means, NumberSelected, VariableIndexes)

            'ERROR IF NOT AT LEAST 2 VARIABLES SELECTED
            If NumberSelected < 2 Or (CasesPerVariable Mod LastRep <> 0) Then
                ' Reached when fewer than two columns are chosen or the largest case count is not
                ' a multiple of the replicate count, e.g. 10 cases with 3 replicates; nothing is
                ' computed.
                MessageBox.Show("Error: 1) You must select more than one variable and 2) cases must be evenly divided by replicates", "Input Error")
                Exit Sub
            End If

            ' Only indexes 1 to NumberSelected are used below; ReDim also zeroes both arrays, so
            ' totals never carry over from an earlier click.
            ReDim ColAdjust((NumberSelected + 1 + (NumberSelected + 1)) * 2)
            ReDim RepAdjust(NumberSelected * CasesPerVariable)

            VarIx = 0
            Cases = 0
            rowtotal = 0
            grandmean = 0
            RowTerm = 0
            ' Number of row levels; the divisibility check above makes it a whole number, e.g. 12
            ' cases over 3 replicates gives 4 blocks.
            RowBlocks = CasesPerVariable / LastRep 'replicates

            'FOR EACH ROW with REPLICATES
            For i = 0 To RowBlocks - 1

                'FOR EACH REPLICATE IN BLOCK
                total = 0
                ' Each replicate row reads one value from every selected variable at the same case
                ' number, so a block consumes LastRep consecutive cases.
                For j = 0 To LastRep - 1

                    'FOR EACH VARIABLE
                    For k = 1 To NumberSelected
                        VarNum = VariableIndexes(k - 1)

                        'READ A DATA VALUE
                        x = MyData.ReadOneValue(VarNum, Cases, EXCLUDEMISSINGDATA)

                        total += x

                        'TALLY COL & REP ADJUST
                        RepAdjust(k) += x
                        ' Sum of every squared value, the raw part of the total sum of squares;
                        ' like CellTerm and grandtotal it is a local Double that starts at zero on
                        ' each click.
                        RawSumSq += x * x
                        ColAdjust(k) += x
                    Next
                    ' Advanced once per replicate row, not per variable, because all variables
                    ' share the case number.
                    Cases += 1
                Next
                grandtotal += total

                For j = 1 To NumberSelected
                    ' Cell term: each cell total squared over its LastRep values, e.g. a cell
                    ' summing 10 with 2 replicates adds 50. Clearing the entry here starts the
                    ' next block's cells from zero.
                    CellTerm += RepAdjust(j) * RepAdjust(j) / (LastRep)
                    RepAdjust(j) = 0
                Next

                ' Row-block term: the block total squared over its n*c values.
                RowTerm += total * total / (LastRep * NumberSelected)
            Next

            For i = 1 To NumberSelected
                ' Column term: each column holds CasesPerVariable values.
                ColumnTerm += ColAdjust(i) * ColAdjust(i) / CasesPerVariable
            Next

            ReDim Answers(20)

            Dim SS As Double

            'TOTAL VALUES
            Dim TotalValues As Integer

            ' TotalValues is the total count of values N. SS/TotalValues is the correction term;
            ' a grand total of 60 over 12 values gives 300.
            TotalValues = CasesPerVariable * NumberSelected
            SS = grandtotal * grandtotal

            ' Each line subtracts the correction term from its raw term; the interaction is what
            ' the cell term holds beyond rows and columns, and the error is the remainder, which
            ' reduces to RawSumSq minus CellTerm.
            Answers(SUM_SQUARE_TOTAL) = RawSumSq - SS / TotalValues
            Answers(SUM_SQUARE_ROW) = RowTerm - SS / TotalValues
            Answers(SUM_SQUARE_COLUMN) = ColumnTerm - SS / TotalValues
            Answers(SUM_SQUARE_INTER) = CellTerm - ColumnTerm - RowTerm + SS / TotalValues
            Answers(SUM_SQUARE_ERROR) = Answers(SUM_SQUARE_TOTAL) - Answers(SUM_SQUARE_ROW) - Answers(SUM_SQUARE_COLUMN) - Answers(SUM_SQUARE_INTER)

            ' With r blocks, c columns and n replicates: row r-1, column c-1, interaction
            ' (r-1)(c-1), error rc(n-1), total rcn-1. For r=2, c=2, n=2 this gives 1, 1, 1, 4 and
            ' 7, and the first four add up to the total.
            Answers(DOF_ROW_MEAN) = RowBlocks - 1
            Answers(DOF_COL_MEAN) = NumberSelected - 1
            Answers(DOF_INTER_MEAN) = (RowBlocks - 1) * (NumberSelected - 1)
            ' With one replicate, CasesPerVariable equals RowBlocks so this is 0, and the Double
            ' divisions below yield infinite or NaN mean squares and F values instead of raising.
            Answers(DOF_ERROR) = NumberSelected * (CasesPerVariable - RowBlocks)
            Answers(DOF_TOTAL) = NumberSelected * CasesPerVariable - 1

            Answers(MEAN_SQ_ROW) = Answers(SUM_SQUARE_ROW) / Answers(DOF_ROW_MEAN)
            Answers(MEAN_SQ_COL) = Answers(SUM_SQUARE_COLUMN) / Answers(DOF_COL_MEAN)
            Answers(MEAN_SQ_INTER) = Answers(SUM_SQUARE_INTER) / Answers(DOF_INTER_MEAN)
            Answers(MEAN_SQ_ERROR) = Answers(SUM_SQUARE_ERROR) / Answers(DOF_ERROR)

            ' All three F ratios share the error mean square as denominator; the column test is
            ' stored under F_STAT and PROB.
            Answers(F_STAT) = Answers(MEAN_SQ_COL) / Answers(MEAN_SQ_ERROR)

            CalcDist.DF1 = Answers(DOF_COL_MEAN)
            CalcDist.DF2 = Answers(DOF_ERROR)
            CalcDist.Stat = Answers(F_STAT)

            Dim success As Boolean

            ' Each test must call F_Distribution and read Prob1 before the next test rewrites
            ' CalcDist.
            success = F_Distribution(CalcDist)

            Answers(PROB) = CalcDist.Prob1

            Answers(F_STAT_ROW) = Answers(MEAN_SQ_ROW) / Answers(MEAN_SQ_ERROR)

            CalcDist.DF1 = Answers(DOF_ROW_MEAN)
            CalcDist.DF2 = Answers(DOF_ERROR)
            CalcDist.Stat = Answers(F_STAT_ROW)

            success = F_Distribution(CalcDist)

            Answers(ROW_PROB) = CalcDist.Prob1

            Answers(F_STAT_INTER) = Answers(MEAN_SQ_INTER) / Answers(MEAN_SQ_ERROR)

            CalcDist.DF1 = Answers(DOF_INTER_MEAN)
            CalcDist.DF2 = Answers(DOF_ERROR)
            CalcDist.Stat = Answers(F_STAT_INTER)

            success = F_Distribution(CalcDist)

            Answers(INTER_PROB) = CalcDist.Prob1

            ' success holds only the interaction test's result, so that call alone decides whether
            ' the boxes are filled.
            If success Then
                ' FormatANumber's first argument sets the decimals: 4 for sums and mean squares, 0
                ' for degrees of freedom, 6 for the column F and 8 for the column and row
                ' probabilities.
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
            End If

        Catch ex As Exception
            Dim msg As New clsErrorLog
            MessageBox.Show("Error: " & ex.Message, "Process Error")
            ' The log line names the analysis and CurrentFile so the entry can be traced to a data
            ' file.
            msg.WriteLogFile(ex.Message & " Twoway (Rep) ANOVA error, file = " & CurrentFile)
        End Try

    End Sub

    ''' <summary>
    ''' Maps each selected name to its header index by scanning all header variables, and returns
    ''' through max the largest TotalCases among the selected ones, which the caller uses as
    ''' CasesPerVariable. A name with no header match leaves its VarIndexes entry at 0; if names
    ''' repeat in the header, the last match wins for the index.
    ''' </summary>
    Private Sub SetupVariableIndexes(ByRef max As Integer, ByVal means() As Double, _
                                    ByVal selected As Integer, ByVal VarIndexes() As Integer)
        'MAKE SURE CALLED SUB CHECKS NUMBER SELECTED!! Needed for "max" output

        Dim item As String
        Dim i, j, ThisOne, NumberFound As Integer

        max = 0
        NumberFound = 0

        For i = NumberFound To selected - 1
            For j = 0 To MyHeader.VariableCount - 1

                item = lstSelected.Items(i).ToString

                If MyHeader.VariableInfo(j).Name = lstSelected.Items(i).ToString Then
                    ' Each selected variable owns four consecutive slots in means, so the second
                    ' selected name writes slots 4 and 6.
                    ThisOne = i * 4
                    means(ThisOne) = j
                    means(ThisOne + 2) = MyHeader.VariableInfo(j).TotalCases
                    VarIndexes(i) = j
                    If means(ThisOne + 2) > max Then max = means(ThisOne + 2)
                End If
            Next

        Next

    End Sub

    ''' <summary>
    ''' Copies every available name in order, then clears the source list, leaving no highlight in
    ''' it.
    ''' </summary>
    Private Sub btnSelectAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelectAll.Click
        Dim i, j As Integer

        i = lstAvailable.Items.Count
        For j = 0 To i - 1
            lstSelected.Items.Add(lstAvailable.Items(j))
        Next

        lstAvailable.Items.Clear()
    End Sub

    ''' <summary>
    ''' Moves the highlighted name; Remove by text takes the first matching item, and reselecting
    ''' index 0 lets repeated clicks keep moving names from the top.
    ''' </summary>
    Private Sub btnSelectOne_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelectOne.Click

        If lstAvailable.Text = "" Then Exit Sub

        'MSFLEX AVAILABLE, SELECTED
        lstSelected.Items.Add(lstAvailable.Text)

        'LISTBOX UPDATE
        lstAvailable.Items.Remove(lstAvailable.Text)
        If lstAvailable.Items.Count > 0 Then
            lstAvailable.SelectedIndex = 0
        End If

    End Sub

    ''' <summary>
    ''' Returns all names to the available list, appended after any still there, so the header order
    ''' is not restored.
    ''' </summary>
    Private Sub btnUnselecteAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUnselecteAll.Click
        Dim i, j As Integer

        i = lstSelected.Items.Count
        For j = 0 To i - 1
            lstAvailable.Items.Add(lstSelected.Items(j))
        Next

        lstSelected.Items.Clear()
        If lstAvailable.Items.Count > 0 Then
            lstAvailable.SelectedIndex = 0
        End If
    End Sub

    ''' <summary>
    ''' Mirror of btnSelectOne_Click; afterwards the highlight is set on the available list, not the
    ''' selected one.
    ''' </summary>
    Private Sub btnUnselectOne_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUnselectOne.Click
        If lstSelected.Text = "" Then Exit Sub

        'MSFLEX AVAILABLE, SELECTED
        lstAvailable.Items.Add(lstSelected.Text)

        'LISTBOX UPDATE
        lstSelected.Items.Remove(lstSelected.Text)
        If lstAvailable.Items.Count > 0 Then
            lstAvailable.SelectedIndex = 0
        End If
    End Sub

    ''' <summary>
    ''' Closes the form when no file is open or the header read returns a nonzero flag. Otherwise it
    ''' opens the data and then fills the list, which depends on the header already being read.
    ''' </summary>
    Private Sub frmTwowayANOVAReplicate_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Text = Text & ":   " & CurrentFile

        'READ THE HEADER INFO
        If CurrentFile = "" Then
            MessageBox.Show("No file is currently open." & vbCrLf & "Double-click background for file-variable list." & vbCrLf & "Use File-Open menu options or Ctrl-O")
            Me.Close()
            Exit Sub
        End If

        ErrorFlag = MyHeader.ReadHeaderFile(CurrentFile)
        If ErrorFlag <> 0 Then
            MessageBox.Show("Too many cases/variables for this version", "Version Limitation")
            Me.Close()
            Exit Sub
        End If

        'OPEN THE DATA FILE
        MyData.OpenDataFile()

        'INIT LISTBOX
        InitListbox()

        'INITIAL DEFAULT VALUE
        AnovaChoice = 4

    End Sub

    ''' <summary>
    ''' Fills the available list in header order and highlights the first name so the select button
    ''' works at once; with no variables the list stays empty.
    ''' </summary>
    Private Sub InitListbox()

        'POPULATE FIRST LISTBOX WITH VARIABLE NAMES
        If MyHeader.VariableCount > 0 Then

            Dim i As Integer

            For i = 0 To MyHeader.VariableCount - 1
                lstAvailable.Items.Add(MyHeader.VariableInfo(i).Name)
            Next i
            lstAvailable.SelectedIndex = 0
        End If

    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

    Private Sub btnControlUnselect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If txtReplicates.Text = "" Then Exit Sub

        'MSFLEX AVAILABLE, CONTROLS
        lstAvailable.Items.Add(txtReplicates.Text)

        'LISTBOX UPDATE
        If lstAvailable.Items.Count > 0 Then
            lstAvailable.SelectedIndex = 0
        End If
    End Sub

    Private Sub btnControlSelect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If lstAvailable.Text = "" Then Exit Sub

        'MSFLEX AVAILABLE, CONTROLS
        lstAvailable.Items.Remove(lstAvailable.Text)

        'LISTBOX UPDATE
        If lstAvailable.Items.Count > 0 Then
            lstAvailable.SelectedIndex = 0
        End If
    End Sub

    ''' <summary>
    ''' Builds a fixed-width text report from the result boxes rather than from Answers, so it
    ''' prints whatever is displayed, blanks if no calculation has run.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        Dim i As Integer
        Dim Report As New clsPrint
        Dim ReportString As String

        If lstSelected.Items.Count = 0 Then Exit Sub
        ReportString = "Variables: "

        ' The loop adds all but the last name with a trailing comma; on exit i equals Count - 1,
        ' so the next line adds the last name. With three names the loop runs for 0 and 1 and
        ' exits with i at 2.
        For i = 0 To lstSelected.Items.Count - 2
            ReportString = ReportString & lstSelected.Items(i).ToString & ", "
        Next
        ReportString = ReportString & lstSelected.Items(i).ToString & vbCrLf

        ReportString = ReportString & "Cases per replicate: " & txtReplicates.Text & vbCrLf & vbCrLf

        ' Each {n,w} item right-aligns its value in w characters, so the headers and the rows
        ' below line up after the row labels.
        ReportString = ReportString & _
                    String.Format("             {0,20} {1,10} {2,15} {3,15} {4,15}", _
                    "Sum of Squares", "DOF", "Mean Squares", "F Statistic", "Probability") & vbCrLf

        ReportString = ReportString & String.Format("Column Means {0,20} {1,10} {2,15} {3,15} {4,15}", _
                 txtTreatmentSS.Text, txtTreatmentDOF.Text, txtTreatmentMS.Text, _
                 txtF.Text, txtProb.Text) & vbCrLf

        ReportString = ReportString & String.Format("   Row Means {0,20} {1,10} {2,15} {3,15} {4,15}", _
                 txtBlockSS.Text, txtBlockDOF.Text, txtBlockMS.Text, _
                 txtBlockF.Text, txtBlockProb.Text) & vbCrLf

        ReportString = ReportString & String.Format(" Interaction {0,20} {1,10} {2,15} {3,15} {4,15}", _
                 txtInteractionSS.Text, txtInteractionDOF.Text, txtInteractionMS.Text, _
                 txtInteractionF.Text, txtInteractionProb.Text) & vbCrLf

        ' Error and total rows have no F or probability, so they format only the leading columns.
        ReportString = ReportString & String.Format("       Error {0,20} {1,10} {2,15}", _
                 txtErrorSS.Text, txtErrorDOF.Text, txtErrorMS.Text) & vbCrLf


        ReportString = ReportString & String.Format("       Total {0,20} {1,10}", _
                txtTotalSS.Text, txtTotalDOF.Text) & vbCrLf & vbCrLf

        Report.PrintReport("Two-way ANOVA with Replicate, File: " & CurrentFile, PrintDialog1, ReportString)

    End Sub

    ''' <summary>
    ''' Double-clicking a name acts like the matching single-move button.
    ''' </summary>
    Private Sub lstAvailable_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstAvailable.DoubleClick
        btnSelectOne_Click(sender, e)
    End Sub

    Private Sub lstSelected_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstSelected.DoubleClick
        btnUnselectOne_Click(sender, e)
    End Sub

    ''' <summary>
    ''' Unselects all names first, then blanks the replicate count and every result box so old
    ''' results are not printed against a new selection.
    ''' </summary>
    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        btnUnselecteAll_Click(sender, e)
        txtReplicates.Text = ""
        txtTreatmentSS.Text = ""
        txtBlockSS.Text = ""
        txtInteractionSS.Text = ""
        txtErrorSS.Text = ""
        txtTotalSS.Text = ""
        txtTreatmentDOF.Text = ""
        txtBlockDOF.Text = ""
        txtInteractionDOF.Text = ""
        txtErrorDOF.Text = ""
        txtTotalDOF.Text = ""
        txtTreatmentMS.Text = ""
        txtBlockMS.Text = ""
        txtInteractionMS.Text = ""
        txtErrorMS.Text = ""
        txtF.Text = ""
        txtBlockF.Text = ""
        txtInteractionF.Text = ""
        txtProb.Text = ""
        txtBlockProb.Text = ""
        txtInteractionProb.Text = ""
    End Sub

End Class
