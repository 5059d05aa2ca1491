' Computes a hypergeometric distribution from the population, success and sample counts typed into
' three text boxes. It fills a grid with each outcome's probability and running total, plots the
' outcomes, and shows the mean, standard deviation and variance. Load must build the grid's
' columns before Calculate can add rows. Calculate fills ProbList and PlotData, which Graphit then
' reads, and closing the form also closes the chart.
Option Strict Off
Option Explicit On
Imports System.Math
Public Class frmHypergeometric

	Public Sub New()
		MyBase.New()

		'This call is required by the Windows Form Designer.
		InitializeComponent()

	End Sub

	Dim ProbOfEvent As Double
	Dim PlotData(,) As Double
	''' <summary>
	''' One entry per outcome shown in the grid; entry 0 also holds the row count that Graphit
	''' reads.
	''' </summary>
	Dim ProbList() As DistributionList
	Dim NumberOfEvents As Integer
	''' <summary>
	''' Its columns are created once in InitGrid, then it is cleared and refilled on each
	''' calculation.
	''' </summary>
	Dim MyDataTable As New DataTable("FileData")
	Dim MyDataset As DataSet

	Private Sub btnCalc_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCalc.Click
		Try
			Dim x1, SuccessProp As Double
			Dim N, MaxColumn, MaxSubscript As Integer
			Dim StandardDev, FinitePopCorr, MaxProb As Double
			Dim CumProb, EventProb As Double
			Dim I, CntY As Integer
			Dim N1 As Double
			Dim R1 As Double
			Dim MyRow As DataRow

			' With Option Strict Off, the text converts implicitly; empty or non-numeric text
			' throws and is reported by the Catch below.
			N1 = txtPopulation.Text
			x1 = txtSuccess.Text
			R1 = txtSample.Text

			' The size comes from the sample value and is set before the zero check below.
			ReDim ProbList(R1 + 1)
			MyDataTable.Clear()

			' This check also keeps the division by N1 below from running on zero.
			If N1 = 0 Or x1 = 0 Or R1 = 0 Then
				Beep()
				MessageBox.Show("No input value can be 0")
				Exit Sub
			End If

			N = R1
			SuccessProp = x1 / N1
			CumProb = 0
			MaxProb = 0 'Subscript of max probability
			MaxColumn = 1
			CntY = 0

			' The loop tries every possible count of successes in the sample, from 0 up to the
			' number of successes in the population.
			For I = 0 To x1
				EventProb = hypergeo_log10(I, x1, R1, N1)
				If EventProb > MaxProb Then
					MaxProb = EventProb
					MaxSubscript = MaxColumn
				End If
				CumProb += EventProb
				' Outcomes of at most 1E-8 before the first row shown (the left tail) are
				' skipped. After that, rows stop at the first outcome whose probability is at
				' most 1E-8 or whose running total reaches 0.99999999. That last row is still
				' kept, with its cumulative value forced to 1.
				If EventProb <= PROBMIN And CntY = 0 Then Continue For
				If EventProb > PROBMIN And CumProb < PROBMAX Then
					MaxColumn += 1
					ProbList(CntY).ThisEvent = I
					ProbList(CntY).Prob = EventProb
					ProbList(CntY).CumProb = CumProb
					CntY += 1
				Else
					ProbList(CntY).ThisEvent = I
					ProbList(CntY).Prob = EventProb
					ProbList(CntY).CumProb = 1
					CntY += 1
					Exit For
				End If
			Next

			' The count is stored in element 0 so Graphit can size the chart without a separate
			' field.
			ProbList(0).Count = CntY   'Number of events
			' The upper bound CntY gives CntY+1 rows, so the last row keeps zeros.
			ReDim PlotData(CntY, 1)

			For I = 0 To CntY - 1
				' The table was cleared above, so the index of the new row equals I.
				MyRow = MyDataTable.NewRow()
				MyDataTable.Rows.Add(MyRow)
				MyDataTable.Rows(I).Item(0) = CStr(ProbList(I).ThisEvent)
				MyDataTable.Rows(I).Item(1) = Format(ProbList(I).Prob, ".00000000")
				MyDataTable.Rows(I).Item(2) = Format(ProbList(I).CumProb, ".00000000")
				PlotData(I, 0) = ProbList(I).ThisEvent
				PlotData(I, 1) = ProbList(I).Prob
			Next

			txtExpected.Text = Format(R1 * SuccessProp, "####.00000000")
			' For a population of 10, 3 successes and a sample of 2, the mean is 2*0.3 = 0.6. The
			' variance is 2*0.3*0.7*(8/9) = 0.37333, and its square root gives a standard
			' deviation of about 0.6110.
			FinitePopCorr = (N1 - R1) / (N1 - 1)
			FinitePopCorr = Sqrt(FinitePopCorr)
			StandardDev = Sqrt(R1 * SuccessProp * (1 - SuccessProp)) * FinitePopCorr
			txtStdDev.Text = Format(StandardDev, "####.00000000")
			txtVariance.Text = Format(StandardDev * StandardDev, "####.00000000")
			MaxProb = MaxSubscript
			Graphit()
		Catch ex As Exception
			Dim ErrorLog As New clsErrorLog
			MessageBox.Show("Error: " & ex.Message, "Process Error")
			ErrorLog.WriteLogFile(ex.Message & " " & "Hypergeometric distribution error, file = " & CurrentFile)
		End Try
	End Sub

	''' <summary>
	''' Adding these columns a second time would fail on duplicate names, so this runs only from
	''' Load. String columns keep the text formatted by Calculate exactly as shown.
	''' </summary>
	Private Sub InitGrid()
		'Create table for data grid
		With MyDataTable
			Dim MyColumn As DataColumn
			MyColumn = New DataColumn()
			MyColumn.DataType = System.Type.GetType("System.String")
			MyColumn.ColumnName = "Event"
			MyColumn.Unique = False
			.Columns.Add(MyColumn)

			MyColumn = New DataColumn()
			MyColumn.DataType = System.Type.GetType("System.String")
			MyColumn.ColumnName = "Probability"
			MyColumn.Unique = False
			.Columns.Add(MyColumn)

			MyColumn = New DataColumn()
			MyColumn.DataType = System.Type.GetType("System.String")
			MyColumn.ColumnName = "Cumulative Prob."
			MyColumn.Unique = False
			.Columns.Add(MyColumn)
		End With
		'Create dataset and dump table in
		MyDataset = New DataSet()
		MyDataset.Tables.Add(MyDataTable)
		'Bind the dataset to the grid
		DataGrid1.SetDataBinding(MyDataset, "FileData")
	End Sub

	Private Sub frmHypergeometric_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
		InitGrid()
	End Sub

	''' <summary>
	''' Empty, non-numeric and negative text is rejected here, but zero passes and is rejected only by Calculate.
	''' </summary>
	Private Sub txtPopulation_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPopulation.Leave
		Dim Temp As Double
		If txtPopulation.Text = "" Then
			MessageBox.Show("Enter a positive number")
			txtPopulation.Focus()
			Exit Sub
		End If
		' Treating a failed parse as -1 lets one branch report both non-numeric and negative
		' input.
		If Not Double.TryParse(txtPopulation.Text, Temp) Then Temp = -1
		If Temp < 0 Then
			MessageBox.Show("Enter a positive number")
			txtPopulation.Focus()
			Exit Sub
		End If
	End Sub

	''' <summary>
	''' These are the same checks as for the population box; focus returns here until the text is
	''' fixed.
	''' </summary>
	Private Sub txtSuccess_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSuccess.Leave
		Dim Temp As Double
		If txtSuccess.Text = "" Then
			MessageBox.Show("Enter a positive number")
			txtSuccess.Focus()
			Exit Sub
		End If
		If Not Double.TryParse(txtSuccess.Text, Temp) Then Temp = -1
		If Temp < 0 Then
			MessageBox.Show("Enter a positive number")
			txtSuccess.Focus()
			Exit Sub
		End If
	End Sub

	Private Sub txtSample_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSample.Leave
		Dim Temp As Double
		If txtSample.Text = "" Then
			MessageBox.Show("Enter a positive number")
			txtSample.Focus()
			Exit Sub
		End If
		If Not Double.TryParse(txtSample.Text, Temp) Then Temp = -1
		If Temp < 0 Then
			MessageBox.Show("Enter a positive number")
			txtSample.Focus()
			Exit Sub
		End If
	End Sub

	Private Sub btnExit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnExit.Click
		Me.Close()
	End Sub

	''' <summary>
	''' It depends on ProbList and PlotData as filled by btnCalc_Click, so it runs only after a
	''' calculation.
	''' </summary>
	Private Sub Graphit()
		DoGraph.Style = GraphType
		Try
			DoGraph.title = "Hypergeometric Distribution"
			DoGraph.Subtitle = ProbList(0).Count & " Events with Sample Size = " & txtSample.Text
			DoGraph.Points = ProbList(0).Count
			DoGraph.CopyData(PlotData)
			DoGraph.CreateAllCharts(Pe3d01)
			Me.Refresh()
		Catch ex As Exception
			MessageBox.Show("Error: " & ex.Message, "Processing Error")
		End Try
	End Sub

	Private Sub frmHypergeometric_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
		' The chart is closed together with the form.
		DoGraph.CloseMe()
	End Sub
End Class
