''' <summary>
''' Runs an F test on whether two sample variances differ and shows the result on a form. Load reads
''' the current file's header and fills both variable lists. Calculate either takes the two
''' variances and case counts from the header totals of two chosen variables, or uses values the
''' user typed. It then divides the first variance by the second and passes that ratio, with both
''' degrees of freedom, to F_Distribution for a probability. Print builds a report from whatever the
''' result boxes currently hold, and Clear empties them all.
''' </summary>
Public Class frmHypoVarDiff

    Private MyHeader As New clsFileHeader
    Private VarData As VariableData
    Private mean As Double
    Private ThisData() As Double
    Private MyData1 As New clsFileData(MyHeader)
    Private MyData2 As New clsFileData(MyHeader)
    Private Data1() As Double
    Private Data2() As Double
    Private CalcDist As Distribution

    Private Sub frmHypoVarDiff_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' With no current file the lists stay empty, so only typed-in values can be tested.
        If CurrentFile <> vbNullString Then

            ' A nonzero result means the header exceeds this version's limits, so the form closes
            ' before any list is filled.
            ErrorFlag = MyHeader.ReadHeaderFile(CurrentFile)

            If ErrorFlag <> 0 Then
                MessageBox.Show("Too many cases/variables for this version", "Version Limitation")
                Me.Close()
                Exit Sub
            End If

            InitVariableList(cmbVariable1, MyHeader)
            ' The second list is filled only when there are at least two variables, and it starts
            ' on the second one. With a single variable it stays empty, and file mode is refused.
            If MyHeader.VariableCount > 1 Then
                InitVariableList(cmbVariable2, MyHeader)
                cmbVariable2.SelectedIndex = 1
            End If

        End If

        ' These are the boxes the typed-in path requires. The second case count is optional and
        ' stays uncoloured.
        txtVar1.BackColor = Color.PaleGreen
        txtVar2.BackColor = Color.PaleGreen
        txtCases1.BackColor = Color.PaleGreen

    End Sub

    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        txtVar1.Text = ""
        txtVar2.Text = ""
        txtCases1.Text = ""
        txtCases2.Text = ""
        txtF.Text = ""
        txtProb.Text = ""
        txtDOF.Text = ""
        txtMean1.Text = ""
        txtSD1.Text = ""
        txtDiff1.Text = ""
        txtMean2.Text = ""
        txtSD2.Text = ""
        txtDiff2.Text = ""
        txtDiff3.Text = ""
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

    Private Sub btnCalc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCalc.Click

        Dim error_val, cases1, cases2, index1, index2 As Integer
        Dim mean1, mean2, std_dev1, std_dev2, standard_error1, standard_error2 As Double
        Dim sum1, sum2, SS1, SS2 As Double
        Dim sq1, sq2, fRatio As Double
        Dim calc_mean1, calc_mean2 As Double

        Try
            ' The mode is chosen here: both variance boxes empty means file mode. Text in either
            ' box means typed-in mode, which then needs both variances and the first case count.
            If txtVar1.Text.Length = 0 And txtVar2.Text.Length = 0 Then

                If cmbVariable1.Text.Length = 0 Or cmbVariable2.Text.Length = 0 Then
                    MessageBox.Show("You must select two variables", "Input Error")
                    Exit Sub
                End If

                index1 = cmbVariable1.SelectedIndex
                ' The array is sized for every case, missing values included. The mean and SD
                ' below come from the header's Sum and SS totals, not from this array.
                ReDim Data1(0 To MyHeader.CaseCount(index1) + MyHeader.VariableInfo(index1).TotalMissing - 1)
                MyData1.ReadOneVariable(Data1, index1, EXCLUDEMISSINGDATA)
                cases1 = MyHeader.VariableInfo(index1).TotalCases
                sum1 = MyHeader.VariableInfo(index1).Sum
                SS1 = MyHeader.VariableInfo(index1).SS
                ' TotalCases of zero gives a Double division result of NaN or Infinity, not an
                ' exception.
                mean1 = sum1 / cases1
                error_val = ComputeStdDev(SS1, sum1, cases1, std_dev1, calc_mean1)
                ' ComputeStdDev signals failure by returning 0.
                If error_val = 0 Then
                    MessageBox.Show("Unable to compute the standard deviation for variable 1", "Input Error")
                    Exit Sub
                End If

                standard_error1 = ComputeStandardError(std_dev1, cases1)
                ' The variance is the squared SD, and it becomes the F numerator.
                sq1 = std_dev1 * std_dev1
                ' Five decimals, right-aligned in a 15-character field.
                txtMean1.Text = String.Format("{0,15}", Format(mean1, "####.00000"))
                txtSD1.Text = String.Format("{0,15}", Format(std_dev1, "####.00000"))
                txtCases1.Text = String.Format("{0,15}", Format(cases1, "####"))


                index2 = cmbVariable2.SelectedIndex
                ReDim Data2(0 To MyHeader.CaseCount(index2) + MyHeader.VariableInfo(index2).TotalMissing - 1)
                MyData2.ReadOneVariable(Data2, index2, EXCLUDEMISSINGDATA)
                cases2 = MyHeader.VariableInfo(index2).TotalCases
                sum2 = MyHeader.VariableInfo(index2).Sum
                SS2 = MyHeader.VariableInfo(index2).SS
                mean2 = sum2 / cases2
                error_val = ComputeStdDev(SS2, sum2, cases2, std_dev2, calc_mean2)
                If error_val = 0 Then
                    MessageBox.Show("Unable to compute the standard deviation for variable 2", "Input Error")
                    Exit Sub
                End If

                standard_error2 = ComputeStandardError(std_dev2, cases2)
                sq2 = std_dev2 * std_dev2
                txtMean2.Text = String.Format("{0,15}", Format(mean2, "####.00000"))
                txtSD2.Text = String.Format("{0,15}", Format(std_dev2, "####.00000"))
                txtCases2.Text = String.Format("{0,15}", Format(cases2, "####"))

                txtVar1.Text = String.Format("{0,15}", Format(sq1, "####.00000"))
                txtVar2.Text = String.Format("{0,15}", Format(sq2, "####.00000"))
                ' Each difference is variable 1 minus variable 2.
                txtDiff1.Text = String.Format("{0,15}", Format(mean1 - mean2, "####.00000"))
                txtDiff2.Text = String.Format("{0,15}", Format(std_dev1 - std_dev2, "####.00000"))
                txtDiff3.Text = String.Format("{0,15}", Format(sq1 - sq2, "####.00000"))

            Else

                If txtVar1.Text.Length = 0 Or txtVar2.Text.Length = 0 Or txtCases1.Text.Length = 0 Then
                    MessageBox.Show("You must enter the two variances and cases", "Input Error")
                    Exit Sub
                End If

                ' Non-numeric text makes CDbl or CInt throw, which the Catch below reports.
                sq1 = CDbl(txtVar1.Text)
                sq2 = CDbl(txtVar2.Text)
                cases1 = CInt(txtCases1.Text)
                If txtCases2.Text.Length = 0 Then
                    ' A blank second case count assumes equal sample sizes.
                    cases2 = cases1
                Else
                    cases2 = CInt(txtCases2.Text)
                End If

            End If

            ' The ratio is always the first variance over the second, not the larger over the
            ' smaller. For example, 4 and 2 give F = 2, and 11 and 21 cases give DF 10 and 20. A
            ' zero second variance gives Infinity, or NaN if both are zero.
            fRatio = sq1 / sq2
            CalcDist.Stat = fRatio
            CalcDist.DF1 = cases1 - 1
            CalcDist.DF2 = cases2 - 1
            ' Prob1 is read back from CalcDist after this call, using the Stat, DF1 and DF2 set
            ' just above.
            F_Distribution(CalcDist)

            txtF.Text = String.Format("{0,15}", Format(fRatio, "####.00000000"))
            txtProb.Text = String.Format("{0,15}", Format(CalcDist.Prob1, "#.00000000"))
            ' This shows as, for example, "10 , 20", then padded to the same width as the other
            ' results.
            txtDOF.Text = CalcDist.DF1.ToString & " , " & CalcDist.DF2.ToString
            txtDOF.Text = String.Format("{0,15}", txtDOF.Text)

        Catch ex As Exception
            ' Any failure is shown and also logged with the current file name.
            Dim mylog As New clsErrorLog

            MessageBox.Show("Error: " & ex.Message, "Process Error")
            mylog.WriteLogFile(ex.Message & " Hypothesized value (diff) error, file = " & CurrentFile)
        End Try

    End Sub

    ''' <summary>
    ''' Emptying both variance boxes also sends the next Calculate back to file mode.
    ''' </summary>
    Private Sub btnClear_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        txtMean1.Text = ""
        txtSD1.Text = ""
        txtCases1.Text = ""
        txtMean2.Text = ""
        txtSD2.Text = ""
        txtCases2.Text = ""
        txtVar1.Text = ""
        txtVar2.Text = ""
        txtDiff1.Text = ""
        txtDiff2.Text = ""
        txtDiff3.Text = ""
        txtF.Text = ""
        txtProb.Text = ""
        txtDOF.Text = ""
    End Sub

    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        Dim mystring As String
        Dim myPrint As New clsPrint

        ' The report copies the boxes' text, so printing before Calculate gives blank values. A
        ' list with no selection prints an empty name.
        mystring = "Variables: Var 1 = " & CStr(cmbVariable1.SelectedItem) & ", Var 2 = " & CStr(cmbVariable2.SelectedItem) & vbCrLf & vbCrLf
        mystring = mystring & String.Format("{0,15} {1,15} {2,15} {3,15} {4, 15} {5, 15}", "Mean1", txtMean1.Text, "Mean2", txtMean2.Text, "Difference", txtDiff1.Text) & vbCrLf
        mystring = mystring & String.Format("{0,15} {1,15} {2,15} {3,15} {4, 15} {5, 15}", "S.D. 1", txtSD1.Text, "S.D. 2", txtSD2.Text, "Difference", txtDiff2.Text) & vbCrLf
        mystring = mystring & String.Format("{0,15} {1,15} {2,15} {3,15} {4, 15} {5, 15}", "Variance 1", txtVar1.Text, "Variance 2", txtVar2.Text, "Difference", txtDiff3.Text) & vbCrLf
        mystring = mystring & String.Format("{0,15} {1,15} {2,15} {3,15}", "Cases1", txtCases1.Text, "Cases2", txtCases2.Text) & vbCrLf & vbCrLf
        mystring = mystring & String.Format("{0,15} {1,15}", "F:", txtF.Text) & vbCrLf
        mystring = mystring & String.Format("{0,15} {1,15}", "DOF:", txtDOF.Text) & vbCrLf
        ' The label cites .05, but the value printed is whatever Prob1 was displayed.
        mystring = mystring & String.Format("{0,15} {1,15}", "Prob. (.05):", txtProb.Text) & vbCrLf

        myPrint.PrintReport("Hypothesis test, Variance difference between two samples, File: " & CurrentFile, PrintDialog1, mystring)

    End Sub

End Class
