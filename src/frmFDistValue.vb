' Builds a frequency distribution of the distinct values of one variable in the open data file,
' shows it in a grid and charts it. Load reads the current file's header, fills the variable list
' and binds an empty five-column table to the grid. Calculate reads the selected variable's
' non-missing values, sorts them and groups equal values. It then fills the table and PlotData,
' and Graphit charts PlotData. Print turns the filled table into fixed-width text, so it reflects
' the last calculation.
Option Strict Off
Option Explicit On

Public Class frmFDistValue

    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' One distinct value (v) and how many cases have it (n).
    ''' </summary>
    Private Structure Freq
        Dim n As Integer
        Dim v As Double
    End Structure

    ''' <summary>
    ''' count is the index of the last used MyFreq entry, so count + 1 distinct values were found.
    ''' </summary>
    Dim ADFlag As Integer, count As Integer, GridRow As Integer, RDigits As Integer
    Dim mCases, plotPoints As Integer
    Dim MyHeader As New clsFileHeader
    Dim MyDataTable As New DataTable("FileData")
    Dim MyDataset As DataSet
    Dim VarData As VariableData
    Dim MyData As New clsFileData(MyHeader)
    ''' <summary>
    ''' Row k holds the k-th distinct value in column 0 and its count in column 1.
    ''' </summary>
    Dim PlotData(,) As Double
    Dim mean As Double, ThisData() As Double
    Dim MyFreq() As Freq

    Private Sub frmFDistValue_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = Me.Text & ":   " & CurrentFile
        ' With no open file the form closes before any header is read; a nonzero header-read
        ' result also closes it.
        If CurrentFile = "" Then
            MessageBox.Show("No file is currently open." & vbCrLf & "Double-click background for file-variable list." & vbCrLf & _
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
        InitVariableList(cmbVariables, MyHeader)
        InitGrid()
    End Sub


    ''' <summary>
    ''' Every column holds strings, so the grid shows already formatted text. This runs once from
    ''' Load; running it again would add columns whose names already exist.
    ''' </summary>
    Private Sub InitGrid()
        Dim MyColumn As New DataColumn
        With MyColumn
            .DataType = Type.GetType("System.String")
            .ColumnName = "Value"
            .Unique = False
        End With
        MyDataTable.Columns.Add(MyColumn)    'adding the first column to the datatable 
        MyColumn = New DataColumn
        With MyColumn
            .DataType = Type.GetType("System.String")
            .ColumnName = "Frequency"
            .Unique = False
        End With
        MyDataTable.Columns.Add(MyColumn)   'adding the second column to the datatable
        MyColumn = New DataColumn
        With MyColumn
            .DataType = Type.GetType("System.String")
            .ColumnName = "Percent"
            .Unique = False
        End With
        MyDataTable.Columns.Add(MyColumn)
        MyColumn = New DataColumn
        With MyColumn
            .DataType = Type.GetType("System.String")
            .ColumnName = " Cum. Freq."
            .Unique = False
        End With
        MyDataTable.Columns.Add(MyColumn)
        MyColumn = New DataColumn
        With MyColumn
            .DataType = Type.GetType("System.String")
            .ColumnName = " Cum. Percent"
            .Unique = False
        End With
        MyDataTable.Columns.Add(MyColumn)

        'This dataset can have more than one datatable. If no table name is specified, it will default to "Table". 
        MyDataset = New DataSet
        MyDataset.Tables.Add(MyDataTable)
        ' The member name "FileData" matches the table's constructor name, which is how the grid
        ' finds it.
        DataGrid1.SetDataBinding(MyDataset, "FileData")
    End Sub

    Private Sub btnExit_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub


    Private Sub btnCalc_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles btnCalc.Click
        Dim FormatString As String, Total As Integer, i As Long, temp As Double
        Dim Index, k As Integer, NewRow As DataRow
        Dim Percent, percenttotal, temp2 As Double

        Try
            With MyHeader
                Index = cmbVariables.SelectedIndex
                ' Total counts only non-missing cases, matching what ReadOneVariable returns with
                ' EXCLUDEMISSINGDATA.
                Total = .CaseCount(Index) - .VariableInfo(Index).TotalMissing
                If Total = 0 Then  'there are no cases
                    Beep()
                    MsgBox("No records for this variable")
                    Exit Sub
                End If

                ' Clearing old rows keeps row index k in step with MyFreq index k below.
                MyDataTable.Clear()
                ReDim ThisData(Total - 1)  'set array size to number of records
                ReDim PlotData(Total + 1, 1)
                MyData.ReadOneVariable(ThisData, Index, EXCLUDEMISSINGDATA)  'Read in the data
                ' Sorting puts equal values next to each other, so one pass can count them.
                Array.Sort(ThisData)                        ' Sort from smallest to largest
                FormatString = "###,###,###,###."   'Now make a format for output
                For k = 0 To .VariableInfo(Index).DigitsRight
                    FormatString = FormatString & "0"
                Next
                ' New entries start with n = 0, so the += 1 on a new group sets its count to 1.
                ReDim MyFreq(Total + 1)
                count = 0
                MyFreq(count).v = ThisData(0)
                MyFreq(count).n = 1
                ' Example: sorted 2, 2, 3, 5, 5, 5 gives (2,2), (3,1), (5,3) with count = 2.
                For k = 1 To Total - 1
                    temp = ThisData(k)
                    If MyFreq(count).v = temp Then
                        MyFreq(count).n += 1
                    Else
                        count += 1
                        MyFreq(count).v = temp
                        MyFreq(count).n += 1
                    End If
                Next
                Percent = 0.0 : percenttotal = 0.0 : i = 0
                ' Each row's share is n / Total; with Total = 6 and n = 3, temp2 = 0.5 and Percent
                ' shows 50.0000000.
                temp = 1.0 / Total
                For k = 0 To count
                    NewRow = MyDataTable.NewRow
                    MyDataTable.Rows.Add(NewRow)
                    ' Rows are written by index k, which works because the table was cleared and
                    ' rows are appended in order.
                    MyDataTable.Rows(k).Item(0) = CStr(MyFreq(k).v)
                    MyDataTable.Rows(k).Item(1) = CStr(MyFreq(k).n)
                    temp2 = (MyFreq(k).n * temp)
                    MyDataTable.Rows(k).Item(2) = Format(temp2 * 100, "###.0000000")
                    ' Running sums make the last row's cumulative frequency equal Total and its
                    ' cumulative percent 100, up to rounding.
                    percenttotal = percenttotal + temp2
                    i = i + MyFreq(k).n
                    MyDataTable.Rows(k).Item(3) = CStr(i)
                    MyDataTable.Rows(k).Item(4) = Format(percenttotal * 100, "###.0000000")
                    PlotData(k, 0) = CSng(MyFreq(k).v)    'Plot variables
                    PlotData(k, 1) = CSng(MyFreq(k).n)
                Next
                ' Only rows 0 to count of PlotData are filled; plotPoints passes that number to
                ' the chart.
                plotPoints = count + 1
                Graphit()  'Graph the values
            End With
        Catch ex As Exception
            ' The failure is shown to the user and logged together with the current file name.
            Dim ThisError As New clsErrorLog
            MessageBox.Show("Error: " & ex.Message, "Process Error")
            ThisError.WriteLogFile(ex.Message & " F distribution (value) error, file = " & CurrentFile)
        End Try
    End Sub

    Private Sub btnPrint_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles btnPrint.Click

        Dim RowNum As Integer, mLine As String
        Dim MyPrint As clsPrint = New clsPrint

        mLine = "Variable: " & CStr(cmbVariables.SelectedItem) & vbCrLf & vbCrLf
        ' Fixed widths (20, 10, 15 characters) right-align each column so the printed columns line
        ' up.
        mLine = mLine & String.Format("{0,20}   ", "Value")
        mLine = mLine & String.Format("{0,10}", "Frequency")
        mLine = mLine & String.Format("{0,15}", "Percent")
        mLine = mLine & String.Format("{0,15}", "Cum. Freq.")
        mLine = mLine & String.Format("{0,15}", "Cum. Percent") & vbCrLf
        For RowNum = 0 To MyDataTable.Rows.Count - 1
            ' Reading stops at the first row whose value text is empty.
            If (MyDataTable.Rows(RowNum).Item(0).ToString) = "" Then Exit For
            mLine = mLine & String.Format("{0,20}   ", MyDataTable.Rows(RowNum).Item(0).ToString)
            mLine = mLine & String.Format("{0,10}", MyDataTable.Rows(RowNum).Item(1).ToString)
            mLine = mLine & String.Format("{0,15}", MyDataTable.Rows(RowNum).Item(2).ToString)
            mLine = mLine & String.Format("{0,15}", MyDataTable.Rows(RowNum).Item(3).ToString)
            mLine = mLine & String.Format("{0,15}", MyDataTable.Rows(RowNum).Item(4).ToString) & vbCrLf
        Next
        MyPrint.PrintReport("Frequency Distribution by Value, File: " & CurrentFile, PrintDialog1, mLine)
    End Sub

    ''' <summary>
    ''' Sets the chart titles, axis labels and style from GraphType, then passes plotPoints and
    ''' PlotData. It draws into Pe3d01 and refreshes the form so the chart appears.
    ''' </summary>
    Private Sub Graphit()

        DoGraph.Style = GraphType
        DoGraph.title = "Frequency Distribution"
        DoGraph.Subtitle = "By Value"
        DoGraph.setXAxisLabel = "Values"
        DoGraph.setYAxisLabel = "Count"
        DoGraph.Points = plotPoints
        DoGraph.CopyData(PlotData)
        DoGraph.CreateAllCharts(Pe3d01)
        Me.Refresh()
    End Sub

End Class
