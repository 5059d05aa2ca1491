Option Strict Off
Option Explicit On

''' <summary>
''' Operating characteristic curve of the z test of a mean: for each shifted true mean, the
''' probability of accepting the hypothesized mean.
''' </summary>
Public Class frmOperatingCharacteristics

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' Holds the grid rows; InitGrid binds it to the grid once, and ShowCurve refills it.
    ''' </summary>
    Private MyDataTable As New DataTable("FileData")
    Private MyDataset As DataSet
    ''' <summary>
    ''' Row i holds the true mean in column 0 and the acceptance probability in column 1.
    ''' </summary>
    Private results(,) As Double

    Private Sub frmOperatingCharacteristics_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The defaults are right-aligned in ten characters.
        txtWhichTail.Text = String.Format("{0,10}", "1")
        txtSignificance.Text = String.Format("{0,10}", ".05")
        txtIterations.Text = String.Format("{0,10}", "5")
        txtShift.Text = String.Format("{0,10}", "1")
        InitGrid()
    End Sub

    ''' <summary>
    ''' Every column is a string, so the number formats are fixed when ShowCurve fills the rows.
    ''' </summary>
    Private Sub InitGrid()
        Dim myColumn As DataColumn

        myColumn = New DataColumn
        myColumn.DataType = System.Type.GetType("System.String")
        myColumn.ColumnName = "Shift Amount"
        MyDataTable.Columns.Add(myColumn)

        myColumn = New DataColumn
        myColumn.DataType = System.Type.GetType("System.String")
        myColumn.ColumnName = "Actual Mean"
        MyDataTable.Columns.Add(myColumn)

        myColumn = New DataColumn
        myColumn.DataType = System.Type.GetType("System.String")
        myColumn.ColumnName = "P(Accept H0)"
        MyDataTable.Columns.Add(myColumn)

        MyDataset = New DataSet()
        MyDataset.Tables.Add(MyDataTable)
        DataGrid1.SetDataBinding(MyDataset, "FileData")
    End Sub

    Private Sub btnCalc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCalc.Click
        Dim mean, stddev, sigLevel, shift, SE, lowcut, highcut, mean_star, accept As Double
        Dim n, WhichTail, iterations, i As Integer

        Try
            ' Only these three fields are checked for being empty. Text that is not a number in
            ' any field makes CDbl or CInt throw, and the Catch below reports and logs it.
            If txtSD.Text.Length = 0 Or txtMean.Text.Length = 0 Or txtSize.Text.Length = 0 Then
                MessageBox.Show("You must enter values for Mean, Standard Deviation, and Size", "Input Error")
                Exit Sub
            End If

            mean = CDbl(txtMean.Text)
            stddev = CDbl(txtSD.Text)
            n = CInt(txtSize.Text)
            sigLevel = CDbl(txtSignificance.Text)
            shift = CDbl(txtShift.Text)
            WhichTail = CInt(txtWhichTail.Text)
            iterations = CInt(txtIterations.Text)
            ' The array gets iterations + 1 rows, indexed 0 to iterations, to match the loop
            ' below.
            ReDim results(iterations, 1)

            SE = stddev / Math.Sqrt(n)
            ' One tail: the sign of the shift picks the side of the single cut-off. Two tails:
            ' H0 is accepted between the two cut-offs. For mean 100, SD 10, n 25 and .05 the
            ' one-tail cut-off is 103.29 and the two-tail cut-offs 96.08 and 103.92.
            lowcut = mean + NormalDev(sigLevel / 2) * SE
            highcut = mean - NormalDev(sigLevel / 2) * SE
            ' Step i = 0 is the hypothesized mean itself. With mean 100, shift 1 and 5 iterations,
            ' the true means are 100, 101, …, 105.
            For i = 0 To iterations
                mean_star = shift * i + mean
                ' Any value other than 1, such as 2 or 0, takes the two-tail branch.
                If WhichTail = 1 Then
                    If shift < 0 Then
                        accept = 1.0 - gauss((mean + NormalDev(sigLevel) * SE - mean_star) / SE)
                    Else
                        ' Using the comment's one-tail cut-off of 103.29 at true mean 101, the
                        ' argument is (103.29 − 101) / 2 = 1.145.
                        accept = gauss((mean + NormalDev(1 - sigLevel) * SE - mean_star) / SE)
                    End If
                Else
                    ' At true mean 101 with the two-tail cut-offs, the arguments are (103.92 −
                    ' 101) / 2 = 1.46 and (96.08 − 101) / 2 = −2.46. The acceptance probability is
                    ' the difference between the two results.
                    accept = gauss((highcut - mean_star) / SE) - gauss((lowcut - mean_star) / SE)
                End If
                results(i, 0) = mean_star
                results(i, 1) = accept
            Next i

            ShowCurve(iterations, shift)

        Catch ex As Exception
            Dim MyError As New clsErrorLog
            MessageBox.Show("Error: " & ex.Message, "Process Error")
            MyError.WriteLogFile(ex.Message & " Operating characteristics error, file = " & CurrentFile)
        End Try
    End Sub

    Private Sub ShowCurve(ByVal iterations As Integer, ByVal shift As Double)
        Dim j As Integer

        ' Clear removes only the rows, so the columns added by InitGrid stay.
        MyDataTable.Clear()
        For j = 0 To iterations
            Dim myRow As DataRow = MyDataTable.NewRow
            ' The shift column is j × shift, which is the true mean minus the hypothesized mean.
            myRow.Item(0) = String.Format("{0,20}", Format(j * shift, "###0.00000"))
            myRow.Item(1) = String.Format("{0,20}", Format(results(j, 0), "###0.00000"))
            myRow.Item(2) = String.Format("{0,20}", Format(results(j, 1), "0.0000000"))
            MyDataTable.Rows.Add(myRow)
            ' The curve stops once acceptance is practically nil.
            If results(j, 1) < 1.0 - PROBMAX Then
                Exit For
            End If
        Next
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Close()
    End Sub

    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        ' Clear resets the defaults but leaves Shift empty, whereas Load sets it to 1.
        txtWhichTail.Text = String.Format("{0,10}", "1")
        txtSignificance.Text = String.Format("{0,10}", ".05")
        txtIterations.Text = String.Format("{0,10}", "5")
        txtMean.Text = ""
        txtSD.Text = ""
        txtSize.Text = ""
        txtShift.Text = ""
        MyDataTable.Clear()
    End Sub

    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        Dim i As Integer
        Dim bucket As String
        Dim R As New clsPrint

        ' The header lines are built from the current text boxes, so they can differ from the
        ' inputs the grid was computed from if those were edited after Calc.
        bucket = String.Format("{0,25} {1,15} {2,25} {3,15}", "Hypothesized Mean:", txtMean.Text, "One or Two Tail:", txtWhichTail.Text) & ControlChars.CrLf
        bucket = bucket & String.Format("{0,25} {1,15} {2,25} {3,15}", "Standard Deviation:", txtSD.Text, "Significance level:", txtSignificance.Text) & ControlChars.CrLf
        bucket = bucket & String.Format("{0,25} {1,15} {2,25} {3,15}", "Sample Size:", txtSize.Text, "Iterations:", txtIterations.Text) & ControlChars.CrLf
        bucket = bucket & String.Format("{0,25} {1,15}", "Shift Amount:", txtShift.Text) & ControlChars.CrLf & ControlChars.CrLf
        bucket = bucket & String.Format("{0,20} {1,20} {2,20}", "Shift Amount", "Actual Mean", "P(Accept H0)") & ControlChars.CrLf & ControlChars.CrLf
        ' The cells were already padded to 20 characters in ShowCurve, so they line up under the
        ' 20-wide headings.
        For i = 0 To MyDataTable.Rows.Count - 1
            bucket = bucket & String.Format("{0,20} {1,20} {2,20}", MyDataTable.Rows(i).Item(0), MyDataTable.Rows(i).Item(1), MyDataTable.Rows(i).Item(2)) & ControlChars.CrLf
        Next i

        R.PrintReport("Operating Characteristic Curve, Mean", PrintDialog1, bucket)
    End Sub

End Class
