' Runs a one-way analysis of variance in which each selected variable of the open data file is one
' group. On load the form reads the file header into MyHeader, lists its variable names and builds
' a six-column post hoc grid, and the user then moves names into lstSelected. btnCalc works only
' from header totals (case count, sum and sum of squares per variable). It fills the four-slot
' means array and the Answers vector, shows the ANOVA table, F probability and Bartlett statistic,
' passes Answers to ComputeTables and calls FillTable to sort groups by mean and fill the grid.
' Print and Clear read or reset whatever the textboxes and grid currently hold.
Option Strict Off
Option Explicit On 
Imports System.Data.OleDb
Public Class frmOneWayAnova
    Inherits System.Windows.Forms.Form
    Dim ElementsUsed As Integer
    ''' <summary>
    ''' Inside btnCalc a local Boolean of the same name hides this Integer field.
    ''' </summary>
    Dim ADFlag As Integer
    Dim RDigits As Integer
    Dim mCases As Integer

    'added
    Dim MyHeader As New clsFileHeader
    ''' <summary>
    ''' The name FileData is also the key InitGrid uses for the data binding and the table style
    ''' mapping, so the three must stay identical.
    ''' </summary>
    Dim MyDataTable As New DataTable("FileData")
    Dim MyDataset As DataSet
    Dim VarData As VariableData
    Dim MyData As New clsFileData(MyHeader)
    Dim VariableIndexes() As Integer
    ''' <summary>
    ''' Four slots per selected variable, at 4*i onward: header index, mean, case count and standard
    ''' deviation; btnCalc, SetupVariableIndexes and FillTable all read and write this same array.
    ''' </summary>
    Dim means() As Double
    Dim ThisData() As Double
    ''' <summary>
    ''' Result vector addressed by named constants; group means follow from LAST_ONE onward.
    ''' </summary>
    Dim Answers() As Double
    ''' <summary>
    ''' Carries both degrees of freedom and the F value into F_Distribution and brings back Prob1.
    ''' </summary>
    Dim CalcDist As Distribution

    ''' <summary>
    ''' Example with two groups of three cases, sums 6 and 12 and raw sums of squares 14 and 50:
    ''' grand total 18, N 6, treatment SS 60-54=6, total SS 64-54=10, error SS 4, DOF 1/4/5, mean
    ''' squares 6 and 1, F 6.
    ''' </summary>
    Private Sub btnCalc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCalc.Click
        Dim CaseCount As Integer
        Dim i As Integer, k As Integer
        Dim n As Integer = 0
        Dim dof As Double = 0, ssm2 As Double, pterm As Double
        Dim kk As Integer, count As Integer, mdef As Integer
        Dim ssd As Double, ss As Double, avg As Double, vartest As Double
        Dim varssd As Double, varss As Double = 0
        Dim grandTotal As Double
        Dim groupVariance As Double, varmse As Double
        Dim varn As Double
        Dim ADFlag As Boolean

        'protection
        Try

            'check for selected variables
            NumberSelected = lstSelected.Items.Count
            ' With one group the treatment DOF would be 0 and the column mean square would divide
            ' by zero.
            If (NumberSelected < 2) Then
                MessageBox.Show("You must select more than one variable")
                Exit Sub
            End If

            'redim arrays
            ReDim means(NumberSelected * 4)
            ' Maps each list position to its column in MyHeader.VariableInfo.
            ReDim VariableIndexes(NumberSelected)
            ' Also writes the index and count slots of means and returns in n the largest case
            ' count of the selection.
            Call SetupVariableIndexes(n, means, NumberSelected, VariableIndexes)
            ReDim ThisData(n + 1)
            ' Room for the fixed result slots plus the per-group means stored from LAST_ONE.
            ReDim Answers(LAST_ONE + NumberSelected * 4)

            'now loop thru each variable and do calculations
            CaseCount = 0
            avg = 0
            vartest = 0
            ssm2 = 0
            ' One pass gathers the grand total, the summed raw squares, the sum of T squared over
            ' n for each group, and the pieces of Bartlett's test.
            For i = 0 To NumberSelected - 1
                kk = i * 4
                k = VariableIndexes(i)
                'loop for mean and stddev
                count = MyHeader.VariableInfo(k).TotalCases
                avg = MyHeader.VariableInfo(k).Sum
                grandTotal = grandTotal + avg
                vartest = MyHeader.VariableInfo(k).SS
                varss = varss + vartest
                ' Adds T*T/n for this group; the 6 and 12 of the example give 36/3 + 144/3 = 60.
                ssm2 = ssm2 + (avg * avg / count)
                CaseCount = CaseCount + count
                means(kk) = k
                means(kk + 1) = avg / count
                means(kk + 2) = count
                ' ComputeStdDev gets the raw SS, sum and count; whatever it leaves in ssd becomes
                ' slot 3 and, when it returns 1, the group variance.
                mdef = ComputeStdDev(vartest, avg, count, ssd, ss)
                ' groupVariance is assigned only when ComputeStdDev returns 1.
                If (mdef = 1) Then groupVariance = ssd * ssd
                means(kk + 3) = ssd
                ' Builds the pooled variance numerator, the sum of (n-1) times each group
                ' variance.
                varmse = varmse + groupVariance * (count - 1)
                ' Sum of (n-1)*log10(variance) for Bartlett's statistic.
                varssd = varssd + (count - 1) * Math.Log10(groupVariance)
                ' Integer operands still divide as Double here, so a one-case group gives an
                ' infinite term rather than an exception.
                pterm = pterm + 1 / (count - 1)
            Next i
            ' Error degrees of freedom, N minus the number of groups.
            dof = CaseCount - NumberSelected
            varmse = varmse / dof
            ' Numerator of Bartlett's statistic: (N-k)*log10(pooled variance) minus the per-group
            ' log sum.
            varn = dof * Math.Log10(varmse) - varssd
            pterm = pterm - 1 / dof
            pterm = pterm * (1 / (3 * (NumberSelected - 1)))
            ' pterm is now the correction factor 1 + (sum 1/(n-1) - 1/(N-k)) / (3(k-1)).
            pterm = pterm + 1

            'computer grandmean
            avg = 0
            ' Copies each group mean into Answers after the fixed slots, so ComputeTables receives
            ' them with the table values.
            For k = 0 To NumberSelected - 1
                Answers(LAST_ONE + k) = means((k * 4) + 1)
                avg = avg + means((k * 4) + 1)
            Next k
            avg = avg / NumberSelected

            'compute statistics
            Answers(SUM_SQUARE_COLUMN) = ssm2 - (grandTotal * grandTotal / CaseCount)
            Answers(SUM_SQUARE_TOTAL) = varss - ((grandTotal * grandTotal) / CaseCount)
            ' Error SS is taken by difference, so it inherits any rounding in the two terms above.
            Answers(SUM_SQUARE_ERROR) = Answers(SUM_SQUARE_TOTAL) - Answers(SUM_SQUARE_COLUMN)
            Answers(DOF_COL_MEAN) = NumberSelected - 1
            Answers(DOF_ERROR) = dof
            Answers(DOF_TOTAL) = CaseCount - 1
            Answers(MEAN_SQ_COL) = Answers(SUM_SQUARE_COLUMN) / Answers(DOF_COL_MEAN)
            Answers(MEAN_SQ_ERROR) = Answers(SUM_SQUARE_ERROR) / Answers(DOF_ERROR)
            Answers(F_STAT) = Answers(MEAN_SQ_COL) / Answers(MEAN_SQ_ERROR)
            ' The DOF values are whole numbers stored as Double, so the conversion to Long loses
            ' nothing.
            CalcDist.DF1 = CType(Answers(DOF_COL_MEAN), Long)
            CalcDist.DF2 = CType(Answers(DOF_ERROR), Long)
            CalcDist.Stat = Answers(F_STAT)
            ' The local Boolean flag returned here decides whether the textboxes are refreshed.
            ADFlag = F_Distribution(CalcDist)
            Answers(PROB) = CalcDist.Prob1
            ' Since ln x = 2.3026*log10 x, the factor puts the base-10 log terms on a natural-log
            ' scale before dividing by the correction.
            Answers(BARTLETT) = 2.3026 * (varn / pterm)

            'now put results in textboxes
            If (ADFlag) Then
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
                txtBartlett.Text = FormatANumber(8, Answers(BARTLETT))
            End If

            'now need to compute post hoc tables: duncans, NKeuls, LSD and TUKEy
            Call ComputeTables(Answers, 0)

            'display to grid
            txtLSD.Text = FormatANumber(8, lsd(0, 0))
            txtTukey.Text = FormatANumber(8, tukey(0))
            ' FillTable reorders means in place, so any use of the original selection order must
            ' come before this call.
            Call FillTable(Answers)
        Catch ex As Exception
            ' Both this handler and FillTable log the message with CurrentFile so the failing data
            ' file can be identified.
            Dim MyErrorLog As New clsErrorLog
            MessageBox.Show("Error: " & ex.Message, "Process Error")
            MyErrorLog.WriteLogFile(ex.Message & " Oneway ANOVA error, file = " & CurrentFile)
        End Try
    End Sub

    ''' <summary>
    ''' Sorts the groups by mean, moving the duncans and newman row-0 entries by group position
    ''' along with them, then rewrites every row of MyDataTable.
    ''' </summary>
    Private Sub FillTable(ByVal Answers() As Double)
        Dim kk As Integer
        Dim i As Integer, j As Integer, count As Integer
        Dim hold As Double
        Dim variable As Integer
        Dim MyRow As DataRow
        Try
            'first we sort the variables from low-to-high means
            For i = 0 To NumberSelected - 2
                kk = (i * 4) + 1
                count = i + 1
                ' kk is record i's mean slot and j+4 is a later record's; with three groups and
                ' i=0, kk=1 and j runs 1 then 5, comparing means(1) with means(5) and means(9).
                For j = kk To (NumberSelected - 1) * 4 Step 4

                    ' The index (slot 0) and std dev (slot 3) are swapped with the mean; the count
                    ' slot is not touched here.
                    If (means(kk) > means(j + 4)) Then
                        hold = means(j + 4)
                        means(j + 4) = means(kk)
                        means(kk) = hold

                        hold = means(j + 3)
                        means(j + 3) = means(kk - 1)
                        means(kk - 1) = hold

                        hold = means(j + 6)
                        means(j + 6) = means(kk + 2)
                        means(kk + 2) = hold

                        ' count equals the position of the record whose mean sits at j+4, so these
                        ' swaps follow the group exchange above.
                        hold = duncans(0, count)
                        duncans(0, count) = duncans(0, i)
                        duncans(0, i) = hold

                        hold = newman(0, count)
                        newman(0, count) = newman(0, i)
                        newman(0, i) = hold

                    End If
                    ' Keeps count in step with j as it moves one record (four slots) at a time.
                    count = count + 1
                Next j
            Next i

            'now need to sort duncan #'s and NK #'s in reverse order
            For i = 0 To NumberSelected - 1
                For j = 0 To NumberSelected - 1
                    If (duncans(0, i) < duncans(0, j)) Then
                        hold = duncans(0, j)
                        duncans(0, j) = duncans(0, i)
                        duncans(0, i) = hold

                        hold = newman(0, j)
                        newman(0, j) = newman(0, i)
                        newman(0, i) = hold
                    End If
                Next j
            Next i

            ' Clearing first lets repeated calculations replace the rows instead of appending to
            ' them.
            MyDataTable.Clear()

            'now we can fill the tables
            For i = 0 To NumberSelected - 1
                kk = i * 4
                ' Slot 0 holds the header column index stored as a Double.
                variable = CType(means(kk), Integer)
                MyRow = MyDataTable.NewRow
                MyDataTable.Rows.Add(MyRow)
                ' After Clear the new row's index equals i, so Rows(i) addresses the row just
                ' added.
                MyDataTable.Rows(i).Item(0) = MyHeader.VariableInfo(variable).Name
                MyDataTable.Rows(i).Item(1) = FormatANumber(8, means(kk + 1))
                MyDataTable.Rows(i).Item(2) = FormatANumber(8, means(kk + 3))
                ' The # column shows the rank in the sorted order, not the case count.
                MyDataTable.Rows(i).Item(3) = FormatANumber(0, i + 1)
                ' The first row shows blanks in both post hoc columns; values start from the
                ' second row.
                If (i > 0) Then
                    MyDataTable.Rows(i).Item(4) = FormatANumber(8, duncans(0, i))
                    MyDataTable.Rows(i).Item(5) = FormatANumber(8, newman(0, i))
                Else
                    MyDataTable.Rows(i).Item(4) = " "
                    MyDataTable.Rows(i).Item(5) = " "
                End If

            Next i
        Catch ex As Exception
            Dim MyErrorLog As New clsErrorLog
            MessageBox.Show("Error: " & ex.Message, "Process Error")
            MyErrorLog.WriteLogFile(ex.Message & " Oneway ANOVA (table fill) error, file = " & CurrentFile)
        End Try
    End Sub

    ''' <summary>
    ''' For each selected name, scans every header variable for an exact name match and records its
    ''' column; the arrays are reference types, so writes through means and VarIndexes reach the
    ''' caller's arrays. A name with no match leaves its slots untouched, and duplicate header names
    ''' let the last match win.
    ''' </summary>
    Private Sub SetupVariableIndexes(ByRef max As Integer, ByVal means() As Double, ByVal selected As Integer, ByVal VarIndexes() As Integer)
        Dim i As Integer, j As Integer, k As Integer
        Dim v As String

        max = 0
        For i = 0 To selected - 1
            For j = 0 To MyHeader.VariableCount - 1
                v = lstSelected.Items.Item(i).ToString
                If (MyHeader.VariableInfo(j).Name = lstSelected.Items.Item(i).ToString) Then
                    k = i * 4
                    means(k) = j
                    means(k + 2) = MyHeader.VariableInfo(j).TotalCases
                    VarIndexes(i) = j
                    ' Only max is ByRef; it ends as the largest TotalCases among the matched
                    ' variables, or 0 when none match.
                    If (means(k + 2) > max) Then max = means(k + 2)
                End If
            Next j
        Next i
    End Sub

    ''' <summary>
    ''' Copies every available name across before clearing, so no name is lost or duplicated.
    ''' </summary>
    Private Sub btnSelectAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelectAll.Click
        Dim Items As Integer
        Dim i As Integer

        'add alll and then clear
        Items = lstAvailable.Items.Count
        For i = 0 To Items - 1
            lstSelected.Items.Add(lstAvailable.Items.Item(i))
        Next i
        lstAvailable.Items.Clear()
    End Sub

    ''' <summary>
    ''' Moves the currently shown name; Items.Remove takes out the first item equal to that text.
    ''' </summary>
    Private Sub btnSelectOne_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelectOne.Click
        If (lstAvailable.Text = "") Then Exit Sub
        lstSelected.Items.Add(lstAvailable.Text)
        lstAvailable.Items.Remove(lstAvailable.Text)
        ' With Option Strict Off the item count serves as the condition, true when nonzero;
        ' reselecting index 0 keeps a current item for the next click.
        If (lstAvailable.Items.Count) Then lstAvailable.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Reverse of select-all; btnClear also calls it to return every variable to the available
    ''' list.
    ''' </summary>
    Private Sub btnUnselecteAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUnselecteAll.Click
        Dim Items As Integer
        Dim i As Integer

        'add alll and then clear
        Items = lstSelected.Items.Count
        For i = 0 To Items - 1
            lstAvailable.Items.Add(lstSelected.Items.Item(i))
        Next i
        lstSelected.Items.Clear()
        If (lstAvailable.Items.Count) Then lstAvailable.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Mirror of btnSelectOne for the selected list.
    ''' </summary>
    Private Sub btnUnselectOne_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUnselectOne.Click
        If (lstSelected.Text = "") Then Exit Sub
        lstAvailable.Items.Add(lstSelected.Text)
        lstSelected.Items.Remove(lstSelected.Text)
        If (lstSelected.Items.Count) Then lstSelected.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Without an open file the handler exits early, leaving the lists empty and the grid unbuilt.
    ''' </summary>
    Private Sub frmOneWayAnova_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'added
        Me.Text = Me.Text & ":   " & CurrentFile

        If (CurrentFile = "") Then
            MessageBox.Show("No file is currently open. Use File-Open menu options")
            Exit Sub
        End If

        'now, let read the header data
        ErrorFlag = MyHeader.ReadHeaderFile(CurrentFile)
        ' A nonzero flag from ReadHeaderFile closes the form before any list or grid is set up.
        If (ErrorFlag) Then
            MessageBox.Show("Too many cases/variables for this version", "Version Limitation")
            Me.Close()
            Exit Sub
        End If

        'now, init the listbox and grid
        Call InitListbox()
        ' InitGrid adds columns to MyDataTable, so it runs once per form load.
        Call InitGrid()
        ' Sets the shared AnovaChoice to 1 each time this form loads.
        AnovaChoice = 1
    End Sub

    ''' <summary>
    ''' Lists the header variables in header order and selects the first so its text is available to
    ''' the move buttons.
    ''' </summary>
    Private Sub InitListbox()
        Dim i As Integer

        'assign variables to available listbox 
        If (MyHeader.VariableCount > 0) Then
            For i = 0 To MyHeader.VariableCount - 1
                lstAvailable.Items.Add(MyHeader.VariableInfo(i).Name)
            Next i
            lstAvailable.SelectedIndex = 0
        End If

    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Every column holds strings because FillTable stores already formatted numbers.
    ''' </summary>
    Private Sub InitGrid()
        Dim MyColumn As DataColumn

        'first we design the grid
        MyColumn = New DataColumn
        MyColumn.DataType = Type.GetType("System.String")
        MyColumn.ColumnName = "Variable"
        MyColumn.Unique = False
        MyDataTable.Columns.Add(MyColumn)

        'mean
        MyColumn = New DataColumn
        MyColumn.DataType = Type.GetType("System.String")
        MyColumn.ColumnName = "Mean"
        MyColumn.Unique = False
        MyDataTable.Columns.Add(MyColumn)

        'std dev
        MyColumn = New DataColumn
        MyColumn.DataType = Type.GetType("System.String")
        MyColumn.ColumnName = "Std. Dev."
        MyColumn.Unique = False
        MyDataTable.Columns.Add(MyColumn)

        'cases
        MyColumn = New DataColumn
        MyColumn.DataType = Type.GetType("System.String")
        MyColumn.ColumnName = "#"
        MyColumn.Unique = False
        MyDataTable.Columns.Add(MyColumn)

        'duncans
        MyColumn = New DataColumn
        MyColumn.DataType = Type.GetType("System.String")
        MyColumn.ColumnName = "Duncans"
        MyColumn.Unique = False
        MyDataTable.Columns.Add(MyColumn)

        'new-keel
        MyColumn = New DataColumn
        MyColumn.DataType = Type.GetType("System.String")
        MyColumn.ColumnName = "Newman-Keuls"
        MyColumn.Unique = False
        MyDataTable.Columns.Add(MyColumn)

        'bind to DataGrid
        MyDataset = New DataSet
        MyDataset.Tables.Add(MyDataTable)
        ' The member name FileData must match the DataTable's name for the binding to find it.
        DataGrid1.SetDataBinding(MyDataset, "FileData")

        'setup table styles
        Dim TableStyle1 As New DataGridTableStyle
        Dim TextColumn1, TextColumn2, TextColumn3, TextColumn4, TextColumn5, TextColumn6 As DataGridTextBoxColumn

        ' The style applies only because its MappingName equals the table name, and each column
        ' style's MappingName must equal a column name.
        TableStyle1.MappingName = "FileData"
        TextColumn1 = New DataGridTextBoxColumn
        TextColumn1 = New DataGridTextBoxColumn
        TextColumn1.MappingName = "Variable"
        TextColumn1.HeaderText = "Variable"
        TextColumn1.Width = 80
        TableStyle1.GridColumnStyles.Add(TextColumn1)

        TextColumn2 = New DataGridTextBoxColumn
        TextColumn2 = New DataGridTextBoxColumn
        TextColumn2.MappingName = "Mean"
        TextColumn2.HeaderText = "Mean"
        TextColumn2.Alignment = HorizontalAlignment.Center
        TextColumn2.Width = 80
        TableStyle1.GridColumnStyles.Add(TextColumn2)

        TextColumn3 = New DataGridTextBoxColumn
        TextColumn3 = New DataGridTextBoxColumn
        TextColumn3.MappingName = "Std. Dev."
        TextColumn3.HeaderText = "Std. Dev."
        TextColumn3.Alignment = HorizontalAlignment.Center
        TextColumn3.Width = 80
        TableStyle1.GridColumnStyles.Add(TextColumn3)

        TextColumn4 = New DataGridTextBoxColumn
        TextColumn4 = New DataGridTextBoxColumn
        TextColumn4.MappingName = "#"
        TextColumn4.HeaderText = "#"
        TextColumn4.Alignment = HorizontalAlignment.Center

        TextColumn4.Width = 40
        TableStyle1.GridColumnStyles.Add(TextColumn4)

        TextColumn5 = New DataGridTextBoxColumn
        TextColumn5 = New DataGridTextBoxColumn
        TextColumn5.MappingName = "Duncans"
        TextColumn5.HeaderText = "Duncans"
        TextColumn5.Alignment = HorizontalAlignment.Center

        TextColumn5.Width = 80
        TableStyle1.GridColumnStyles.Add(TextColumn5)

        TextColumn6 = New DataGridTextBoxColumn
        TextColumn6 = New DataGridTextBoxColumn
        TextColumn6.MappingName = "Newman-Keuls"
        TextColumn6.HeaderText = "Newman-Keuls"
        TextColumn6.Alignment = HorizontalAlignment.Center

        TextColumn6.Width = 90
        TableStyle1.GridColumnStyles.Add(TextColumn6)

        DataGrid1.TableStyles.Add(TableStyle1)
    End Sub

    ''' <summary>
    ''' Double-click does the same move as btnSelectOne.
    ''' </summary>
    Private Sub lstAvailable_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstAvailable.DoubleClick
        If (lstAvailable.Text = "") Then Exit Sub
        lstSelected.Items.Add(lstAvailable.Text)
        lstAvailable.Items.Remove(lstAvailable.Text)
        If (lstAvailable.Items.Count) Then lstAvailable.SelectedIndex = 0

    End Sub

    ''' <summary>
    ''' Double-click does the same move as btnUnselectOne.
    ''' </summary>
    Private Sub lstSelected_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstSelected.DoubleClick
        If (lstSelected.Text = "") Then Exit Sub
        lstAvailable.Items.Add(lstSelected.Text)
        lstSelected.Items.Remove(lstSelected.Text)
        If (lstSelected.Items.Count) Then lstSelected.SelectedIndex = 0

    End Sub

    ''' <summary>
    ''' Builds a fixed-width text report from the textboxes and grid as currently displayed, so
    ''' nothing new is computed and blank fields print blank.
    ''' </summary>
    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        Dim MyPrint As New clsPrint
        Dim i As Integer
        Dim PrintBuffer As String

        'put data in the print string

        'get variable names
        PrintBuffer = "Variables: "
        ' Joins all names but the last with commas; when the loop ends i equals Count-1, so three
        ' names give "A, B, C".
        For i = 0 To lstSelected.Items.Count - 2
            PrintBuffer = PrintBuffer & lstSelected.Items(i).ToString & ", "
        Next i
        ' The guard keeps an empty selection from indexing item 0.
        If (lstSelected.Items.Count > 0) Then PrintBuffer = PrintBuffer & lstSelected.Items(i).ToString
        PrintBuffer = PrintBuffer & vbCrLf & vbCrLf

        PrintBuffer = PrintBuffer & String.Format("             {0,20} {1,10} {2,15} {3,15} {4,15}", "Sum of Squares", "DOF", "Mean Squares", _
                                                  "F Statistic", "Probability") & vbCrLf
        PrintBuffer = PrintBuffer & String.Format("Column Means {0,20} {1,10} {2,15} {3,15} {4,15}", txtTreatmentSS.Text, txtTreatmentDOF.Text, _
                                                  txtTreatmentMS.Text, txtF.Text, txtProb.Text) & vbCrLf
        PrintBuffer = PrintBuffer & String.Format("       Error {0,20} {1,10} {2,15}", txtErrorSS.Text, txtErrorDOF.Text, _
                                                  txtErrorMS.Text) & vbCrLf
        PrintBuffer = PrintBuffer & String.Format("       Total {0,20} {1,10}", txtTotalSS.Text, txtTotalDOF.Text) & vbCrLf & vbCrLf
        PrintBuffer = PrintBuffer & String.Format("{0,20} {1,12} {2,10} {3,15} {4,10} {5,15}", "Barlett's Chi Square", _
                                                  txtBartlett.Text, "LSD", txtLSD.Text, "Tukey", txtTukey.Text) & vbCrLf & vbCrLf
        PrintBuffer = PrintBuffer & "Post Hoc" & vbCrLf & vbCrLf
        PrintBuffer = PrintBuffer & String.Format("{0,15} {1,15} {2,15} {3,10} {4,15} {5,15}", "Variable", "Mean", "Std. Dev.", "#", "Duncans", _
                                                  "Newman-Keuls") & vbCrLf
        ' Prints the grid rows in their sorted order, blanks in the first row included.
        For i = 0 To MyDataTable.Rows.Count - 1
            PrintBuffer = PrintBuffer & String.Format("{0,15} {1,15} {2,15} {3,10} {4,15} {5,15}", MyDataTable.Rows(i).Item(0).ToString, _
                MyDataTable.Rows(i).Item(1).ToString, MyDataTable.Rows(i).Item(2).ToString, MyDataTable.Rows(i).Item(3).ToString, _
                MyDataTable.Rows(i).Item(4).ToString, MyDataTable.Rows(i).Item(5).ToString) & vbCrLf
        Next i


        'print it using the 'print report' method
        MyPrint.PrintReport("One-way ANOVA, File: " & CurrentFile, PrintDialog1, PrintBuffer)

    End Sub

    ''' <summary>
    ''' Returns all variables to the available list and blanks every output, leaving the grid's
    ''' columns and styles in place.
    ''' </summary>
    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        Call btnUnselecteAll_Click(sender, e)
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

End Class
