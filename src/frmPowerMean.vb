' Computes and tabulates the power of a z test on a mean for a series of true means stepped away
' from the hypothesized one. Load fills option defaults and builds the grid's four-column table
' once. btnCalc reads the text boxes, finds the cut-off mean or means, and fills the shared
' results array with one actual mean and beta per step. ShowPower then writes those results into
' the bound DataTable. Print reads the text boxes and that table, so it reports whatever the last
' calculation displayed, and Clear empties the rows but keeps the columns.
Option Strict Off
Option Explicit On

Public Class frmPowerMean

	Public Sub New()
		MyBase.New()

		'This call is required by the Windows Form Designer.
		InitializeComponent()

		'Add any initialization after the InitializeComponent() call

	End Sub

	''' <summary>
	''' The table name must match the data member passed to SetDataBinding in InitGrid, or the grid
	''' shows nothing.
	''' </summary>
	Private MyDataTable As New DataTable("FileData")
    Private MyDataset As DataSet
    ''' <summary>
    ''' Filled by btnCalc and read by ShowPower: one row per shift step, column 0 the actual mean
    ''' and column 1 beta.
    ''' </summary>
    Private results(,) As Double
    Private iterations As Integer

    Private Sub frmPowerMean_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Sets defaults for options and calls the datagrid initializer

        txtWhichTail.Text = String.Format("{0,10}", "1")
        txtSignificance.Text = String.Format("{0,10}", ".05")
        txtIterations.Text = String.Format("{0,10}", "5")
        txtShift.Text = String.Format("{0,10}", "1")
        ' InitGrid adds named columns, so it must run only once; a second call would add duplicate
        ' column names, which DataColumnCollection rejects.
        InitGrid()
    End Sub
    Private Sub InitGrid()
        ' Initializes the datagrid and establishes the table structure

        Dim myColumn As DataColumn

        ' Create first column
        myColumn = New DataColumn
        myColumn.DataType = System.Type.GetType("System.String")
        myColumn.ColumnName = "Shift Amount"
        myColumn.Unique = False
        MyDataTable.Columns.Add(myColumn)

        myColumn = New DataColumn
        myColumn.DataType = System.Type.GetType("System.String")
        myColumn.ColumnName = "Actual Mean"
        myColumn.Unique = False
        MyDataTable.Columns.Add(myColumn)

        myColumn = New DataColumn
        myColumn.DataType = System.Type.GetType("System.String")
        myColumn.ColumnName = "Power"
        myColumn.Unique = False
        MyDataTable.Columns.Add(myColumn)

        myColumn = New DataColumn
        myColumn.DataType = System.Type.GetType("System.String")
        myColumn.ColumnName = "Beta"
        myColumn.Unique = False
        MyDataTable.Columns.Add(myColumn)

        MyDataset = New DataSet()
        MyDataset.Tables.Add(MyDataTable)
        DataGrid1.SetDataBinding(MyDataset, "FileData")

    End Sub


    Private Sub btnCalc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCalc.Click
        ' Do the power calculations

        Dim Amean, mean As Double
        Dim stddev, sigLevel As Double
        Dim n As Integer
        Dim beta As Double
        Dim StdError, z, mean2, bottom As Double
        Dim WhichTail As Integer
        Dim shift As Double
        Dim i As Integer
        Dim mean_star As Double
        Dim zz As Double

        Try

            If txtSD.Text.Length = 0 Or txtMean.Text.Length = 0 Or txtSize.Text.Length = 0 Then
                MessageBox.Show("You must enter values for Mean, Standard Deviation, and Size", "Input Error")
                Exit Sub
            End If

            ' Amean and mean hold the same value; the two-tail branch uses Amean. Text that CDbl
            ' or CInt cannot convert throws and lands in the Catch.
            stddev = CDbl(txtSD.Text) : mean = CDbl(txtMean.Text) : Amean = mean

            n = CInt(txtSize.Text)

            ' Echoes the parsed values back right-aligned in 10 characters, so the printed report
            ' shows the normalized numbers.
            txtMean.Text = String.Format("{0,10}", mean)
            txtSD.Text = String.Format("{0,10}", stddev)
            txtSize.Text = String.Format("{0,10}", n)

            sigLevel = CDbl(txtSignificance.Text) ' 5% = .05
            shift = CDbl(txtShift.Text)
            WhichTail = CInt(txtWhichTail.Text)

            iterations = CInt(txtIterations.Text)

            ' ReDim discards old results and gives rows 0 to iterations, so the default of 5
            ' yields six steps.
            ReDim results(iterations, 1)

            ' An SD of 10 with n of 25 gives a StdError of 2.
            StdError = stddev / Math.Sqrt(n)

            ' For one tail, the sign of the shift picks the tail: a negative shift passes
            ' sigLevel, otherwise 1 - sigLevel. For two tails, sigLevel is halved, so .05 becomes
            ' .025.
            If WhichTail = 1 Then
                If shift < 0 Then
                    zz = NormalDev(sigLevel)
                Else
                    zz = NormalDev(1 - sigLevel)
                End If
            Else
                zz = NormalDev(sigLevel / 2)
            End If

            ' Cut-off mean, zz standard errors from the hypothesized mean: mean 100, StdError 2 and
            ' zz 1.645 give 103.29.
            mean2 = mean + zz * StdError

            Select Case WhichTail

                Case 1
                    For i = 0 To iterations
                        ' Each step moves the true mean by one more shift: with mean 100, shift 1
                        ' and i = 3, mean_star is 103, and with the cut-off 103.29 and StdError 2,
                        ' z is 0.145.
                        mean_star = shift * i + mean

                        z = (mean2 - mean_star) / StdError
                        ' Beta is the area on the accepting side of the cut-off: below an upper
                        ' cut-off, above a lower one. ShowPower reports it under Beta and 1
                        ' minus it under Power.
                        beta = gauss(z)
                        If shift < 0 Then beta = 1.0 - beta

                        results(i, 0) = mean_star
                        results(i, 1) = beta

                        ' The loop stops at the first row where beta or its complement exceeds
                        ' PROBMAX, leaving later rows of results at zero.
                        If beta > PROBMAX Or (1.0 - beta) > PROBMAX Then
                            Exit For
                        End If
                    Next i

                Case 2

                    ' The two cut-offs sit symmetrically at Amean plus and minus zz standard
                    ' errors, for example 100 ± zz·2.
                    bottom = (Amean - zz * StdError)

                    For i = 0 To iterations

                        mean_star = shift * i + Amean

                        ' Beta is the area between the lower cut-off mean2 and the upper one,
                        ' bottom.
                        z = (mean2 - mean_star) / StdError
                        beta = gauss((bottom - mean_star) / StdError) - gauss(z)

                        results(i, 0) = mean_star
                        results(i, 1) = beta

                        If beta > PROBMAX Or (1.0 - beta) > PROBMAX Then
                            Exit For
                        End If

                    Next i
            End Select

            ShowPower(iterations, shift)

        Catch ex As Exception

            ' Any failure, including conversion of empty or non-numeric options, is shown to the
            ' user and written to the error log instead of propagating.
            Dim MyError As New clsErrorLog
            MessageBox.Show("Error: " & ex.Message, "Process Error")
            MyError.WriteLogFile(ex.Message & " Power (mean) error, file = " & CurrentFile)

        End Try

    End Sub

    ''' <summary>
    ''' The iterations parameter shadows the field of the same name; btnCalc passes the field's
    ''' value.
    ''' </summary>
    Private Sub ShowPower(ByVal iterations As Integer, ByVal shift As Double)
        ' Reports to the datagrid

        MyDataTable.Clear()

        Dim j As Integer

        For j = 0 To iterations

            ' Clear emptied the table first, so the row just added is Rows(j).
            Dim myRow As DataRow = MyDataTable.NewRow
            MyDataTable.Rows.Add(myRow)

            ' The first column shows the offset j·shift from the hypothesized mean, not the mean
            ' itself; Power is shown as 1 - beta.
            MyDataTable.Rows(j).Item(0) = String.Format("{0,20}", Format(j * shift, "###0.00000"))
            MyDataTable.Rows(j).Item(1) = String.Format("{0,20}", Format(results(j, 0), "###0.00000"))
            MyDataTable.Rows(j).Item(2) = String.Format("{0,20}", Format(1.0 - results(j, 1), "0.0000000"))
            MyDataTable.Rows(j).Item(3) = String.Format("{0,20}", Format(results(j, 1), "0.0000000"))

            ' The stopping test matches btnCalc's on the same stored beta, so the grid ends on the
            ' last row that was computed.
            If results(j, 1) > PROBMAX Or (1.0 - results(j, 1)) > PROBMAX Then
                Exit For
            End If


        Next

    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        ' Close the form
        Close()
    End Sub

    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        ' Clear status and the datagrid
        txtWhichTail.Text = String.Format("{0,10}", "1")
        txtSignificance.Text = String.Format("{0,10}", ".05")
        txtIterations.Text = String.Format("{0,10}", "5")
        txtMean.Text = ""
        txtSD.Text = ""
        txtSize.Text = ""
        ' Unlike Load, this leaves txtShift empty, so calculating before a shift is entered fails
        ' in CDbl and reports through the Catch.
        txtShift.Text = ""
        MyDataTable.Clear()
    End Sub

    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click

        ' Collect data for printing
        Dim i As Integer
        Dim bucket As String
        Dim R As New clsPrint

        ' Builds a fixed-width text report: the option values in 25/15-character columns, then the
        ' grid rows in 20-character columns that match the widths ShowPower used.
        bucket = String.Format("{0,25} {1,15} {2,25} {3,15}", "Hypothesized Mean:", txtMean.Text, "One or Two Tail:", txtWhichTail.Text) & ControlChars.CrLf
        bucket = bucket & String.Format("{0,25} {1,15} {2,25} {3,15}", "Standard Deviation:", txtSD.Text, "Significance level:", txtSignificance.Text) & ControlChars.CrLf
        bucket = bucket & String.Format("{0,25} {1,15} {2,25} {3,15}", "Sample Size:", txtSize.Text, "Iterations:", txtIterations.Text) & ControlChars.CrLf
        bucket = bucket & String.Format("{0,25} {1,15}", "Shift Amount:", txtShift.Text) & ControlChars.CrLf & ControlChars.CrLf

        bucket = bucket & String.Format("{0,20} {1,20} {2,20} {3,20}", "Shift Amount", "Actual Mean", "Power", "Beta") & ControlChars.CrLf & ControlChars.CrLf

        For i = 0 To MyDataTable.Rows.Count - 1
            bucket = bucket & String.Format("{0,20} {1,20} {2,20} {3,20}", MyDataTable.Rows(i).Item(0), MyDataTable.Rows(i).Item(1), MyDataTable.Rows(i).Item(2), MyDataTable.Rows(i).Item(3)) & ControlChars.CrLf
        Next i

        R.PrintReport("Power test on Mean", PrintDialog1, bucket)

    End Sub

End Class
