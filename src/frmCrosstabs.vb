' Cross-tabulates two variables of the current data file, or reads a file whose cases already hold
' counts, into the flat Observed array. It then shows observed, expected, row and column fractions
' in a grid, and reports chi-square statistics. btnCalc_Click drives the work: it fills Observed
' through FindUniqueValues and BuildTableValues, or through BuildTable, then calls InitGrid to lay
' out MyDataTable and FillInTable to write numbers into it. The fields rows, cols, RowValues,
' ColValues, Observed and MyDataTable carry state between these steps, so InitGrid must run before
' FillInTable. For a 2x2 table it adds the continuity-corrected chi-square, Fisher's exact test,
' McNemar and phi, and btnPrint_Click turns the grid and result boxes into a text report.
#Region "Imports"
Imports System.Data
#End Region

Public Class frmCrosstabs
	Inherits System.Windows.Forms.Form

#Region "Private variable declarations"
	''' <summary>
	''' MyData and MyData2 are built on this header, so ReadHeaderFile in the Load handler must
	''' succeed before any data is read.
	''' </summary>
	Private MyHeader As New clsFileHeader
	Private VarData As VariableData
	Private MyData As New clsFileData(MyHeader)
    Private MyData2 As New clsFileData(MyHeader)
    Private MyDataTable As New DataTable("FileData")
    Private MyDataset As DataSet
    ''' <summary>
    ''' Distinct levels in order of first appearance, and the index of a level is its row in
    ''' Observed. In table mode RowValues instead receives the row variable's raw values.
    ''' </summary>
    Private RowValues() As Double
    Private ColValues() As Double
    Private Matrix(,) As Double
	''' <summary>
	''' This holds observed counts and margins, not expected values. It is a flat
	''' (rows+1) by (cols+1) grid with stride cols+1: cell (r,c) is at r*(cols+1)+c, column cols of
	''' each row holds the row total, row rows holds the column totals, and the last slot holds the
	''' grand total. For 2x2: cells 0,1,3,4; row totals 2,5; column totals 6,7; grand total 8.
	''' </summary>
	Private Observed() As Double
    ''' <summary>
    ''' One entry per case, aligned by case index with RawColData, so entry i of both arrays
    ''' describes the same case; MISSING marks an absent value.
    ''' </summary>
    Private RawRowData() As Double
    Private RawColData() As Double
	''' <summary>
	''' Occurrence counts per level, parallel to RowValues and ColValues.
	''' </summary>
	Private RowCounts() As Integer
	Private ColCounts() As Integer
    ''' <summary>
    ''' Index of the last grid row, rows*5. It is set by InitGrid and reused by btnPrint_Click to
    ''' walk the grid.
    ''' </summary>
    Private rowcount As Integer
    ''' <summary>
    ''' Number of row and column levels (or cases and variables in table mode). These are set in
    ''' btnCalc_Click and read by every later step.
    ''' </summary>
    Private rows As Integer
    Private cols As Integer
    Private grandtotal As Double
    Private coltotal As Double
    Private CalcDist As Distribution
    ''' <summary>
    ''' Number of cases skipped because either value was MISSING.
    ''' </summary>
    Private MissingData As Integer
    Private VariableIndexes() As Integer
