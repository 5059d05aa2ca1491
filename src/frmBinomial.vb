' Computes a binomial distribution from a number of events and a per-event probability, then shows
' each event's probability and cumulative probability in a grid and plots the density. On load,
' InitGrid builds a three-column string table bound to DataGrid1. btnCalc_Click validates the
' inputs, fills ProbList through Functions.Binomial, copies each entry into that table and into
' PlotData, and writes the mean, variance and standard deviation before calling Graphit. Graphit
' reads PlotData and plotPoints, so it relies on a calculation having completed first.
Partial Public Class frmBinomial

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    Dim ProbOfEvent As Double
    ''' <summary>
    ''' Column 0 holds the event value and column 1 its probability, one row per ProbList entry.
    ''' </summary>
    Dim PlotData(,) As Double
    Dim ProbList() As Globals.DistributionList
    Dim NumberOfEvents As Int32
    Dim plotPoints As Integer
    Dim MyDataTable As New DataTable("FileData")
    Private MyDataset As DataSet
    Dim pMyXData(), pMyYData(), pMyZData() As Single

    Private Sub btnCalc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCalc.Click

        Dim i As Integer

        Try
            ' Only empty fields are caught here; non-numeric text makes CType throw, which the
            ' Catch reports as a generic calculation error.
            If txtEvents.Text = "" Or txtProb.Text = "" Then
                Beep()
                MessageBox.Show("You must supply values for Events and Probability")
                Exit Sub
            End If

            NumberOfEvents = CType(txtEvents.Text, Int32)
            If NumberOfEvents <= 1 Then
                MessageBox.Show("The number of events must be greater than 1", "Input Error")
                Exit Sub
            End If

            ProbOfEvent = CType(txtProb.Text, Double)
            If ProbOfEvent <= 0 Or ProbOfEvent > 1 Then
                MessageBox.Show("The probability of an event must be between 0 and 1", "Input Error")
                Exit Sub
            End If

            ' Clearing old rows keeps the new rows at indexes 0 upward, which the Rows(i)
            ' assignments below depend on.
            MyDataTable.Clear()

            ' An upper bound of n+1 gives n+2 slots, e.g. 10 events gives 12 entries, enough for
            ' outcomes 0 through 10.
            ReDim ProbList(NumberOfEvents + 1)

            Dim MyRow As DataRow

            If NumberOfEvents * ProbOfEvent = 0 Then
                Beep()
                MsgBox("Number of events and probability must not be zero", MsgBoxStyle.OkOnly)
                Exit Sub
            End If

            ' The return value is how many ProbList entries were filled, and it bounds the copy
            ' loop below.
            Dim DCount As Double = Functions.Binomial(NumberOfEvents, ProbOfEvent, ProbList)

            plotPoints = CInt(DCount)
            ReDim PlotData(plotPoints, 1)
            i = 0
            Do While i < DCount
                MyRow = MyDataTable.NewRow()
                MyDataTable.Rows.Add(MyRow)
                MyDataTable.Rows(i).Item(0) = CStr(ProbList(i).ThisEvent)
                MyDataTable.Rows(i).Item(1) = Format(ProbList(i).Prob, ".00000000")
                MyDataTable.Rows(i).Item(2) = Format(ProbList(i).CumProb, ".00000000")
                PlotData(i, 0) = ProbList(i).ThisEvent
                PlotData(i, 1) = ProbList(i).Prob
                i += 1
            Loop
            ' Mean is n·p, variance n·p·(1−p), and standard deviation is its square root, e.g.
            ' n=10, p=0.3 gives 3, 2.1 and about 1.449.
            DCount = NumberOfEvents * ProbOfEvent
            txtExpected.Text = Format(DCount, "####.00000000")
            DCount = DCount * (1 - ProbOfEvent)
            txtVariance.Text = Format(DCount, "####.00000000")
            txtStdDev.Text = Format(Math.Sqrt(DCount), "####.00000000")
        Catch ex As Exception
            MessageBox.Show("Error in calculation", "Process Error")
            Exit Sub
        End Try

        ' Graphing runs in its own Try, so a chart failure leaves the table and statistics already
        ' shown.
        Try
            Graphit()
        Catch ex As Exception
            MessageBox.Show("Error in graph" + ex.Message, "Process Error")
        End Try
    End Sub

    Private Sub InitGrid()
        'creates the datagrid

        Dim MyDataColumn As DataColumn 'local only

        Try
            'Create Category column and add to Data for User defined table
            MyDataColumn = New DataColumn()
            With MyDataColumn
                ' All three columns are strings, so btnCalc_Click stores values already formatted
                ' to eight decimals.
                .DataType = System.Type.GetType("System.String")
                .ColumnName = "Event"
                .Unique = False
            End With
            MyDataTable.Columns.Add(MyDataColumn)

            'Create Value column and add to Data
            MyDataColumn = New DataColumn()
            With MyDataColumn
                .DataType = System.Type.GetType("System.String")
                .ColumnName = "Probability"
                .Unique = False
            End With
            MyDataTable.Columns.Add(MyDataColumn)

            MyDataColumn = New DataColumn()
            With MyDataColumn
                .DataType = System.Type.GetType("System.String")
                .ColumnName = "Cumulative Prob."
                .Unique = False
            End With
            MyDataTable.Columns.Add(MyDataColumn)

            'Format Datagrid for FileInfo table
            MyDataset = New DataSet()
            MyDataset.Tables.Add(MyDataTable)
            ' Binding by the table name "FileData" ties the grid to MyDataTable, so rows added
            ' later appear without rebinding.
            DataGrid1.SetDataBinding(MyDataset, "FileData")

        Catch ex As Exception
            MessageBox.Show("Table init error: " + ex.Message, "Process Error")
        End Try

    End Sub

    Private Sub frmBinomial_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The columns must exist before btnCalc_Click adds rows, so they are built once here.
        InitGrid()
    End Sub

    Private Sub txtProb_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtProb.Leave
        Dim NewNumber As Double
        If txtProb.Text.Length = 0 Then Exit Sub

        ' Unparsable text becomes -1 so it falls into the same out-of-range warning; zero passes
        ' here but btnCalc_Click still rejects it.
        If Not Double.TryParse(txtProb.Text, NewNumber) Then NewNumber = -1

        If NewNumber > 1 Or NewNumber < 0 Then
            Beep()
            MessageBox.Show("The number should be a positive fraction.")
            txtProb.Focus()
        End If
    End Sub

    Private Sub Graphit()
        'density function plots only
        Dim i As Integer
        Try
            Globals.DoGraph.Style = Globals.GraphType
            Globals.DoGraph.title = "Binomial Distribution"
            Globals.DoGraph.Subtitle = txtEvents.Text + " Events with Event Probability = " + txtProb.Text
            Globals.DoGraph.Points = ProbList(0).Count
            ReDim pMyXData(plotPoints)
            ReDim pMyYData(plotPoints)
            ReDim pMyZData(plotPoints)

            ' The loop runs to plotPoints inclusive, matching the upper bounds of the arrays
            ' ReDimmed above.
            For i = 0 To plotPoints
                pMyXData(i) = CSng(PlotData(i, 0))
                pMyYData(i) = CSng(PlotData(i, 1))
            Next
            ' The chart receives the double-precision PlotData array itself, not the
            ' single-precision copies.
            Globals.DoGraph.CopyData(PlotData)
            Globals.DoGraph.CreateAllCharts(Pe3d01)

            Me.Refresh()
        Catch ex As Exception
            MessageBox.Show("Graphics error: " + ex.Message, "Process Error")
        End Try
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Close()
    End Sub

End Class
