' Builds a frequency table over fixed-width intervals for one variable of the currently open data
' file, shows it in a bound grid, draws it as a chart and can print it. Load reads the file
' header, fills the variable list and creates the five grid columns. Calculate reads the chosen
' variable without its missing values, sorts it and walks the sorted values one interval at a
' time. Calculate leaves its results in shared state (the table rows, GridRow, PlotData and
' PlotPoints), which Graphit and Print read afterwards, so Print lists no rows until Calculate has
' run.
Option Explicit On 

Imports Ralvovan.clsFileHeader
Imports Ralvovan.clsFileData

Public Class frmFDistInterval
    Inherits System.Windows.Forms.Form

    Private Structure Freq
        Dim n As Integer
        Dim v As Double
    End Structure
    'file handling and graphing 
    Dim ADFlag As Integer
    ''' <summary>
    ''' Number of interval rows written by the last Calculate; Print uses it as its row limit.
    ''' </summary>
    Dim GridRow As Integer
    Dim RDigits As Integer
    Dim mCases As Integer
    ''' <summary>
    ''' First set to the count of non-missing values, then replaced by the number of interval rows
    ''' just before Graphit runs.
    ''' </summary>
    Private plotPoints As Integer
    Dim MyHeader As New clsFileHeader   'MyHeader contains the data description 
    Dim MyDataTable As New DataTable("FileData")
    Dim MyDataset As DataSet
    Dim VarData As VariableData

    ''' <summary>
    ''' Bound to MyHeader, so its reads depend on the header that Load has already filled.
    ''' </summary>
    Dim MyData As New clsFileData(MyHeader)
    Dim mean As Double
    Dim ThisData() As Double
    ''' <summary>
    ''' Row i holds the 1-based interval number in column 0 and that interval's count in column 1;
    ''' ReDim zeroes the array, so an empty interval plots as 0.
    ''' </summary>
    Dim PlotData(,) As Double
    Dim MyFreq() As Freq


    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub
    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

    Private Sub cmbVariables_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbVariables.SelectedIndexChanged

    End Sub

    Private Sub frmFDistInterval_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The caption gets the file name before the check below, so it is set even when the form
        ' then closes.
        Me.Text = Me.Text & ":   " & CurrentFile
        If CurrentFile = "" Then
            MessageBox.Show("No file is currently open." & ControlChars.CrLf & _
            "Double-click background for file-variable list." & ControlChars.CrLf & _
            "Use File-Open menu options or Ctrl-O")
            Me.Close()
            Exit Sub
        End If
        ' A nonzero result means the header could not be taken in, and the form closes before any
        ' grid or list is built.
        ErrorFlag = MyHeader.ReadHeaderFile(CurrentFile)
        If ErrorFlag Then
            MessageBox.Show("Too many cases/variables for this version", "Version Limitation")
            Me.Close() : Exit Sub
        End If

        InitVariableList(Me.cmbVariables, MyHeader)
        InitGrid()
    End Sub
    ''' <summary>
    ''' Every column is a string, so the grid shows the formatted text exactly as Calculate writes
    ''' it; the table name "FileData" must match the member name passed to SetDataBinding.
    ''' </summary>
    Private Sub InitGrid()
        Dim mybc As DataColumn
        Try
            mybc = New DataColumn
            mybc.DataType = System.Type.GetType("System.String")
            mybc.ColumnName = "Interval"
            mybc.Unique = False
            MyDataTable.Columns.Add(mybc)

            mybc = New DataColumn
            mybc.DataType = System.Type.GetType("System.String")
            mybc.ColumnName = "Frequency"
            mybc.Unique = False
            MyDataTable.Columns.Add(mybc)

            mybc = New DataColumn
            mybc.DataType = System.Type.GetType("System.String")
            mybc.ColumnName = "Percent"
            mybc.Unique = False
            MyDataTable.Columns.Add(mybc)

            mybc = New DataColumn
            mybc.DataType = System.Type.GetType("System.String")
            mybc.ColumnName = " Cum. Freq."
            mybc.Unique = False
            MyDataTable.Columns.Add(mybc)

            mybc = New DataColumn
            mybc.DataType = System.Type.GetType("System.String")
            mybc.ColumnName = " Cum. Percent"
            mybc.Unique = False
            MyDataTable.Columns.Add(mybc)

            MyDataset = New DataSet
            MyDataset.Tables.Add(MyDataTable)

            DataGrid1.SetDataBinding(MyDataset, "FileData")

        Catch Exp As Exception
            Dim MyLogger As New clsErrorLog
            MessageBox.Show("Error: " & Exp.Message, "Process Error")
            MyLogger.WriteLogFile(Exp.Message & " F distribution (interval) error, file = " & CurrentFile)
        End Try
    End Sub

    Private Sub btnCalc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCalc.Click
        Dim j, k, varIndex As Integer
        Dim startI, endI, intervalI As Double
        Dim inti As Integer
        Dim intervalStart As Double
        Dim intervalCount As Integer

        Dim RowFreq As System.Data.DataRow
        Dim thisCase As Double
        Dim n As Integer
        Dim Percent, CumPercent, CellVal As Double
        Dim Ln As Long
        Dim CumFreq As Long
        Dim DestRow As Integer

        Try
            GridRow = 0
            If txtStart.Text.Length = 0 Or txtEnd.Text.Length = 0 Or txtInterval.Text.Length = 0 Then
                MessageBox.Show("Must supply values for Start, End, and Interval", "Input Error")
                Exit Sub
            End If

            startI = CDbl(txtStart.Text)
            endI = CDbl(txtEnd.Text)
            intervalI = CDbl(txtInterval.Text)
            varIndex = cmbVariables.SelectedIndex

            k = MyHeader.VariableInfo(varIndex).TotalMissing
            ' CaseCount includes the missing cases, so the total is the values present; ThisData
            ' holds them and percents divide by this count.
            j = MyHeader.CaseCount(varIndex) - k

            ' The interval count reaches the larger of End and the variable's maximum; e.g. Start
            ' 0, Interval 2, End 10 and max 7 gives CInt(10/2) = 5, and PlotData gets rows 0 to 6.
            If (MyHeader.VariableInfo(varIndex).MaxValue > endI) Then
                intervalCount = CInt((MyHeader.VariableInfo(varIndex).MaxValue - startI) / intervalI)
            Else
                intervalCount = CInt((endI - startI) / intervalI)
            End If

            PlotPoints = j
            MyDataTable.Clear()
            ReDim PlotData(intervalCount + 1, 1)
            ReDim ThisData(j - 1)
            MyData.ReadOneVariable(ThisData, varIndex, EXCLUDEMISSINGDATA)
            ' The counting loops rely on ascending order: each interval takes values until the
            ' first one that reaches its upper bound.
            Array.Sort(ThisData)

            Percent = 0
            CumPercent = 0
            CumFreq = 0
            ' Share of one case as a fraction, e.g. 4 values give 0.25 each; with no values this
            ' is infinite, and the index into the empty ThisData below throws into the Catch.
            Percent = 1 / j 'get the percent for one case
            inti = 0
            ' If every value is below Start, this scan runs past the end of the array and the
            ' exception handler reports it.
            While ThisData(inti) < startI 'get past all values less than the starting value
                inti += 1
            End While
            GridRow = 0
            DestRow = inti
            intervalStart = startI
            ' The loop runs until every remaining value is placed, so rows continue past End when
            ' larger values remain. Example: sorted 1, 2.5, 3, 7 with Start 0 and Interval 2 gives
            ' counts 1, 2, 0, 1 for 0<2, 2<4, 4<6 and 6<8, with cumulative percents 25, 75, 75 and
            ' 100.
            While DestRow < j
                RowFreq = MyDataTable.NewRow()
                MyDataTable.Rows.Add(RowFreq) 'get a new empty row
                ' Labels use ".00", so a bound of 0 shows as ".00" and 2 as "2.00".
                MyDataTable.Rows(GridRow).Item(0) = Format(intervalStart, ".00") & "  <  " & Format(intervalStart + intervalI, ".00")
                PlotData(GridRow, 0) = CSng(GridRow + 1)
                ' A value exactly on the upper bound enters this branch, but the strict test below
                ' counts nothing, so the row gets 0 and that value is tested again against the
                ' next interval.
                If ThisData(DestRow) <= intervalStart + intervalI Then
                    CellVal = 0
                    thisCase = 0
                    Ln = 0
                    n = DestRow
                    While ThisData(n) < intervalStart + intervalI
                        thisCase += Percent
                        Ln += 1
                        n += 1
                        ' Stops at the last value so ThisData(n) is never read past the end.
                        If n = j Then Exit While
                    End While

                    PlotData(GridRow, 1) = CSng(Ln)

                    CumPercent += thisCase
                    CumFreq += Ln

                    MyDataTable.Rows(GridRow).Item(1) = CStr(Ln)
                    MyDataTable.Rows(GridRow).Item(2) = Format(thisCase * 100, "###.0000")
                    MyDataTable.Rows(GridRow).Item(3) = CStr(CumFreq)
                    MyDataTable.Rows(GridRow).Item(4) = Format(CumPercent * 100, "###.0000")
                    ' The next interval starts at the first value not yet counted.
                    DestRow = n
                    inti = n - 1
                Else
                    MyDataTable.Rows(GridRow).Item(1) = "0"
                    MyDataTable.Rows(GridRow).Item(2) = Format(0, "###.0000")
                    MyDataTable.Rows(GridRow).Item(3) = CStr(CumFreq)
                    MyDataTable.Rows(GridRow).Item(4) = Format(CumPercent * 100, "###.0000")
                End If
                GridRow += 1
                intervalStart += intervalI
            End While
            PlotPoints = GridRow
            Graphit()
        Catch Exp As Exception
            Dim MyLogger As New clsErrorLog
            MessageBox.Show("Error: " & Exp.Message, "Process Error")
            MyLogger.WriteLogFile(Exp.Message & " F distribution error, file = " & CurrentFile)
        End Try
    End Sub

    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        Dim MyPrinter As New clsPrint
        Dim PrintBuf As String
        Dim row As Integer

        PrintBuf = "Variable: " & CStr(cmbVariables.SelectedItem) & ControlChars.CrLf & ControlChars.CrLf
        PrintBuf = PrintBuf & String.Format("{0,20}   ", "Interval")
        PrintBuf = PrintBuf & String.Format("{0,10}", "Frequency")
        PrintBuf = PrintBuf & String.Format("{0,15}", "Percent")
        PrintBuf = PrintBuf & String.Format("{0,15}", "Cum. Freq.")
        PrintBuf = PrintBuf & String.Format("{0,15}", "Cum. Percent") & ControlChars.CrLf

        ' Only the rows from the last Calculate are printed, and an empty label ends the list
        ' early.
        For row = 0 To GridRow - 1
            If MyDataTable.Rows(row).Item(0).ToString = "" Then Exit For
            PrintBuf = PrintBuf & String.Format("{0,20}   ", MyDataTable.Rows(row).Item(0).ToString)
            PrintBuf = PrintBuf & String.Format("{0,10}", MyDataTable.Rows(row).Item(1).ToString)
            PrintBuf = PrintBuf & String.Format("{0,15}", MyDataTable.Rows(row).Item(2).ToString)
            PrintBuf = PrintBuf & String.Format("{0,15}", MyDataTable.Rows(row).Item(3).ToString)
            PrintBuf = PrintBuf & String.Format("{0,15}", MyDataTable.Rows(row).Item(4).ToString) & ControlChars.CrLf
        Next
        MyPrinter.PrintReport("Frequency Distribution by Interval, File: " & CurrentFile, PrintDialog1, PrintBuf)
    End Sub

    ''' <summary>
    ''' PlotData holds intervalCount + 2 rows, but Points carries only the count of filled rows,
    ''' taken from GridRow.
    ''' </summary>
    Private Sub Graphit()
        DoGraph.Style = GraphType
        DoGraph.title = "Frequency Distribution"
        DoGraph.Subtitle = "By Interval"
        DoGraph.setYAxisLabel = "Count / Interval"
        DoGraph.setXAxisLabel = "Intervals"
        DoGraph.Points = PlotPoints
        DoGraph.CopyData(PlotData)

        DoGraph.CreateAllCharts(Pe3d01)
        Me.Refresh()
    End Sub

End Class