#End Region

    Private Sub frmCrosstabs_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
		Me.Text = Me.Text & ":  " & CurrentFile
        ' With no file open, both variable lists stay empty and only the mode button is set.
        If Not CurrentFile = Nothing Then
            ErrorFlag = MyHeader.ReadHeaderFile(CurrentFile)
            If ErrorFlag Then
                MessageBox.Show("Too many cases/variables for this version", "Version Limitation")
                Me.Close()
                Exit Sub
			Else
                Call InitVariableList(cmbVariableRow, MyHeader)
                If MyHeader.VariableCount > 1 Then
                    Call InitVariableList(cmbVariableCol, MyHeader)
                    ' Defaults the column variable to the second entry, so the two lists start on
                    ' different variables.
                    cmbVariableCol.SelectedIndex = 1
                End If
			End If
		End If
		rbValues.Checked = True
	End Sub

	''' <summary>
	''' Empties only the statistics boxes; the grid keeps its last contents.
	''' </summary>
	Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
		txtCSWith.Text = ""
		txtCSWithout.Text = ""
		txtMcNemer.Text = ""
		txtDOFCSWO.Text = ""
		txtDOFCSW.Text = ""
		txtPhiCoef.Text = ""
		txtFisher.Text = ""
		txtPhiCS.Text = ""
		txtCSWProb.Text = ""
		txtCSWOProb.Text = ""
	End Sub

	''' <summary>
	''' Linear search by name that returns the first matching index, or -1 when no variable has that
	''' name.
	''' </summary>
	Private Function FindVariableIndex(ByVal name As String) As Integer
		Dim TempCount As Integer

		For TempCount = 0 To MyHeader.VariableCount - 1
			If MyHeader.VariableInfo(TempCount).Name = name Then
				Return TempCount
			End If
		Next
		Return -1
	End Function

    ''' <summary>
    ''' Builds a fresh table of rows*5+1 rows: each level gets a block of five (observed, expected,
    ''' row fraction, column fraction, separator) and the last row holds totals. For rows=2 the
    ''' level rows are 0 and 5, the separators are 4 and 9 and the totals row is 10. Columns are a
    ''' label column, one column per level and Total.
    ''' </summary>
    Private Sub InitGrid(ByVal rows As Integer, ByVal cols As Integer, ByVal rowvar As Integer, ByVal colvar As Integer)
        Dim Col_ As Integer
        Dim tempstyle As New DataGridTableStyle
        Dim count, i, j As Integer
        Dim newcolumn As DataColumn
        Dim trow As DataRow
        Dim newCol1, newCol As DataGridTextBoxColumn

        tempstyle.MappingName = "FileData"

        Try
            ' A new table on every call keeps repeated calculations from piling up columns and
            ' rows.
            MyDataTable = New DataTable("FileData")
            VarData = MyHeader.VariableInfo(colvar)
            count = MyHeader.VariableInfo(colvar).aliascount
            newCol1 = New DataGridTextBoxColumn
            newCol = New DataGridTextBoxColumn
            newcolumn = New DataColumn
            newcolumn.DataType = System.Type.GetType("System.String")
            ' The label column's name is a single space, which is distinct from the level names
            ' and from Total.
            newcolumn.ColumnName = " "
            newcolumn.Unique = False
            MyDataTable.Columns.Add(newcolumn)

            'Add level columns with appropriate header
            If rbValues.Checked = True Then
                For Col_ = 0 To cols - 1
                    newcolumn = New DataColumn
                    newcolumn.DataType = System.Type.GetType("System.String")
                    If count < 1 Then
                        newcolumn.ColumnName = ColValues(Col_)
                    Else
                        ' Each level is labelled by the alias whose value equals it.
                        newcolumn.ColumnName = Array.Find(MyHeader.VariableInfo(colvar).ThisAlias, Function(a) a.Value = ColValues(Col_)).Name
                    End If
                    newcolumn.Unique = False
                    MyDataTable.Columns.Add(newcolumn)
                Next
            Else
                ' Table mode labels its columns by variables 1 to cols, using the variable index
                ' or its first alias name.
                For Col_ = 1 To cols
                    newcolumn = New DataColumn
                    newcolumn.DataType = System.Type.GetType("System.String")
                    VarData = MyHeader.VariableInfo(Col_)
                    count = MyHeader.VariableInfo(Col_).aliascount
                    If count = 0 Then
                        newcolumn.ColumnName = Col_
                    Else
                        newcolumn.ColumnName = MyHeader.VariableInfo(Col_).ThisAlias(0).Name
                    End If
                    newcolumn.Unique = False
                    MyDataTable.Columns.Add(newcolumn)
                Next
            End If

            'Add final column for totals
            newcolumn = New DataColumn
            newcolumn.DataType = System.Type.GetType("System.String")
            newcolumn.ColumnName = "Total"
            newcolumn.Unique = False
            MyDataTable.Columns.Add(newcolumn)

            count = MyHeader.VariableInfo(rowvar).aliascount
            VarData = MyHeader.VariableInfo(rowvar)
            rowcount = rows * 5
            ' Col_ is reused here as the level counter for row labels and advances only at the
            ' start of each block.
            Col_ = 0

            For i = 0 To rowcount

                trow = MyDataTable.NewRow
                MyDataTable.Rows.Add(trow)

                ' i Mod 5 picks the row's role within a level's block.
                Select Case (i Mod 5)
                    Case 0
                        If count > 0 Then
                            MyDataTable.Rows(i).Item(0) = Array.Find(MyHeader.VariableInfo(rowvar).ThisAlias, Function(a) a.Value = RowValues(Col_)).Name
                        Else
                            MyDataTable.Rows(i).Item(0) = "Value:  " & RowValues(Col_)
                        End If
                        Col_ += 1
                    Case 1
                        MyDataTable.Rows(i).Item(0) = "       Expected"
                    Case 2
                        MyDataTable.Rows(i).Item(0) = "       Row%"
                    Case 3
                        MyDataTable.Rows(i).Item(0) = "       Column%"
                    Case 4
                        ' Runs from 0 to cols+1 to cover the label column, each level column and
                        ' Total.
                        For j = 0 To cols + 1
                            MyDataTable.Rows(i).Item(j) = "-------------"
                        Next
                End Select
            Next

            ' Overwrites the label that Case 0 wrote into the final row, since rowcount is also a
            ' multiple of 5.
            MyDataTable.Rows(rowcount).Item(0) = "Totals:"
            MyDataset = New DataSet
            MyDataset.Tables.Add(MyDataTable)
            ' The member name "FileData" matches the table name and tempstyle.MappingName.
            DataGrid1.SetDataBinding(MyDataset, "FileData")

        Catch xx As Exception
            MessageBox.Show("Error initializing grid: " & xx.Message, "Process Error")
        End Try
	End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Cross-tabulates the raw row and column data into Observed by matching each case against
    ''' RowValues and ColValues, then fills the margins. Returns 0 on success and 1 after an error.
    ''' </summary>
    Private Function BuildTableValues(ByVal rowindex As Integer, ByVal colindex As Integer, ByVal rows As Integer, ByVal cols As Integer) As Integer
        Dim Col, Row, Count, i, j As Integer
		Dim celldata As Double
		Dim rowdata, coldata As Double

		Try
            ' Cases are counted from the row variable, and the raw arrays are indexed by the same
            ' case number.
            Count = MyHeader.CaseCount(rowindex)
            grandtotal = 0
            coltotal = 0
            MissingData = 0
            For i = 0 To Count - 1
                rowdata = RawRowData(i)
                coldata = RawColData(i)
                ' A case missing either value is counted and left out of every cell and margin.
                If rowdata = MISSING Or coldata = MISSING Then
                    MissingData += 1
                    Continue For
                End If
                For j = 0 To rows - 1
                    If RowValues(j) = rowdata Then
                        Row = j
                        Exit For
                    End If
                Next
                For j = 0 To cols - 1
                    If ColValues(j) = coldata Then
                        Col = j
                        Exit For
                    End If
                Next
                ' Cells only accumulate, so Observed must arrive zeroed; btnCalc_Click ReDims it
                ' just before this call.
                Observed(Row * (cols + 1) + Col) += 1
            Next

            For i = 0 To rows - 1
                rowdata = 0
                For j = 0 To cols - 1
                    rowdata += Observed(i * (cols + 1) + j)
                Next
                ' After the inner loop j equals cols, so the sum lands in the row-total slot. With
                ' cols=2, row 1's total goes to index 5.
                Observed(i * (cols + 1) + j) = rowdata
            Next

            For i = 0 To cols - 1
                coldata = 0
                For j = 0 To rows - 1
                    coldata += Observed(j * (cols + 1) + i)
                Next
                ' After the inner loop j equals rows, so this writes into the column-totals row.
                Observed(j * (cols + 1) + i) = coldata
            Next

            ' N counts only complete cases, e.g. 20 cases with 3 missing gives 17.
            Observed((rows + 1) * (cols + 1) - 1) = Count - MissingData
            grandtotal = Count - MissingData

		Catch b As Exception
            MessageBox.Show("Error: " + b.Message, "Processing Error")
			Return 1
		End Try
		Return 0

	End Function

#Region "BtnCalc_Click"
	Private Sub btnCalc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCalc.Click
		Dim varrow, varcol As Integer
		Dim ValuesData As Integer
		Dim num As Integer

		Try
            varrow = FindVariableIndex(cmbVariableRow.Text)
            varcol = FindVariableIndex(cmbVariableCol.Text)
			' This is the last case index, so the arrays below get one slot more than the case
			' count.
			ValuesData = MyHeader.CaseCount(varrow) - 1
			ReDim RawRowData(ValuesData + 1)
			ReDim RawColData(ValuesData + 1)
			ReDim RowCounts(ValuesData + 1)
			ReDim ColCounts(ValuesData + 1)

			If rbValues.Checked Then
                ' The column data is read first too, so the row levels come only from cases
                ' where both values are present.
                MyData.ReadOneVariable(RawColData, varcol, INCLUDEMISSINGDATA)
                ' The tags 0 and 1 route the distinct levels into RowValues and ColValues
                ' respectively.
                rows = FindUniqueValues(RawRowData, varrow, RowCounts, 0)
                cols = FindUniqueValues(RawColData, varcol, ColCounts, 1)
                ' ReDim yields (rows+1)*(cols+1)+1 zeroed elements, covering cells, margins and
                ' grand total.
                ReDim Observed((rows + 1) * (cols + 1))
                BuildTableValues(varrow, varcol, rows, cols)
			Else
                ' In table mode each case is a row, and the first variable is not a count column,
                ' so cols drops by one after sizing.
                rows = ValuesData + 1
                cols = MyHeader.VariableCount
                ReDim Observed((rows + 1) * (cols + 1) + 2)
				cols -= 1
                ReDim RowValues(rows)
                MyData.ReadOneVariable(RowValues, varrow, INCLUDEMISSINGDATA)
                num = BuildTable(RowValues, varrow, RowCounts)
                ' A zero from BuildTable means it already reported an error, so no grid is built.
                If num = 0 Then Exit Sub
			End If
            ' InitGrid must come first because FillInTable writes into rows and columns that
            ' InitGrid creates.
            InitGrid(rows, cols, varrow, varcol)
			FillInTable()
        Catch a As Exception
            MessageBox.Show("Error: " + a.Message, "Process Error")
        End Try
    End Sub
#End Region

#Region "FindUniqueValues(returns filled values array)"
	''' <summary>
	''' Collects the distinct values of one variable in order of first appearance, from the cases
	''' where both the row and the column value are present (RawRowData and RawColData), adds one to
	''' MyCounts per occurrence, and stores them in RowValues (which = 0) or ColValues. Returns the
	''' number of distinct values, or 0 after a read error. The search is linear, so cost grows with
	''' cases times distinct values.
	''' </summary>
	Private Function FindUniqueValues(ByVal data() As Double, ByVal Index As Integer, ByVal MyCounts() As Integer, ByVal which As Integer) As Integer
        Dim tempdata() As Double
		Dim actualvalues As Integer
		Dim total As Integer
		Dim value As Double
		Dim i, j As Integer
		Try
            ' ReadOneVariable fills data and returns the number of values read.
            actualvalues = MyData.ReadOneVariable(data, Index, INCLUDEMISSINGDATA)
            ReDim tempdata(actualvalues)
            total = 0

            'Read data values.  If a value is not in list then add it.  Keep counts for each.
            For i = 0 To actualvalues - 1
                If RawRowData(i) = MISSING Or RawColData(i) = MISSING Then Continue For
                ' If no stored level matches, the loop ends with j equal to total, which triggers
                ' the add below. Data 3, 5, 3 gives levels [3, 5], counts [2, 1] and total 2.
                For j = 0 To total - 1
                    If tempdata(j) = data(i) Then
                        ' Arrays are reference types, so these increments reach the caller's
                        ' RowCounts or ColCounts despite ByVal.
                        MyCounts(j) += 1
                        Exit For
                    End If
                Next
                If total = j Then
                    tempdata(j) = data(i)
                    MyCounts(j) += 1
                    total = j + 1
                End If
            Next

            If which = 0 Then
                ReDim RowValues(total)
                ' The target gets total+1 slots, so one extra zero entry follows the copied
                ' levels.
                Array.Copy(tempdata, RowValues, total)
            Else
                ReDim ColValues(total)
                Array.Copy(tempdata, ColValues, total)
            End If
			Return total
		Catch c As Exception
            MessageBox.Show("Error reading data: " + c.Message, "Process Error")
        End Try
    End Function
