' Runs a factorial analysis of variance on one variable of the open file, treating the replicates
' as one extra factor, and shows the result in a grid. Loading reads the file header and builds
' the grid. The Calculate button loads the variable's cases into one flat array, turns them into
' per-factor contrasts and totals, and squares and sums those into one sum of squares per factor
' combination. The result arrays, the Fmt labels and the finish and filter values are form fields
' shared by the table filler and the Print button, so Calculate must run before either of them.
Option Strict Off
Option Explicit On
Public Class frmFactorialAnova

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    Dim MyHeader As New clsFileHeader
    Dim MyDataTable As New DataTable("FileData")
    Dim MyDataset As DataSet
    Dim VarData As VariableData
    ''' <summary>
    ''' MyData is built over the same header object, so it reads the file whose header the Load
    ''' handler reads.
    ''' </summary>
    Dim MyData As New clsFileData(MyHeader)
    Dim filter, mean As Double
    Dim ThisData() As Double
    Dim CalcDist As Distribution
    ''' <summary>
    ''' Row labels for the result table, filled by DoOutputCombos; after Calculate, index k-1 names
    ''' the factor combination whose bit pattern is k, matching the shifted result arrays.
    ''' </summary>
    Dim Fmt(255) As String
    ''' <summary>
    ''' Per-combination results indexed like Fmt after Calculate, with slot nsize+1 holding the
    ''' pooled error row; they stay in fields so DoFAnovaTable and Print can reuse them.
    ''' </summary>
    Dim ss(), meanSquares(), fprob(), fstat() As Double
    ''' <summary>
    ''' Last array index shown in the table, set by DoFAnovaTable and reused by Print so both walk
    ''' the same rows.
    ''' </summary>
    Dim finish As Integer
    Dim df() As Integer


    ''' <summary>
    ''' Puts the file name in the caption, stops with a message when no file is open, and closes the
    ''' form when the header reader returns a nonzero flag; the grid is built here so later
    ''' Calculate runs only add rows.
    ''' </summary>
    Private Sub frmFactorialAnova_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = Me.Text & ":  " & CurrentFile
        If CurrentFile = "" Then
            MessageBox.Show("No file is currently open. Use File-Open menu options")
            Exit Sub
        End If
        ErrorFlag = MyHeader.ReadHeaderFile(CurrentFile)
        If ErrorFlag <> 0 Then
            MessageBox.Show("Too many cases/variables for this version", "Version Limitation")
            Me.Close()
            Exit Sub
        End If
        InitVariableList(cmbVariables, MyHeader)
        cmbVariables.SelectedIndex = 0
        InitGrid()
        MyData.OpenDataFile()
        rbSummary.Checked = True
        txtFilter.Text = "0.0"
    End Sub

    ''' <summary>
    ''' Creates six text columns in the FileData table and a grid style whose MappingName values
    ''' repeat the table and column names exactly, including the trailing spaces in the F column
    ''' name; the style only applies to columns whose names match.
    ''' </summary>
    Private Sub InitGrid()
        Try
            Dim MyDataColumn As DataColumn
            ' Create source column 
            MyDataColumn = New DataColumn
            MyDataColumn.DataType = Type.GetType("System.String")
            MyDataColumn.ColumnName = "Source"
            MyDataColumn.Unique = False
            ' table add column
            MyDataTable.Columns.Add(MyDataColumn)

            MyDataColumn = New DataColumn
            MyDataColumn.DataType = Type.GetType("System.String")
            MyDataColumn.ColumnName = "Sum of Squares"
            MyDataColumn.Unique = False
            ' table add column
            MyDataTable.Columns.Add(MyDataColumn)

            ' Create dof column
            MyDataColumn = New DataColumn
            MyDataColumn.DataType = Type.GetType("System.String")
            MyDataColumn.ColumnName = "DOF"
            MyDataColumn.Unique = False
            ' table add column
            MyDataTable.Columns.Add(MyDataColumn)

            ' Create MeanSquare column
            MyDataColumn = New DataColumn
            MyDataColumn.DataType = Type.GetType("System.String")
            MyDataColumn.ColumnName = "Mean Square"
            MyDataColumn.Unique = False
            ' table add column
            MyDataTable.Columns.Add(MyDataColumn)

            ' Create F Stat column
            MyDataColumn = New DataColumn
            MyDataColumn.DataType = Type.GetType("System.String")
            MyDataColumn.ColumnName = "F      "
            MyDataColumn.Unique = False
            ' table add column
            MyDataTable.Columns.Add(MyDataColumn)

            ' Create Probability column
            MyDataColumn = New DataColumn
            MyDataColumn.DataType = Type.GetType("System.String")
            MyDataColumn.ColumnName = "Probability"
            MyDataColumn.Unique = False
            ' table add column
            MyDataTable.Columns.Add(MyDataColumn)

            ' Make a dataset
            ' and add the table
            MyDataset = New DataSet()
            MyDataset.Tables.Add(MyDataTable)

            ' bind the ds to the datagrid
            DataGrid1.SetDataBinding(MyDataset, "FileData")

            ' create a new table style
            Dim MyDataTableStyle As New DataGridTableStyle()
            MyDataTableStyle.MappingName = "FileData"
            Dim TextCol1, TextCol2, TextCol3, TextCol4, TextCol5, TextCol6 As DataGridTextBoxColumn

            ' First Column 
            TextCol1 = New DataGridTextBoxColumn
            TextCol1 = New DataGridTextBoxColumn
            TextCol1.MappingName = "Source"
            TextCol1.HeaderText = "Source"
            TextCol1.Width = 70
            MyDataTableStyle.GridColumnStyles.Add(TextCol1)

            TextCol2 = New DataGridTextBoxColumn
            TextCol2 = New DataGridTextBoxColumn
            TextCol2.MappingName = "Sum of Squares"
            TextCol2.HeaderText = "Sum of Squares"
            TextCol2.Alignment = HorizontalAlignment.Right
            TextCol2.Width = 100
            MyDataTableStyle.GridColumnStyles.Add(TextCol2)

            ' DOF
            TextCol3 = New DataGridTextBoxColumn
            TextCol3 = New DataGridTextBoxColumn
            TextCol3.MappingName = "DOF"
            TextCol3.HeaderText = "DOF"
            TextCol3.Alignment = HorizontalAlignment.Center
            TextCol3.Width = 40
            MyDataTableStyle.GridColumnStyles.Add(TextCol3)

            ' Mean SquareColumn
            TextCol4 = New DataGridTextBoxColumn
            TextCol4 = New DataGridTextBoxColumn
            TextCol4.MappingName = "Mean Square"
            TextCol4.HeaderText = "Mean Square"
            TextCol4.Alignment = HorizontalAlignment.Right
            TextCol4.Width = 100
            MyDataTableStyle.GridColumnStyles.Add(TextCol4)

            ' F Stat column
            TextCol5 = New DataGridTextBoxColumn
            TextCol5 = New DataGridTextBoxColumn
            TextCol5.MappingName = "F      "
            TextCol5.HeaderText = "F"
            TextCol5.Alignment = HorizontalAlignment.Right
            TextCol5.Width = 80
            MyDataTableStyle.GridColumnStyles.Add(TextCol5)

            ' Probability column
            TextCol6 = New DataGridTextBoxColumn
            TextCol6 = New DataGridTextBoxColumn
            TextCol6.MappingName = "Probability"
            TextCol6.HeaderText = "Probability"
            TextCol6.Alignment = HorizontalAlignment.Right
            TextCol6.Width = 97
            MyDataTableStyle.GridColumnStyles.Add(TextCol6)
            DataGrid1.TableStyles.Add(MyDataTableStyle)
        Catch ex As Exception
            ' Setup errors are shown and logged with the file name instead of being rethrown.
            Dim ELog As New clsErrorLog
            MessageBox.Show("Error: " & ex.Message, "Process Error")
            ELog.WriteLogFile(ex.Message & " Error Factorial ANOVA setup, file = " & CurrentFile)
        End Try
    End Sub


    ''' <summary>
    ''' Each filled box writes its level count into the next free slot, starting at 1, so empty
    ''' boxes leave no gaps. The return value counts only the filled boxes.
    ''' </summary>
    Private Function FindFactors(ByVal flevel() As Integer) As Integer
        Dim nfactors As Integer = 0
        ' Comparing Text with Nothing is true for an empty box, since Nothing compares as an empty
        ' string; CInt throws on non-numeric text, which lands in the Catch of btnCalc_Click.
        If txtFA.Text <> Nothing Then
            flevel(nfactors + 1) = CInt(txtFA.Text)
            nfactors += 1
        End If
        If txtFB.Text <> Nothing Then
            flevel(nfactors + 1) = CInt(txtFB.Text)
            nfactors += 1
        End If
        If txtFC.Text <> Nothing Then
            flevel(nfactors + 1) = CInt(txtFC.Text)
            nfactors += 1
        End If
        If txtFD.Text <> Nothing Then
            flevel(nfactors + 1) = CInt(txtFD.Text)
            nfactors += 1
        End If
        If txtFE.Text <> Nothing Then
            flevel(nfactors + 1) = CInt(txtFE.Text)
            nfactors += 1
        End If
        If txtFF.Text <> Nothing Then
            flevel(nfactors + 1) = CInt(txtFF.Text)
            nfactors += 1
        End If
        If txtFG.Text <> Nothing Then
            flevel(nfactors + 1) = CInt(txtFG.Text)
            nfactors += 1
        End If
        If txtFH.Text <> Nothing Then
            flevel(nfactors + 1) = CInt(txtFH.Text)
            nfactors += 1
        End If
        Return nfactors
    End Function

    ''' <summary>
    ''' Returns the header position of the variable whose name matches the combo text; with no match
    ''' the loop ends without Return and the function yields the Integer default of 0.
    ''' </summary>
    Private Function FindVariableIndex() As Integer
        Dim i As Integer
        Dim varstr As String = cmbVariables.Text
        For i = 0 To MyHeader.VariableCount - 1
            If MyHeader.VariableInfo(i).Name = varstr Then
                Return i
            End If
        Next
    End Function

    ''' <summary>
    ''' Reads the design, computes each factor combination's sum of squares with an in-place
    ''' contrast method over one flat array, pools every combination that contains the replicate
    ''' factor into the error term, then builds labels and fills the table.
    ''' </summary>
    Private Sub btnCalc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCalc.Click
        Dim jjj, totaldof As Integer
        Dim errorMeanSquare, totalss As Double
        Dim nfactors As Integer
        Dim flevel(8) As Integer
        Dim n, nn, denom, sumdata, grandmean As Double
        Dim i, incr As Integer
        Dim indexjj() As Integer
        Dim j As Integer
        Dim index() As Integer
        Dim ptr, jmod As Integer
        Dim indexj() As Integer
        Dim ncases, yy, jk, ndof As Integer
        Dim icell, nsize, freplicate As Integer
        Dim anydata As Boolean
        Dim varindex, itotal As Integer
        Dim tempss() As Double
        Try
            freplicate = CInt(txtReplicate.Text)
            ' The replicate count becomes the last factor: with only box A set to 2 and 3
            ' replicates, flevel is (2,3) and nfactors is 2.
            nfactors = FindFactors(flevel) + 1
            flevel(nfactors) = freplicate
            varindex = FindVariableIndex()

            totalss = 0.0
            errorMeanSquare = 0.0
            totaldof = 0
            ' One slot per non-empty subset of factors, numbered by its bit pattern: with 2
            ' factors, nsize is 3 for A, R and AR.
            nsize = CType(2 ^ nfactors, Integer) - 1
            ncases = MyHeader.VariableInfo(varindex).TotalCases
            ' nfactors counts the replicate factor, so this also rejects a run with no factor box
            ' filled.
            If freplicate < 2 Or nfactors < 2 Or ncases <= 0 Then
                Beep()
                MessageBox.Show("Number of replicates or factors less than 2, or too few cases>")
                Exit Sub
            End If

            ' Each dimension gets one extra position to hold totals: levels (2,3) give 3*4=12
            ' cells, the last being the grand total.
            itotal = 1
            For i = 1 To nfactors
                itotal = itotal * (flevel(i) + 1)
            Next
            ReDim tempss(itotal + 2)
            ReDim index(nsize + 1)
            ReDim indexjj(nsize + 1)
            ReDim indexj(nfactors + 1)
            ReDim ss(nsize + 2)
            ReDim meanSquares(nsize + 2)
            ReDim df(nsize + 2)
            ReDim fprob(nsize + 2)
            ReDim fstat(nsize + 2)

            n = ncases

            'Get the data from the file
            tempss(0) = 0.0
            ' Cases fill tempss(1..ncases); slot 0 is unused because all later addressing is
            ' one-based.
            For i = 0 To ncases - 1
                tempss(i + 1) = MyData.ReadOneValue(varindex, i, EXCLUDEMISSINGDATA)
            Next

            ' Calculate pointers for multi-dimensional matrix
            indexjj(1) = 1
            For i = 2 To nfactors
                indexjj(i) = indexjj(i - 1) * (flevel(i - 1) + 1)
            Next
            For i = 1 To nfactors
                index(i) = flevel(i)
            Next
            ' Setup pointers for addressing data matrix
            yy = ncases
            For i = 1 To ncases
                ptr = index(1)
                For j = 2 To nfactors
                    ptr = ptr + (indexjj(j) * (index(j) - 1))
                Next
                tempss(ptr) = tempss(yy)
                yy = yy - 1
                For j = 1 To nfactors
                    If index(j) > 1 Then
                        index(j) -= 1
                        Exit For
                    Else
                        index(j) = flevel(j)
                    End If
                Next
            Next
            ' ptr is the last data cell (8 in the example); indexj(i) is the end bound for the
            ' pass over factor i, giving 9 and 12 for (2,3).
            ptr = flevel(1)
            For j = 2 To nfactors
                ptr = ptr + (indexjj(j) * (flevel(j) - 1))
            Next
            indexj(1) = ptr + 1
            For i = 2 To nfactors
                indexj(i) = indexj(i - 1) + indexjj(i)
            Next

            ' SStotals for the several factors
            For i = 1 To nfactors
                ptr = 1
                jjj = 1
                sumdata = 0
                icell = flevel(i)
                incr = indexjj(i)
                jmod = indexj(i)
                Do
                    For j = 1 To icell
                        sumdata = sumdata + tempss(ptr)
                        ptr = ptr + incr
                    Next
                    tempss(ptr) = sumdata
                    nn = icell
                    For j = 1 To icell
                        tempss(jjj) = nn * tempss(jjj) - sumdata
                        jjj = jjj + incr
                    Next

                    sumdata = 0.0
                    ' When the next line start would pass jmod-incr, ptr moves back to the start
                    ' of the next column: for factor 2, ptr 10 becomes 10+3+1-12 = 2.
                    If ptr < jmod Then
                        If ptr <= (jmod - incr) Then
                            ptr = ptr + incr
                            jjj = jjj + incr
                        Else
                            ptr = ptr + (incr + 1 - jmod)
                            jjj = jjj + (incr + 1 - jmod)
                        End If
                    Else
                        Exit Do
                    End If
                Loop
            Next i

            ' calculate grand total of cell for each facor combination
            For i = 1 To nsize
                ss(i) = 0.0
            Next i
            ' Reuses the arrays: indexjj now holds bit weights 1,2,4 and so on, index holds a
            ' per-factor position counter, and indexj the counter value at which each factor
            ' wraps.
            indexj(1) = flevel(1)
            indexjj(1) = 1
            For i = 2 To nfactors
                indexj(i) = flevel(i) + 1
                indexjj(i) = indexjj(i - 1) * 2
            Next
            icell = 1
            For i = 1 To nfactors
                index(i) = 0
            Next i
            'accumulate SS in cell totals for the several factors
            Do
                ptr = 0
                For i = 1 To nfactors
                    If index(i) <> indexj(i) Then
                        If ptr <= 0 Then
                            'select observation from factor cell levels
                            'up to and including the nth level for nth factor
                            index(i) = index(i) + 1
                            If index(i) <= flevel(i) Then
                                ptr = ptr + indexjj(i)
                                Continue For
                            End If
                        Else
                            If index(i) <> flevel(i) Then ptr = ptr + indexjj(i)
                            Continue For
                        End If
                    End If
                    index(i) = 0
                Next i
                If ptr <= 0 Then Exit Do
                ss(ptr) = ss(ptr) + tempss(icell) * tempss(icell)
                icell = icell + 1
            Loop
            ' n is the case count, so this divides the grand total by the number of cases.
            grandmean = tempss(icell) / n
            txtGrandMean.Text = FormatANumber(5, grandmean)
            ' build current factor effects combination flag
            '...0 = factor a not in effect
            '...1 = factor a in effect
            For i = 1 To nsize + 1
                indexjj(i) = 0
            Next i
            ' indexjj becomes a binary counter of in-effect flags, starting with only the first
            ' factor set; icell counts combinations in the same order as the ss slot numbers.
            indexjj(1) = 1
            icell = 0

newcell:    'accumulate cell means for all factor combinations
            'determine jk=  sample size numerator (multiplier)
            '             ndof=denominator for degrees of freedom

            jk = 1
            ndof = 1
            For i = 1 To nfactors
                If indexjj(i) <> 0 Then
                    jk = jk * flevel(i)
                    ndof = ndof * (flevel(i) - 1)
                End If
            Next i

            nn = ncases * jk   'total array size for the several factor combinations
            denom = ndof      'degrees of freedom for the several factor combinations
            icell = icell + 1 'set current factor combination pointer in ss array

            ss(icell) = ss(icell) / nn
            meanSquares(icell) = ss(icell) / denom
            df(icell) = ndof
            ' Adds one to the flag counter: clears set flags from the first factor until it finds
            ' a clear one, sets it and jumps back to newcell. Once every flag has been set, no
            ' jump happens and all nsize combinations have been processed.
            If icell < jjj Then
                ' find the next factor combination
                For i = 1 To nfactors
                    If indexjj(i) <> 0 Then
                        indexjj(i) = 0
                    Else
                        indexjj(i) = 1
                        GoTo newcell
                    End If
                Next i
            End If

            'pool the error terms
            incr = CInt(2 ^ (nfactors - 1))
            For i = incr To nsize + 1
                totalss += ss(i)
                totaldof = totaldof + df(i)
            Next
            errorMeanSquare = totalss / totaldof
            meanSquares(nsize + 1) = errorMeanSquare
            ss(nsize + 1) = totalss
            df(nsize + 1) = totaldof

            'F-table calcs
            'F-ratio=meanSquares/error mean square
            'find any probability values
            sumdata = 0.0
            ' Each combination's F is its mean square over the error mean square, with df(i) and
            ' the pooled dof; F_Distribution is given CalcDist and its Prob1 is read back as the
            ' probability. sumdata and yy total the sums of squares and degrees of freedom over
            ' all combinations.
            yy = 0
            For i = 1 To nsize
                CalcDist.DF1 = df(i)
                CalcDist.DF2 = totaldof
                CalcDist.Stat = (meanSquares(i) / errorMeanSquare)
                fstat(i) = CalcDist.Stat
                anydata = F_Distribution(CalcDist)
                fprob(i) = CalcDist.Prob1
                sumdata = sumdata + ss(i)
                yy = yy + df(i)
            Next
            ' The error row's F is its own mean square over itself, paired with the pooled and
            ' total degrees of freedom.
            CalcDist.DF1 = totaldof
            CalcDist.DF2 = yy
            CalcDist.Stat = (meanSquares(nsize + 1) / errorMeanSquare)
            fstat(nsize + 1) = CalcDist.Stat
            anydata = F_Distribution(CalcDist)
            fprob(nsize + 1) = CalcDist.Prob1
            ' Shifts combinations down one slot so slot k-1 holds combination k, matching the Fmt
            ' labels; slot nsize+1 keeps the error row.
            For i = 1 To nsize
                ss(i - 1) = ss(i)
                meanSquares(i - 1) = meanSquares(i)
                df(i - 1) = df(i)
                fprob(i - 1) = fprob(i)
                fstat(i - 1) = fstat(i)
            Next
            txtTotal.Text = Format(sumdata, "#####.00000")
            txtTotalDOF.Text = Format(yy, "####")
            ' Labels are built before the table, since in summary mode DoFAnovaTable writes Error
            ' into one label slot.
            Call DoOutputCombos(nsize, nfactors)
            Call DoFAnovaTable(incr, nsize)
        Catch ex As Exception
            Dim ELog As New clsErrorLog
            MessageBox.Show("Error: " & ex.Message, "Process Error")
            ELog.WriteLogFile(ex.Message & " Factorial ANOVA error, file = " & CurrentFile)
        End Try
    End Sub
    ''' <summary>
    ''' Refills the grid from the shared arrays; a positive filter drops rows whose probability
    ''' exceeds it, and count tracks the grid row because skipped indices leave gaps.
    ''' </summary>
    Private Sub DoFAnovaTable(ByVal incre As Integer, ByVal nsize As Integer)
        Dim index, count As Integer
        Dim dr As DataRow
        Try
            filter = CDbl(txtFilter.Text)
            MyDataTable.Clear()
            ' Summary mode lists the incre-1 combinations without the replicate factor, then the
            ' error row, copied over slot incre-1 (the replicate-only combination) in the arrays
            ' and in Fmt; full mode lists all nsize combinations and no error row.
            If rbSummary.Checked Then
                finish = incre - 1
                ss(incre - 1) = ss(nsize + 1)
                meanSquares(incre - 1) = meanSquares(nsize + 1)
                fstat(incre - 1) = fstat(nsize + 1)
                fprob(incre - 1) = fprob(nsize + 1)
                df(incre - 1) = df(nsize + 1)
                Fmt(incre - 1) = "Error"
            Else
                finish = nsize - 1
            End If
            count = 0
            For index = 0 To finish
                If filter > 0.0 Then
                    If fprob(index) > filter Then GoTo anyother
                End If
                dr = MyDataTable.NewRow()
                MyDataTable.Rows.Add(dr)
                MyDataTable.Rows(count).Item(0) = Fmt(index)
                MyDataTable.Rows(count).Item(1) = Format(ss(index), "###.00000")
                MyDataTable.Rows(count).Item(2) = Format(df(index), "####")
                MyDataTable.Rows(count).Item(3) = Format(meanSquares(index), "###.00000")
                MyDataTable.Rows(count).Item(4) = Format(fstat(index), "###.0000000")
                MyDataTable.Rows(count).Item(5) = Format(fprob(index), "###.00000000")
                count += 1
anyother:
            Next
        Catch ex As Exception
            Dim ELog As New clsErrorLog
            MessageBox.Show("Error: " & ex.Message, "Process Error")
            ELog.WriteLogFile(ex.Message & " Factorial ANOVA error filling table, file = " & CurrentFile)
        End Try
    End Sub

    ''' <summary>
    ''' Builds one label per combination from its bit pattern, letter k for bit k; with 2 factors
    ''' the letters are A and R, so combinations 1, 2 and 3 get A, R and AR. The letter at position
    ''' factors, the last factor, is replaced by R for the replicates.
    ''' </summary>
    Private Sub DoOutputCombos(ByVal incre As Integer, ByVal factors As Integer)
        Dim work As String = "ABCDEFGH"
        Dim outputwork As String = ""
        ' load the replicate letter at the highest factor position of the work string
        Mid$(work, factors, 1) = "R"
        Dim j, k, index As Integer
        ' setup factor combination output strings
        'for each factor combination select factor letter if factor in effect
        For j = 0 To incre
            index = 1
            k = 0
            Do
                If (j And index) <> 0 Then
                    outputwork = outputwork + work.Substring(k, 1)
                End If
                index = index * 2
                k = k + 1
                ' Stops after sixteen bits; j is at most nsize, so only bits below the factor
                ' count can be set.
                If k > 15 Then Exit Do
            Loop
            Fmt(j) = outputwork
            outputwork = ""
        Next j
        ' Shifts labels down one so Fmt(k-1) names combination k, as the result arrays do after
        ' Calculate.
        For j = 1 To incre + 2
            Fmt(j - 1) = Fmt(j)
        Next j
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Empties every factor box so FindFactors counts none, and resets the filter to zero, which
    ''' lists all rows.
    ''' </summary>
    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        txtFA.Text = ""
        txtFB.Text = ""
        txtFC.Text = ""
        txtFD.Text = ""
        txtFE.Text = ""
        txtFF.Text = ""
        txtFG.Text = ""
        txtFH.Text = ""
        txtReplicate.Text = ""
        txtFilter.Text = "0.00"
    End Sub

    ''' <summary>
    ''' Writes the table as fixed-width text from the grid rows, walking the same indices, finish
    ''' and filter used by the last DoFAnovaTable so count stays in step with the rows actually
    ''' added, then appends the totals and grand mean from the text boxes.
    ''' </summary>
    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        Dim i As Integer
        Dim outdata As String
        Dim MyPrint As New clsPrint
        Dim count As Integer
        Try
            outdata = "Variable: " & cmbVariables.Text & ControlChars.CrLf
            outdata &= "Probability filter: " & txtFilter.Text & ControlChars.CrLf
            outdata &= "Replicates: " & txtReplicate.Text & ControlChars.CrLf & ControlChars.CrLf
            outdata &= String.Format("{0,-15}{1,15}{2,15}{3,15}{4,15}{5,15}", "Source", "Sum of Squares", "DOF", "Mean Square", "F", "Probability") & ControlChars.CrLf
            count = 0
            For i = 0 To finish
                If filter > 0.0 Then
                    If fprob(i) > filter Then GoTo anyother
                End If
                outdata &= String.Format("{0,-15}", MyDataTable.Rows(count).Item(0).ToString)
                outdata &= String.Format("{0,15}", MyDataTable.Rows(count).Item(1).ToString)
                outdata &= String.Format("{0,15}", MyDataTable.Rows(count).Item(2).ToString)
                outdata &= String.Format("{0,15}", MyDataTable.Rows(count).Item(3).ToString)
                outdata &= String.Format("{0,15}", MyDataTable.Rows(count).Item(4).ToString)
                outdata &= String.Format("{0,15}", MyDataTable.Rows(count).Item(5).ToString) & ControlChars.CrLf
                count += 1
anyother:
            Next
            outdata &= ControlChars.CrLf
            outdata &= String.Format("{0,-14} {1,15} {2,3} {3,10} {4,12} {5,16}", "Total SS: ", txtTotal.Text, "DOF", txtTotalDOF.Text, "Grand Mean:", txtGrandMean.Text) & ControlChars.CrLf & ControlChars.CrLf
            MyPrint.PrintReport("Factorial ANOVA, File: " & CurrentFile, PrintDialog1, outdata)
        Catch ex As Exception
            Dim ELog As New clsErrorLog
            MessageBox.Show("Error: " & ex.Message, "Process Error")
            ELog.WriteLogFile(ex.Message & " Factorial ANOVA print error, file = " & CurrentFile)
        End Try
    End Sub
End Class
