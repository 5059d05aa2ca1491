Public Class frmData

    Private MyHeader As New clsFileHeader
    Private MyData As New clsFileData(MyHeader)
    Private MyDataTable As New DataTable("FileData")
    Private MyDataset As DataSet 'name of dataset for grid
    Private VarData As VariableData

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    Dim MyAliaseNames(,) As String '(1) is names
    Dim MyAliaseValues(,) As String '(2) is names & values


    Private Sub frmData_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Text = Text & CurrentFile
        If CurrentFile = "" Then
            MessageBox.Show("You must open a data file.", "Input Error")
            Return
        End If

        ErrorFlag = MyHeader.ReadHeaderFile(CurrentFile)
        If ErrorFlag <> 0 Then
            MessageBox.Show("Too many cases/variables for this version", "Version Limitation")
            Me.Close()
            Return
        End If
        txtDateModified.Text = MyHeader.DateModified.ToString
        txtCreated.Text = MyHeader.DateCreated.ToString
        txtCreator.Text = MyHeader.Creator

        CreateDataTable()

        CurrentData = MyData.OpenDataFile()
        ' With no variables there are no columns or rows, and the position boxes stay blank.
        If MyHeader.VariableCount > 0 Then
            FillDataGrid()
            DataGrid1.CurrentRowIndex = 0
            txtColCell.Text = "1"
            txtRowCell.Text = "1"
        End If
        ' Marks the loaded values as unchanged, so only later grid edits count as changes.
        MyDataTable.AcceptChanges()
    End Sub

    ' set up columns based on # of variables in the header record
    ' set up rows based on greatest number of cases in any column
    Private Sub CreateDataTable()
        Try
            Dim i As Integer
            Dim j As Integer
            Dim maxrows As Integer = 0
            For i = 0 To MyHeader.VariableCount - 1
                Dim MyDataColumn As New DataColumn
                MyDataColumn.DataType = Type.GetType("System.String")
                MyDataColumn.ColumnName = MyHeader.GetVariableName(i)
                VarData = MyHeader.VariableInfo(i)
                '' set maximum rows for the table based on # of cases
                j = VarData.TotalCases + VarData.TotalMissing
                ' Row count is the longest column's cases plus missing: variables with 10+2 and
                ' 8+0 give 12 rows, and the shorter column's last 4 cells stay empty.
                If j > maxrows Then
                    maxrows = j
                End If
                MyDataColumn.Unique = False      ' make sure this column is not unique
                MyDataTable.Columns.Add(MyDataColumn)
            Next
            ' now set up # of rows based on longest column
            Dim row As DataRow
            For i = 1 To maxrows
                row = MyDataTable.NewRow()
                MyDataTable.Rows.Add(row)
            Next
            MyDataset = New DataSet
            MyDataset.Tables.Add(MyDataTable)
            ' The member name must match the DataTable name given where MyDataTable is declared.
            DataGrid1.SetDataBinding(MyDataset, "FileData")
            Dim rowheader As Boolean = DataGrid1.RowHeadersVisible
        Catch e As Exception
            MessageBox.Show("Error: " & e.Message, "Import Error")
        End Try
    End Sub

    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        MyData.CloseData()
        Me.Close()
    End Sub

    ''''''''''''''''''''''''''''''
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        MessageBox.Show("You cannot save data with trial version.", "Process Error")
        ' The form closes after the notice, so grid edits are dropped.
        Me.Close()
        Exit Sub

    End Sub

    Private Sub FillDataGrid()
        Dim i As Integer
        Dim j As Integer
        DataGrid1.CaptionText = "Data for: " & CurrentFile
        Try
            For i = 0 To MyHeader.VariableCount - 1
                VarData = MyHeader.VariableInfo(i)
                For j = 0 To VarData.TotalCases + VarData.TotalMissing - 1
                    If i = 0 Then 'set row headers
                        DataGrid1(j, 0) = j.ToString
                    End If
                    ' Cells are read variable by variable, so ReadData(i) runs TotalCases +
                    ' TotalMissing times for each variable in turn.
                    MyDataTable.Rows(j)(i) = MyData.ReadData(i) 'make sure column names always match MyHeader.variable(i)
                Next j
            Next i
        Catch
            ' j is the row index where reading stopped; the remaining cells stay unfilled.
            MessageBox.Show("Error reading data file (j =" & j & ")")
        End Try
    End Sub

    Private Sub DataGrid1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles DataGrid1.Click
        Dim row As Integer
        Dim col As Integer
        Dim crow As Integer
        row = DataGrid1.CurrentCell.RowNumber
        col = DataGrid1.CurrentCell.ColumnNumber
        crow = DataGrid1.CurrentRowIndex
        ' CurrentCell is zero-based while the boxes show one-based positions, so row 0, column 2
        ' shows as Row 1, Column 3.
        txtColCell.Text = (col + 1).ToString
        txtRowCell.Text = (row + 1).ToString
    End Sub

    ' processes a transformation -- recursive routine
    Private Function ProcessTransform(ByVal ThisVariable As Integer, ByVal myrow As DataRow, ByVal mycol As DataColumn) As Double
        'get the equation based on variable #, parse the equation, set up array of
        Dim Eqn(10) As String 'contains VarName W/out increments
        Dim strOp(10) As String 'contains increment value in parenthesis
        Dim OpLoc As Integer 'used to find increment value
        Dim NextOp As Integer
        Dim TransNums(10) As String 'contains names of variables involved in transformation
        Dim TransVals(10) As Double 'contains values of variables in transformation
        Dim TransVar(10) As Integer 'contains indexes of variables
        Dim TransEq As String
        Dim Result As Double
        Dim count As Integer
        Dim varcount As Integer
        Try
            'get each variable name of the eqn into an array of strings
            VarData = MyHeader.VariableInfo(ThisVariable)
            TransEq = VarData.Transform
            OpLoc = 0
            NextOp = 0
            count = 0
            While OpLoc <> -1
                ' Splits on single spaces, so the equation must be "operand operator operand": "A
                ' * 2" gives Eqn = {"A", "*", "2"}.
                OpLoc = TransEq.IndexOf(" ", count)
                If OpLoc >= 0 Then
                    Eqn(NextOp) = TransEq.Substring(count, OpLoc - count)
                    count = OpLoc + 1
                    NextOp += 1
                End If
            End While
            ' The text after the last space becomes the final token.
            Eqn(NextOp) = TransEq.Substring(count, TransEq.Length - count)
            'now, get the variable names of any that aren't constants from strings and put results in other array
            varcount = 0
            For count = 0 To MyHeader.VariableCount - 1
                VarData = MyHeader.VariableInfo(count)
                If VarData.Name = Eqn(0) Then
                    TransVar(0) = count
                    Exit For
                End If
            Next
            ' count is below VariableCount only when Exit For hit a matching name; otherwise the
            ' token is parsed as a numeric constant.
            If count < MyHeader.VariableCount Then
                ' Column position equals variable index because CreateDataTable adds columns in
                ' header order.
                TransVals(0) = CType(myrow(TransVar(0)), Double)
            Else
                TransVals(0) = CType(Eqn(0), Double)
            End If
            For count = 0 To MyHeader.VariableCount - 1
                VarData = MyHeader.VariableInfo(count)
                If VarData.Name = Eqn(2) Then
                    TransVar(1) = count
                    Exit For
                End If
            Next
            If count < MyHeader.VariableCount Then
                TransVals(1) = CType(myrow(TransVar(1)), Double)
            Else
                TransVals(1) = CType(Eqn(2), Double)
            End If
            ' do the operation
            Select Case Eqn(1)
                Case "+"
                    Result = TransVals(0) + TransVals(1)
                Case "-"
                    Result = TransVals(0) - TransVals(1)
                Case "/"
                    ' Double division by zero yields Infinity or NaN rather than throwing.
                    Result = TransVals(0) / TransVals(1)
                Case "*"
                    Result = TransVals(0) * TransVals(1)
            End Select
            myrow(ThisVariable) = Result
            ProcessTransform = Result
        Catch ex As Exception
            MessageBox.Show("Transformation error: " & ex.Message, "Process Error")
        End Try
    End Function


    Private Sub DataGrid1_CurrentCellChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DataGrid1.CurrentCellChanged
        txtColCell.Text = (DataGrid1.CurrentCell.ColumnNumber + 1).ToString
        txtRowCell.Text = (DataGrid1.CurrentCell.RowNumber + 1).ToString
    End Sub

End Class