#End Region

#Region "FillInTable(Performs Chisq/print functions)"
	Private Sub FillInTable()
		' These locals shadow the fields of the same names, so the field values set by
		' BuildTableValues are not used here.
		Dim rowtotal, coltotal, grandtotal, expectedvalue As Double
		Dim rowcount As Double
		Dim observedCount, d As Double
		Dim i, j As Integer
		Dim ind1, chiSqNoCorrection As Double
		Dim mydegrees As Double
		Dim gg, ff, cc, dd As Double
		Dim index As Integer
		Dim totalrows As Integer
		Dim z, chiwithnp As Double
		Dim phi As Double
		Dim fishersexact As Double
		Dim fishertemp As Double
		Dim phiChiSquare As Double
		Dim rndex As Double
		Dim diffsq As Double

		Try
            totalrows = rows * 5
            index = 0
            ' Only block-start rows receive observed counts, and j runs up to cols so the row
            ' total fills the Total column.
            For i = 0 To totalrows
                If (i Mod 5) = 0 Then
                    For j = 0 To cols
                        MyDataTable.Rows(i).Item(j + 1) = String.Format("{0,12}", Format(Observed(index * (cols + 1) + j), "######.00000"))
                    Next
                    index += 1
                End If

            Next

            'With both data values and table, go down each column and sum totals
            'for each up to the col/total.  Then sum all these figures to get
            'the grand total.  Readjust pointers to compensate for the fact
            'that we have not been using row and column totals

            grandtotal = Observed((cols + 1) * rows + cols)
            ' index starts at the first block's Expected row and moves by 5 per level.
            index = 1
            rndex = 0

            For i = 0 To rows - 1
                rowtotal = 0
                For j = 0 To cols
                    coltotal = Observed(rows * (cols + 1) + j)
                    rowcount = Observed(i * (cols + 1) + cols)
                    If rowcount = MISSING Then
                        MissingData += 1
                        Exit For
                    End If
                    ' Expected = column total × row total / N; a row total of 10, a column total
                    ' of 12 and N of 30 give 4. At j=cols the column total is N, so the expected
                    ' value equals the observed row total and adds nothing to chi-square.
                    expectedvalue = coltotal * rowcount / grandtotal
                    observedCount = Observed(i * (cols + 1) + j)

                    MyDataTable.Rows(index).Item(j + 1) = String.Format("{0,12}", Format(expectedvalue, "######.00000"))
                    ' Row and column figures are fractions from 0 to 1, not multiplied by 100.
                    MyDataTable.Rows(index + 1).Item(j + 1) = String.Format("{0,12}", Format((observedCount / rowcount), "######.00000"))
                    MyDataTable.Rows(index + 2).Item(j + 1) = String.Format("{0,12}", Format((observedCount / coltotal), "######.00000"))

                    d = observedCount - expectedvalue
                    ' chiSqNoCorrection accumulates the chi-square without continuity correction,
                    ' the value shown in txtCSWithout. As a local Double it starts at 0 on each
                    ' call.
                    chiSqNoCorrection += d * d / expectedvalue

                    diffsq = Observed(i + j) - expectedvalue
                    rndex += diffsq * diffsq / expectedvalue
                Next
                MyDataTable.Rows(index + 2).Item(j) = String.Format("{0,12}", Format((observedCount / coltotal), "######.00000"))
                index += 5
            Next

            MyDataTable.Rows(totalrows).Item(0) = "Totals:"

            ' Fills the column totals into the last grid row.
            For i = 0 To cols - 1
                observedCount = Observed(rows * (cols + 1) + i)
                MyDataTable.Rows(totalrows).Item(i + 1) = String.Format("{0,12}", Format(observedCount, "######.00000"))
            Next i
            mydegrees = (rows - 1 - 1.0E-308) * (cols - 1)
            txtCSWithout.Text = String.Format("{0,12}", Format(chiSqNoCorrection, "###.00000000"))
            txtDOFCSWO.Text = String.Format("{0,9}", Format(mydegrees, "#####"))
            ' The probability comes from DoChi, given the uncorrected statistic and the degrees of
            ' freedom above.
            txtCSWOProb.Text = String.Format("{0,12}", Format(DoChi(chiSqNoCorrection, mydegrees), "#.00000000"))
            ind1 = -1
            z = -1

            'Figure Chi square with continuity correction.
            If (rows = 2 And cols = 2) Then
                chiwithnp = ContinuityCorrection(Observed)

                txtCSWith.Text = String.Format("{0,12}", Format(chiwithnp, "#.00000000"))
                txtDOFCSW.Text = String.Format("{0,9}", Format(1, "#####"))
                txtCSWProb.Text = String.Format("{0,12}", Format(DoChi(chiwithnp, 1), "#.00000000"))

                'Fisher's exact if n < 41
                If grandtotal < 41 Then
                    fishertemp = DoFisher(Observed, fishersexact)
                    ' Values mode shows fishersexact, as set by DoFisher, while table mode shows
                    ' DoFisher's return value.
                    If rbValues.Checked Then
                        txtFisher.Text = String.Format("{0,12}", Format(fishersexact, "#.00000000"))
                    Else
                        txtFisher.Text = String.Format("{0,12}", Format(fishertemp, "#.00000000"))
                    End If
                End If

                'Mcnemer's Test (marginal homogeneity)
                gg = Observed(0)
                ' With stride 3, Observed(0), (1), (3) and (4) are the four cells a, b (top
                ' right), c (bottom left) and d; slot 2 is the first row total.
                ff = Observed(1)
                cc = Observed(3)
                dd = Observed(4)
                If (ff + cc > 0) Then
                    ' McNemar's statistic is (|b−c|−1)²/(b+c). With b=6 and c=2: z=3, then z =
                    ' 3*3/8 = 1.125. The guard avoids dividing by zero and otherwise leaves the
                    ' box unchanged.
                    z = Math.Abs(ff - cc) - 1
                    z *= z / (ff + cc)
                    txtMcNemer.Text = String.Format("{0,12}", Format(z, "#.00000000"))
                End If

                ' Phi uses the four margins (a+c), (b+d), (a+b) and (c+d). A zero margin yields
                ' NaN or Infinity in Double arithmetic rather than an exception.
                phi = (ff * cc - gg * dd) / Math.Sqrt((gg + cc) * (ff + dd) * (gg + ff) * (cc + dd))
                ' Squaring removes phi's sign, so phi² × N is the same whichever order the
                ' numerator uses.
                phiChiSquare = phi * phi * grandtotal

                'Phi chi square
                txtPhiCS.Text = String.Format("{0,12}", Format(phiChiSquare, "#.00000000"))
                txtPhiCoef.Text = String.Format("{0,12}", Format(phi, "#.00000000"))
            Else
                txtCSWith.Text = "n/a"
                txtDOFCSW.Text = "n/a"
                txtCSWProb.Text = "n/a"
                txtFisher.Text = "n/a"
                txtMcNemer.Text = "n/a"
                txtPhiCS.Text = "n/a"
                txtPhiCoef.Text = "n/a"
            End If

        Catch xx As Exception
            MessageBox.Show("Error filling in table values: " & xx.Message, "Process Error")
        End Try
    End Sub
