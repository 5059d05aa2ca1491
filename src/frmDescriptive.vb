Option Strict Off
Option Explicit On
''' <summary>
''' Summary statistics of one variable of the open data file.
''' </summary>
Public Class frmDescriptive
    ''' <summary>
    ''' MyData reads through MyHeader, so the header must be read at load before Calc can size or
    ''' read a variable.
    ''' </summary>
    Private MyHeader As New clsFileHeader
    Private MyData As New clsFileData(MyHeader)
    Private ThisData() As Double

    Private Sub frmDescriptive_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = Me.Text & ":  " & CurrentFile
        If CurrentFile = "" Then
            MessageBox.Show("No file is currently open. Use File-Open menu options")
            Exit Sub
        End If
        ErrorFlag = MyHeader.ReadHeaderFile(CurrentFile)
        If ErrorFlag <> 0 Then
            MessageBox.Show("Too many cases/variables for this version", "Version Limitation")
            Me.Close()
            Exit Sub
        End If
        ' The combo lists variables in header order, so SelectedIndex is the variable index passed
        ' to CaseCount and ReadOneVariable.
        InitVariableList(cmbVariables, MyHeader)
    End Sub

    Private Sub btnCalc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCalc.Click
        Dim i, k, n As Integer
        Dim sum, SS, mean, median, sd As Double

        Try
            i = cmbVariables.SelectedIndex
            ' The buffer is sized to all cases of the variable, missing ones included.
            ReDim ThisData(MyHeader.CaseCount(i) - 1)
            ' Missing values are left out, so only the first n entries hold data.
            n = MyData.ReadOneVariable(ThisData, i, EXCLUDEMISSINGDATA)
            ' sum and SS start at 0 on each click, because they are locals, and only the n values
            ' actually read are accumulated.
            For k = 0 To n - 1
                sum += ThisData(k)
                SS += ThisData(k) * ThisData(k)
            Next
            ' The mean is set here as well because ComputeStdDev leaves its outputs untouched when
            ' n < 2; with one value the mean is that value and sd, the variance and the SE stay 0.
            mean = sum / n
            ' ComputeStdDev works from raw sums as sqrt((SS - sum²/n)/(n - 1)); for 1, 2, 3 that
            ' gives SS = 14 and sum = 6, so (14 - 12)/2 = 1 and sd = 1.
            ComputeStdDev(SS, sum, n, sd, mean)
            ' Only the first n entries are sorted, so the unused tail cannot reach the median, the
            ' minimum or the maximum.
            Array.Sort(ThisData, 0, n)
            ' An odd n takes the middle entry (n = 5 gives index 2); an even n averages the two
            ' middle ones (n = 4 averages indices 1 and 2).
            If n Mod 2 = 1 Then
                median = ThisData(n \ 2)
            Else
                median = (ThisData(n \ 2 - 1) + ThisData(n \ 2)) / 2
            End If

            txtCases.Text = FormatANumber(0, n)
            ' The missing count is the variable's case count minus the values that were read.
            txtMissing.Text = FormatANumber(0, MyHeader.CaseCount(i) - n)
            txtSum.Text = FormatANumber(8, sum)
            txtMean.Text = FormatANumber(8, mean)
            txtMedian.Text = FormatANumber(8, median)
            txtMinimum.Text = FormatANumber(8, ThisData(0))
            txtMaximum.Text = FormatANumber(8, ThisData(n - 1))
            txtRange.Text = FormatANumber(8, ThisData(n - 1) - ThisData(0))
            ' The variance is shown as sd², so it is the sample variance with divisor n - 1.
            txtVariance.Text = FormatANumber(8, sd * sd)
            txtSD.Text = FormatANumber(8, sd)
            txtSE.Text = FormatANumber(8, ComputeStandardError(sd, n))
        Catch ex As Exception
            ' Any failure, such as no variable being selected, is shown to the user and logged
            ' together with the file name.
            Dim mylog As New clsErrorLog
            MessageBox.Show("Error: " & ex.Message, "Process Error")
            mylog.WriteLogFile(ex.Message & " Descriptive error, file = " & CurrentFile)
        End Try
    End Sub

    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        txtCases.Text = ""
        txtMissing.Text = ""
        txtSum.Text = ""
        txtMean.Text = ""
        txtMedian.Text = ""
        txtMinimum.Text = ""
        txtMaximum.Text = ""
        txtRange.Text = ""
        txtVariance.Text = ""
        txtSD.Text = ""
        txtSE.Text = ""
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        Dim R As String
        Dim MyPrint As New clsPrint

        ' The report is built from the text boxes as they stand, so it prints the last calculated
        ' values, or blanks after Clear, under the variable that is selected now.
        R = "Variable: " & CStr(cmbVariables.SelectedItem) & vbCrLf & vbCrLf
        R = R & String.Format("{0,20} {1,20}", "Cases:", txtCases.Text) & vbCrLf
        R = R & String.Format("{0,20} {1,20}", "Missing:", txtMissing.Text) & vbCrLf
        R = R & String.Format("{0,20} {1,20}", "Sum:", txtSum.Text) & vbCrLf
        R = R & String.Format("{0,20} {1,20}", "Mean:", txtMean.Text) & vbCrLf
        R = R & String.Format("{0,20} {1,20}", "Median:", txtMedian.Text) & vbCrLf
        R = R & String.Format("{0,20} {1,20}", "Minimum:", txtMinimum.Text) & vbCrLf
        R = R & String.Format("{0,20} {1,20}", "Maximum:", txtMaximum.Text) & vbCrLf
        R = R & String.Format("{0,20} {1,20}", "Range:", txtRange.Text) & vbCrLf
        R = R & String.Format("{0,20} {1,20}", "Variance:", txtVariance.Text) & vbCrLf
        R = R & String.Format("{0,20} {1,20}", "Std. Dev.:", txtSD.Text) & vbCrLf
        R = R & String.Format("{0,20} {1,20}", "Std. Err:", txtSE.Text) & vbCrLf
        MyPrint.PrintReport("Descriptive Statistics, File: " & CurrentFile, PrintDialog1, R)
    End Sub
End Class
