' Computes and tabulates beta and power for a one- or two-tailed test on a proportion. The
' calculate handler reads the inputs and derives a cut-off from the standard error at the
' hypothesized proportion. It then steps the tested proportion by the shift amount and stores each
' step's proportion and beta in the shared results array. ShowPower copies that array into the
' DataTable bound to the grid, and the print handler reads those rows back into a text report.
' InitGrid, run from Load, must build the table before anything is shown or printed.
Imports Microsoft.VisualBasic

Public Class frmPowerPropor
    Inherits System.Windows.Forms.Form

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

#Region " User Code "
    ''' <summary>
    ''' Named FileData because InitGrid binds the grid to the dataset by that table name.
    ''' </summary>
    Dim MyDataTable As New DataTable("FileData")
    Dim MyDataset As DataSet
    ''' <summary>
    ''' One row per step, indexed 0 to iterations: column 0 holds the tested proportion and column 1
    ''' holds beta.
    ''' </summary>
    Dim results(,) As Double
    Dim iterations As Integer
    ''' <summary>
    ''' These defaults match the ones btnClear restores.
    ''' </summary>
    Private Sub frmPowerPropor_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        txtWhichTail.Text = "1"
        txtSignificance.Text = ".05"
        txtIterations.Text = "5"
        InitGrid()
    End Sub
    ''' <summary>
    ''' All four columns hold strings because the grid shows preformatted text. A second call would
    ''' throw, since the column names would already exist.
    ''' </summary>
    Private Sub InitGrid()
        'Create 1 column for each cell in use for the labels
        Dim MyDataColumn As DataColumn = New DataColumn
        MyDataColumn.DataType = Type.GetType("System.String")
        MyDataColumn.ColumnName = "Shift Amount"
        MyDataColumn.Unique = False
        MyDataTable.Columns.Add(MyDataColumn)

        MyDataColumn = New DataColumn
        MyDataColumn.DataType = Type.GetType("System.String")
        MyDataColumn.ColumnName = "Proportion"
        MyDataColumn.Unique = False
        MyDataTable.Columns.Add(MyDataColumn)

        MyDataColumn = New DataColumn
        MyDataColumn.DataType = Type.GetType("System.String")
        MyDataColumn.ColumnName = "Power"
        MyDataColumn.Unique = False
        MyDataTable.Columns.Add(MyDataColumn)
        MyDataColumn = New DataColumn
        MyDataColumn.DataType = Type.GetType("System.String")
        MyDataColumn.ColumnName = "Beta"
        MyDataColumn.Unique = False
        MyDataTable.Columns.Add(MyDataColumn)

        'Add Table to dataset
        MyDataset = New DataSet
        MyDataset.Tables.Add(MyDataTable)
        DataGrid1.SetDataBinding(MyDataset, "FileData")

    End Sub


    Private Sub btnCalc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCalc.Click
        Try
            Dim beta As Double
            Dim sig As Double
            Dim NewProp As Double
            Dim shift As Double
            Dim lowcut, highcut As Double
            Dim where As Integer
            Dim items As Double
            If txtWhichTail.Text.Length = 0 Or txtSignificance.Text.Length = 0 Or _
            txtIterations.Text.Length = 0 Or txtMean.Text.Length = 0 Or txtSize.Text.Length = 0 Or txtShift.Text.Length = 0 Then
                MessageBox.Show("One or more inputs missing", "Input Error")
                Exit Sub
            End If
            ' Right-aligns each entry to at least nine characters and writes it back. The leading
            ' spaces do not upset CDbl or CInt, and a value already nine wide stays unchanged, so
            ' repeated clicks do not grow it.
            txtWhichTail.Text = String.Format("{0,9}", txtWhichTail.Text)
            txtSignificance.Text = String.Format("{0,9}", txtSignificance.Text)
            txtIterations.Text = String.Format("{0,9}", txtIterations.Text)
            txtMean.Text = String.Format("{0,9}", txtMean.Text)
            txtSize.Text = String.Format("{0,9}", txtSize.Text)
            txtShift.Text = String.Format("{0,9}", txtShift.Text)
            ' lowcut starts as the hypothesized proportion; the two-tailed branch later reuses it
            ' as the upper cut-off.
            lowcut = CDbl(txtMean.Text)
            items = CDbl(txtSize.Text)
            sig = CDbl(txtSignificance.Text)
            shift = CDbl(txtShift.Text)
            where = CInt(txtWhichTail.Text)
            iterations = CInt(txtIterations.Text)
            ' Bounds 0 To iterations give iterations + 1 steps, so 5 gives six rows, matching both
            ' loops.
            ReDim results(iterations, 1)
            ' Only values of 1 or more are rejected; a negative shift tests proportions below the
            ' hypothesized one.
            If shift >= 1 Then
                MessageBox.Show("Shift amount must be a proportion", _
                                "Input Error")


                Exit Sub
            End If
            ' Computes sqrt(p(1-p)/n) at the hypothesized proportion; for p 0.2 and n 64, 0.16/64
            ' = 0.0025, whose root is 0.05.
            Dim stderror As Double = Math.Sqrt(lowcut * (1 - lowcut) / items)
            Dim center As Double = lowcut
            Dim temp As Double
            ' A one-tailed test picks sig or 1 - sig so that the cut-off lies on the side the
            ' shift moves toward. Any tail value other than 1 takes the sig/2 branch.
            If where = 1 Then 'determine poistive or negative shift
                If shift < 0 Then
                    temp = NormalDev(sig)
                Else
                    temp = NormalDev(1 - sig)
                End If
            Else
                temp = NormalDev(sig / 2)
            End If
            highcut = center + temp * stderror
            Select Case where
                Case 1
                    ' Each step tests shift times i above the hypothesized proportion; with 0.5
                    ' and shift 0.02, steps 0 to 5 test 0.50, 0.52, up to 0.60.
                    For i As Integer = 0 To iterations
                        NewProp = shift * i + lowcut
                        ' At 0.60 with 100 items this gives sqrt(0.24/100), about 0.049.
                        stderror = Math.Sqrt(NewProp * (1 - NewProp) / items) 'recalculate the standard error
                        temp = (highcut - NewProp) / stderror
                        ' Beta is the area on the accepting side of highcut: below it for an
                        ' upper cut-off, above it for a lower one.
                        beta = gauss(temp)
                        If shift < 0 Then beta = 1 - beta
                        results(i, 0) = NewProp
                        results(i, 1) = beta
                        ' Stops early once beta or its complement exceeds PROBMAX; the results
                        ' rows after that keep the zeros ReDim left.
                        If beta > PROBMAX Or 1 - beta > PROBMAX Then Exit For
                    Next
                Case 2
                    ' temp is negative here, so highcut is the lower cut-off and lowcut the upper.
                    lowcut = center - temp * stderror
                    For i As Integer = 0 To iterations
                        ' Uses center because lowcut now holds a cut-off.
                        NewProp = shift * i + center
                        stderror = Math.Sqrt(NewProp * (1 - NewProp) / items)
                        ' Beta is the area between the two cut-offs.
                        beta = gauss((lowcut - NewProp) / stderror) - gauss((highcut - NewProp) / stderror)
                        results(i, 0) = NewProp
                        results(i, 1) = beta
                        If beta > PROBMAX Or 1 - beta > PROBMAX Then Exit For
                    Next


            End Select
            ShowPower(iterations, shift)

        Catch ex As Exception
            Dim eLog As New clsErrorLog
            MessageBox.Show("Error: " & ex.Message, "Process Error")
            eLog.WriteLogFile(ex.Message & " Power proportions (calc) error, file = " & CurrentFile)
        End Try
    End Sub
    Private Sub ShowPower(ByVal iterations As Integer, ByVal shift As Double)
        ' Drops the previous run's rows so each calculation starts from an empty grid.
        MyDataTable.Clear()

        For i As Integer = 0 To iterations
            Dim dr As DataRow
            dr = MyDataTable.NewRow
            MyDataTable.Rows.Add(dr)
            ' The shift column is rebuilt as i times shift rather than read from results.
            MyDataTable.Rows(i)(0) = Ralvovan.Functions.FormatANumber(6, i * shift)
            MyDataTable.Rows(i)(1) = Ralvovan.Functions.FormatANumber(6, results(i, 0))
            ' Power is shown as 1 minus the stored beta.
            MyDataTable.Rows(i)(2) = Ralvovan.Functions.FormatANumber(6, 1 - results(i, 1))
            MyDataTable.Rows(i)(3) = Ralvovan.Functions.FormatANumber(6, results(i, 1))
            ' Repeats the calculate loop's stop test on the same stored beta, so the grid ends at
            ' the row where calculation stopped.
            If results(i, 1) > PROBMAX Or 1 - results(i, 1) > PROBMAX Then Exit For
        Next

    End Sub
    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Close()
    End Sub

    ''' <summary>
    ''' Restores the Load defaults and empties the grid; the table's columns and binding stay in
    ''' place.
    ''' </summary>
    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        txtWhichTail.Text = "1"
        txtSignificance.Text = ".05"
        txtIterations.Text = "5"
        txtMean.Text = ""
        txtSize.Text = ""
        txtShift.Text = ""
        MyDataTable.Clear()
    End Sub

    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        Dim prnReport As New clsPrint
        Dim strReport As String
        Dim idx As Integer

        ' Echoes the input boxes, which hold the padded text if calculate has already run.
        strReport = String.Format("{0,25} {1,15} {2,25} {3,15}", "Hypothesized Proportion:", txtMean.Text, _
            "One or Two Tail:", txtWhichTail.Text) & vbCrLf

        strReport = strReport & String.Format("{0,25} {1,15} {2,25} {3,15}", "Sample Size:", txtSize.Text, _
            "Significance level:", txtSignificance.Text) & vbCrLf

        strReport = strReport & String.Format("{0,25} {1,15} {2,25} {3,15}", "Shift Amount:", txtShift.Text, _
            "Iterations", txtIterations.Text) & vbCrLf & vbCrLf

        strReport = strReport & String.Format("{0,20} {1,20} {2,20} {3,20}", "Shift Amount", "Proportion", _
            "Power", "Beta") & vbCrLf & vbCrLf

        ' Reads the formatted strings already in the grid, so the report shows only the rows the
        ' last calculation produced.
        For idx = 0 To MyDataTable.Rows.Count - 1
            strReport = strReport & String.Format("{0,20} {1,20} {2,20} {3,20}", _
            (MyDataTable.Rows(idx)(0)), (MyDataTable.Rows(idx)(1)), (MyDataTable.Rows(idx)(2)), (MyDataTable.Rows(idx)(3))) & vbCrLf
        Next

        prnReport.PrintReport("Power test on Proportion", PrintDialog1, strReport)


    End Sub


#End Region

End Class