#End Region

#Region "BuildTable Section"

	''' <summary>
	''' Reads a ready-made table of counts and fills the margins and N in the Observed layout.
	''' Returns rows, or 0 after an error.
	''' </summary>
	Private Function BuildTable(ByVal data() As Double, ByVal Index As Integer, ByVal MyCounts() As Integer) As Integer
		Dim rowtotal, coltotal, grandtotal As Double
		Dim i, j As Integer
		Try
            MyData.OpenDataFile()
            j = 0
            grandtotal = 0

            For i = 0 To rows - 1
                For j = 1 To cols
                    ' Variable j of case i becomes cell (i, j−1), so variable 0 never supplies a
                    ' count.
                    Observed(i * (cols + 1) + j - 1) = MyData.ReadOneValue(j, i, EXCLUDEMISSINGDATA)
                Next
            Next

            For i = 0 To rows - 1
                rowtotal = 0
                For j = 0 To cols - 1
                    rowtotal += Observed(i * (cols + 1) + j)
                Next
                ' Here j equals cols after the loop, so this is the row-total slot.
                Observed((i * (cols + 1)) + j) = rowtotal
            Next

            For i = 0 To cols - 1
                coltotal = 0
                For j = 0 To rows - 1
                    coltotal += Observed(j * (cols + 1) + i)
                Next
                Observed((j * (cols + 1)) + i) = coltotal
                ' N is the sum of the column totals, since table mode has no missing-case count.
                grandtotal += coltotal
            Next

            Observed(((rows + 1) * (cols + 1)) - 1) = grandtotal
            MyData.CloseData()
            ' Returns the row count, which btnCalc_Click checks against 0.
            Return rows
        Catch zz As Exception
            MessageBox.Show("Error building table: " & zz.Message, "Process Error")
        End Try

    End Function
