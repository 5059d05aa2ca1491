' Computes a Poisson distribution from the mean rate typed into txtMRO, lists each event's
' probability and cumulative probability in a string grid, and charts the event/probability pairs.
' The load handler builds and binds the grid table once, and each calculation clears and refills
' it. The calculation fills the form-level ProbList and PlotData arrays, which Graphit then reads,
' so charting has to follow a calculation.
Imports System.IO
Imports Gigasoft
Imports Gigasoft.ProEssentials
Imports Gigasoft.ProEssentials.Enums

Public Class frmPoisson

    Dim ProbOfEvent As Double
    Dim PlotData(,) As Double
    Dim ProbList() As DistributionList
    Dim NumberOfEvents As Integer
    Dim MyDataTable As New DataTable("FileData")
    Dim MyDataset As DataSet

    Private Sub frmPoisson_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        InitGrid()
        txtMRO.Focus()
    End Sub

    Private Sub btnCalc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCalc.Click

        Dim Index As Integer
        Dim MyRow As DataRow
        Dim NumberOfEvents As Integer

        ' ProbList is resized to MAXPROBS+1 entries on every run, and Clear drops the old rows
        ' while keeping the columns that InitGrid defined.
        ReDim ProbList(MAXPROBS)
        MyDataTable.Clear()

        Try
            Dim MeanRateOccurance As Double
            If txtMRO.Text.Length <> 0 Then
                MeanRateOccurance = CDbl(txtMRO.Text)
            Else
                MsgBox("Missing mean rate of occurrance.")
                Exit Sub
            End If

            ' Only zero is rejected here, since negative and unparseable text is caught when the
            ' box loses focus.
            If MeanRateOccurance = 0 Then
                Beep()
                MsgBox("Mean rate of occurrance must not be zero")
                Exit Sub
            End If

            NumberOfEvents = CalcPoisson(MeanRateOccurance, ProbList)
            ' Element 0 also carries the event count, which Graphit reads for the subtitle and the
            ' point count.
            ProbList(0).Count = NumberOfEvents
            ' PlotData gets NumberOfEvents+1 rows of two columns, holding the event number and its
            ' probability.
            ReDim PlotData(NumberOfEvents, 1)
            For Index = 0 To NumberOfEvents
                MyRow = MyDataTable.NewRow
                MyDataTable.Rows.Add(MyRow)

                ' Rows are added in index order into a cleared table, so Rows(Index) is the row
                ' added just above.
                MyDataTable.Rows(Index).Item(0) = CStr(ProbList(Index).ThisEvent)
                MyDataTable.Rows(Index).Item(1) = Format(ProbList(Index).Prob, ".000000000")
                MyDataTable.Rows(Index).Item(2) = Format(ProbList(Index).CumProb, ".000000000")
                PlotData(Index, 0) = ProbList(Index).ThisEvent
                PlotData(Index, 1) = ProbList(Index).Prob
                ' The loop stops once the cumulative probability reaches 1.0, and any PlotData
                ' rows after that stay zero.
                If ProbList(Index).CumProb >= 1.0 Then Exit For
            Next Index
            ' A Poisson distribution's mean and variance both equal the rate, and its standard
            ' deviation is the square root of the rate, so a rate of 4 gives 2.
            txtExpected.Text = Format(MeanRateOccurance, "####.00000000")
            txtStdDev.Text = Format(System.Math.Sqrt(MeanRateOccurance), "####.00000000")
            txtVariance.Text = Format(MeanRateOccurance, "####.00000000")
            Graphit()
        Catch ex As Exception
            Dim MyErrorLog As New clsErrorLog
            MessageBox.Show("Error: " & ex.Message, "Process Error")
            MyErrorLog.WriteLogFile(ex.Message & " Poisson distribution error, file = " & CurrentFile)
        End Try

    End Sub
    Private Sub InitGrid()
        Dim Mycol As DataColumn

        MyCol = New DataColumn
        MyCol.DataType = System.Type.GetType("System.String")
        MyCol.ColumnName = "Event"
        MyCol.Unique = False
        MyDataTable.Columns.Add(MyCol)

        MyCol = New DataColumn
        MyCol.DataType = System.Type.GetType("System.String")
        MyCol.ColumnName = "Probability"
        MyCol.Unique = False
        MyDataTable.Columns.Add(MyCol)

        MyCol = New DataColumn
        MyCol.DataType = System.Type.GetType("System.String")
        MyCol.ColumnName = "Cumulative Prob."
        MyCol.Unique = False
        MyDataTable.Columns.Add(MyCol)

        MyDataset = New DataSet
        MyDataset.Tables.Add(MyDataTable)
        ' The member name "FileData" matches the name given to MyDataTable when it was
        ' constructed.
        DataGrid1.SetDataBinding(MyDataset, "FileData")
    End Sub
    Private Sub txtMRO_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtMRO.Leave

        If txtMRO.Text = "" Then
            MessageBox.Show("Enter a positive number")
            txtMRO.Focus()
            Exit Sub
        End If

        Dim MeanRate As Double
        ' A failed parse becomes -1, so text that isn't a number gets the same message as a
        ' negative value.
        If Not Double.TryParse(txtMRO.Text, MeanRate) Then MeanRate = -1
        If MeanRate < 0 Then
            MessageBox.Show("Enter a positive number")
            txtMRO.Focus()
        End If

    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub
    Private Sub Graphit()
        DoGraph.Style = GraphType
        DoGraph.title = "Poisson Distribution"
        DoGraph.Subtitle = ProbList(0).Count & " Events with Mean Rate of Occurrance = " & txtMRO.Text
        DoGraph.Points = ProbList(0).Count
        ' The style, titles and point count are set before the data is copied and the chart is
        ' drawn into Pe3d01.
        DoGraph.CopyData(PlotData)
        DoGraph.CreateAllCharts(Pe3d01)
        Me.Refresh()
    End Sub

    Private Sub frmPoisson_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        DoGraph.CloseMe()
    End Sub

End Class
