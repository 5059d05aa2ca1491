' Computes normal-distribution values on a form, choosing one of four modes by which text boxes
' hold input: a probability from a deviate, a probability from mean, SD and test value, a deviate
' from a probability, or a table of probabilities at a fixed step. InitGrid must build and bind
' the six-column table before btnCalc_Click fills it. GraphIt fills PlotData from the step box and
' hands it to the shared Globals.DoGraph object, which the form closes when it shuts.
Option Strict On
Imports System.Math
Public Class frmNormal
    '--------------------------------------------------------------------------------------------------------------
    'Program: Statistical Tables
    '  Subs:
    '       InitGrid()           - Initialize datagrid table layout
    '       btnCalc_Click()      - All form calculations
    '       GraphIt()            - Create and display graph
    '       btnClear_Click()     - Reset form
    '       btnExit_Click()      - Exit form
    '--------------------------------------------------------------------------------------------------------------

#Region "   Global Variables "
    Private ProbOfEvent As Double
    ''' <summary>
    ''' Two columns per point: column 0 is the x value and column 1 the plotted value, sized in
    ''' GraphIt.
    ''' </summary>
    Private PlotData(,) As Double   'Exact sent to graph object
    ''' <summary>
    ''' Only element 0 is read, for its Count of plotted points.
    ''' </summary>
    Private ProbList() As Globals.DistributionList
    Private NumberOfEvents As Integer

    ''' <summary>
    ''' The table's name "FileData" is the member name the grid binds to in InitGrid, so the two
    ''' must match.
    ''' </summary>
    Private MyDataTable As New DataTable("FileData")
    Private MyDataset As DataSet
#End Region

#Region "Datagrid Sub "
    ''' <summary>
    ''' Builds one deviate column plus five probability columns; a row's Step * k column holds the
    ''' value at that row's Z plus k steps.
    ''' </summary>
    Private Sub InitGrid()
        Dim MyColumn As DataColumn

        MyColumn = New DataColumn
        'Create column 1
        MyColumn.DataType = System.Type.GetType("System.String")
        MyColumn.ColumnName = "Z"
        MyColumn.Unique = False
        MyDataTable.Columns.Add(MyColumn)

        MyColumn = New DataColumn
        'Create column 2
        MyColumn.DataType = System.Type.GetType("System.String")
        MyColumn.ColumnName = "Step * 0"
        MyColumn.Unique = False
        MyDataTable.Columns.Add(MyColumn)

        MyColumn = New DataColumn
        'Create column 3
        MyColumn.DataType = System.Type.GetType("System.String")
        MyColumn.ColumnName = "Step * 1"
        MyColumn.Unique = False
        MyDataTable.Columns.Add(MyColumn)

        MyColumn = New DataColumn
        'Create column 4
        MyColumn.DataType = System.Type.GetType("System.String")
        MyColumn.ColumnName = "Step * 2"
        MyColumn.Unique = False
        MyDataTable.Columns.Add(MyColumn)

        MyColumn = New DataColumn
        'Create column 5
        MyColumn.DataType = System.Type.GetType("System.String")
        MyColumn.ColumnName = "Step * 3"
        MyColumn.Unique = False
        MyDataTable.Columns.Add(MyColumn)

        MyColumn = New DataColumn
        'Create column 6
        MyColumn.DataType = System.Type.GetType("System.String")
        MyColumn.ColumnName = "Step * 4"
        MyColumn.Unique = False
        MyDataTable.Columns.Add(MyColumn)

        'Creation code
        MyDataset = New DataSet
        MyDataset.Tables.Add(MyDataTable)

        'Create DataGrid
        DataGrid1.SetDataBinding(MyDataset, "FileData")
    End Sub
#End Region

#Region "Button Functions"
    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        'Exit button: Close form
        Me.Close()
    End Sub

    Private Sub frmNormal_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Form Loaded: Init DataGrid
        InitGrid()

        'Calculate initial table
        Call btnCalc_Click(sender, e)

        'Graph
        GraphIt()
    End Sub

    ''' <summary>
    ''' The If chain sets the priority: a filled deviate box wins over mean, SD and test, which win
    ''' over probability, which wins over step. Modes 1 to 3 return early, so only mode 4 reaches
    ''' the table fix-up. Any CDbl failure lands in the Catch.
    ''' </summary>
    Private Sub btnCalc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCalc.Click
        Dim Deviation As Double                                                                    'z / Normal Deviate
        Dim Prob As Double
        Dim test As Double
        Dim x, y, z As Integer
        Dim DR As DataRow

        Try
            MyDataTable.Clear()

            'Find prob or deviate by normal deviation
            If txtDeviate.Text <> "" Then
                'Mode 1: Standard Deviate
                Prob = gauss(CDbl(txtDeviate.Text))
                txtProb.Text = Format(Prob, "0.00000000")
                Exit Sub
            ElseIf txtMean.Text <> "" And txtSD.Text <> "" And txtTest.Text <> "" Then
                'Mode 2: Deviate vs. Test
                test = (CDbl(txtMean.Text) - CDbl(txtTest.Text)) / CDbl(txtSD.Text)
                ' Example: mean 10, test 12, SD 2 gives test = -1, so Prob = 1 - gauss(-1).
                Prob = 1.0# - gauss(test)
                txtProb.Text = Format(Prob, "0.00000000")
                Exit Sub
            ElseIf txtProb.Text <> "" Then
                'Mode 3: Find deviate by probability
                Prob = NormalDev(CDbl(txtProb.Text))
                ' Filling the deviate box means the next click takes mode 1, because that box is
                ' checked first.
                txtDeviate.Text = Format(Prob, "##.00000000")
                Exit Sub
            Else
                If txtStep.Text <> "" Then
                    'Mode 4: Find probabilities by deviate exclusively
                    z = 0
                    y = 0

                    test = CDbl(txtStep.Text)
                    ' Smaller steps add more rows before PROBMAX is reached.
                    If test < 0.001 Then MessageBox.Show("This is going to take a while...", "Processing Time Warning")
                    Deviation = 0.0

                    'Calculations
                    Prob = 0.0
                    ' z runs on across rows, so row y, column x holds gauss((5y + x - 1) * step).
                    ' With step 0.1, row 1 has Z "0.500" and gauss(0.5) through gauss(0.9).
                    While Prob < PROBMAX
                        'Set new row
                        DR = MyDataTable.NewRow
                        MyDataTable.Rows.Add(DR)

                        'Set X value
                        MyDataTable.Rows(y).Item(0) = Format(Deviation, "0.000")
                        'Set Y values
                        For x = 1 To 5
                            Prob = gauss(z * test)

                            MyDataTable.Rows(y).Item(x) = Format(Prob, "#.000000000")

                            'Increase inner loop variables
                            z = z + 1
                            Deviation = Deviation + test

                            ' Leaving here skips y = y + 1, so y and x still point at the cell
                            ' that reached PROBMAX.
                            If Prob >= PROBMAX Then Exit While
                        Next

                        y = y + 1
                    End While
                End If
            End If

            ' x is 6 when the last row filled all five columns and 0 when mode 4 never ran; both
            ' skip this. Otherwise the stopping cell is set to 1 and the cells after it in that
            ' row are blanked.
            If x > 0 AndAlso x < 6 Then
                MyDataTable.Rows(y).Item(x) = "1.00000000"
                x = x + 1
                For z = x To 5
                    MyDataTable.Rows(y).Item(z) = " "
                Next
            End If

        Catch ex As Exception
            Dim ErrLog As New clsErrorLog
            MessageBox.Show("Error: " & ex.Message, "Process Error")
            ErrLog.WriteLogFile(ex.Message & " Normal Distribution error, file = " & Globals.CurrentFile)
        End Try
    End Sub

    ''' <summary>
    ''' Clear removes the rows but keeps the columns, so InitGrid need not run again.
    ''' </summary>
    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        'Reset form
        txtMean.Text = ""
        txtSD.Text = ""
        txtDeviate.Text = ""
        txtProb.Text = ""
        txtTest.Text = ""
        txtStep.Text = ""

        MyDataTable.Clear()
    End Sub
#End Region

#Region "Graph"
    ''' <summary>
    ''' Returns without drawing when the step box is empty. The step is raised to at least 0.001. x
    ''' runs from -4 to 4, and PlotData gets TotSteps * 8 + 2 rows.
    ''' </summary>
    Private Sub GraphIt()
        Dim Xstart As Double
        Dim StepSize As Double
        Dim XVal As Double
        Dim P1 As Double
        Dim TotSteps As Integer, Count As Integer
        Dim ptc As Double

        Try
            'No data, exit
            If txtStep.Text = "" Then Exit Sub

            'Set graph style
            Globals.DoGraph.Style = Globals.GraphType

            'Setup variables and arrays
            Count = 1
            Dim V2 As Integer = 0
            StepSize = CDbl(txtStep.Text)
            If StepSize < 0.001 Then StepSize = 0.001
            XVal = -4.0
            ' Example: step 0.5 gives TotSteps = 2 and 18 rows.
            TotSteps = CInt(1 / StepSize)

            ReDim PlotData(TotSteps * 8 + 1, 1)
            ReDim ProbList(50)

            'Populate arrays
            PlotData(0, 0) = CDbl(Format(-4.0, "##.00"))
            PlotData(0, 1) = gauss(XVal)

            Do
                XVal = XVal + StepSize
                If XVal > 4.0 Then Exit Do

                ' The stored x is one step ahead of XVal, rounded to two decimals.
                PlotData(Count, 0) = CDbl(Format(XVal + StepSize, "##.00"))

                ' Each point at or above zero copies an earlier row, moving two rows further back
                ' each time. With step 0.5, x = 0 is Count 8 and reads row 6, and Count 9 reads
                ' row 5. From Count 15 the index goes below zero, so ptc keeps its last value.
                If XVal >= 0 Then
                    'XVal >= 0
                    V2 = V2 + 2
                    If Count - V2 >= 0 Then
                        ptc = PlotData(Count - V2, 1)
                    End If
                Else
                    'XVal < 0
                    P1 = gauss(XVal)
                    ' Each negative x gets the change in gauss across one step.
                    ptc = P1 - gauss(XVal - StepSize)
                End If

                PlotData(Count, 1) = CDbl(Format(ptc, "#.00000000"))
                Count = Count + 1
            Loop

            'Set number of points
            ProbList(0).Count = Count

            'Display graph
            Globals.DoGraph.title = "Normal Distribution"
            Globals.DoGraph.Subtitle = ProbList(0).Count & " Steps (Step = " & txtStep.Text & ")"
            Globals.DoGraph.Points = ProbList(0).Count
            Globals.DoGraph.CopyData(PlotData)
            Globals.DoGraph.CreateAllCharts(Pe3d01)
            Me.Refresh()

        Catch ex As Exception
            Dim ErrLog As New clsErrorLog
            MessageBox.Show("Error: " & ex.Message, "Process Error")
            ErrLog.WriteLogFile(ex.Message & " Normal distri. graph error, file = " & Globals.CurrentFile)
        End Try
    End Sub
#End Region

    Private Sub frmNormal_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        ' Releases the shared graph object when this form closes.
        Globals.DoGraph.CloseMe()
    End Sub

    ''' <summary>
    ''' Leaving the step box runs the calculation again, so the table follows the new step; it does
    ''' not call GraphIt.
    ''' </summary>
    Private Sub txtStep_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtStep.Leave
        Call btnCalc_Click(sender, e)
    End Sub

End Class