#End Region

    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        Dim s As String
        Dim total As String
        Dim i, j As Integer
        Dim MyPrint As New clsPrint

        Try
            total = "Row Variable: " & cmbVariableRow.SelectedItem.ToString & ",  Column Variable: " & _
                cmbVariableCol.SelectedItem.ToString & vbCrLf & vbCrLf

            ' Walks every grid row that InitGrid built, including the totals row.
            For j = 0 To rowcount
                s = ""
                For i = 0 To cols + 1
                    If i = 0 Then
                        ' The label column is left-aligned and the value columns are
                        ' right-aligned, each 15 characters wide.
                        s &= String.Format("{0,-15}", MyDataTable.Rows(j).Item(i).ToString)
                    Else
                        s &= String.Format("{0,15}", MyDataTable.Rows(j).Item(i).ToString)
                    End If
                Next
                total &= s & vbCrLf
            Next
            total &= vbCrLf

            ' The statistics are copied from the text boxes, so the report shows whatever the last
            ' calculation or Clear left there.
            total &= String.Format("{0,45}{1,15}{2,5}{3,10}{4,12}{5,15}", _
                "Chi Square (without continuity correction): ", txtCSWithout.Text, "DOF", txtDOFCSWO.Text, "Prob.:", txtCSWOProb.Text) & vbCrLf

            total &= String.Format("{0,45}{1,15}{2,5}{3,10}{4,12}{5,15}", _
            "Chi Square (with continuity correction): ", txtCSWith.Text, "DOF", txtDOFCSW.Text, "Prob.:", txtCSWProb.Text) & vbCrLf & vbCrLf

            total &= String.Format("{0,25}{1,15}{2,20}{3,15}", _
            "Phi Coefficient: ", txtPhiCoef.Text, "Phi Chi Square:", txtPhiCS.Text) & vbCrLf

            total &= String.Format("{0,25}{1,15}{2,20}{3,15}", _
            "McNemer Chi Square: ", txtMcNemer.Text, "Fisher's Exact:", txtFisher.Text) & vbCrLf

            MyPrint.PrintReport("Crosstabs/Contingency Table, File: " & CurrentFile, PrintDialog1, total)

        Catch xx As Exception
            MessageBox.Show("Printer error: " & xx.Message, "Process Error")
        End Try
    End Sub
End Class
