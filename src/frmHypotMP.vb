''' <summary>
''' Runs a mean test against a hypothesized value and shows the t or Z statistic, one- and two-tail
''' probabilities and a 95% interval. Load reads the current file's header and fills both variable
''' lists. Calculate sets the shared `choice` field from the radio button and then calls
''' GetPairData. GetPairData takes either file data or typed summary values, computes the result and
''' writes it into the text boxes. Print only reformats those boxes, so it reflects the last
''' calculation.
''' </summary>
Public Class frmHypotMP
    Inherits System.Windows.Forms.Form

    Dim ADFlag, RDigits, mCases As Integer
    Dim MyHeader As New clsFileHeader()
    Dim MyDataTable As New DataTable("Aliases")
    Dim MyDataset As DataSet
    Dim VarData As Globals.VariableData
    Dim MyData1 As New clsFileData(MyHeader)
    Dim MyData2 As New clsFileData(MyHeader)

    Dim Data1() As Double
    Dim Data2() As Double
    Dim choice As Integer

#Region " Private Code "
    Private Sub GetPairData()
        Dim t As Double
        Dim dataA, dataB As Double
        Dim cases, ind, cnt, cnt1 As Integer
        Dim SumDiff, P2Mean, Sum, SS, Var As Double
        Dim n2 As Integer
        Dim Mean, MeanVar2, SD1, Var2 As Double

        Dim d2, zScore As Double
        Dim rslt As Double

        Dim SS1 As Double
        Dim LL, UL As Double
        Dim SE As Double
        Dim dof As Integer

        Try
            'for equal variance, the data can come in three ways'

            If txtMean.Text.Length = 0 And txtCases1.Text.Length = 0 _
                                    And txtDOF1.Text.Length = 0 And txtSD.Text.Length = 0 Then

                ' The string converts implicitly to Double, so non-numeric text throws and the
                ' Catch block reports it.
                Var = txtHypotVal.Text

                'get information from the datafile here'

                ind = cmbVariable1.SelectedIndex
                cnt1 = cmbVariable2.SelectedIndex

                ' The buffer is sized for counted plus missing cases, so the read has room however
                ' missing values are handled.
                Data1 = New Double(MyHeader.CaseCount(ind) + MyHeader.VariableInfo(ind).TotalMissing - 1) {}

                'Read one variable all cases 
                MyData1.ReadOneVariable(Data1, ind, EXCLUDEMISSINGDATA)
                cases = MyHeader.VariableInfo(ind).TotalCases
                Sum = MyHeader.VariableInfo(ind).Sum
                SS = MyHeader.VariableInfo(ind).SS

                Mean = Sum / cases

                ' This is the sample SD from the sums: sqrt((SS − n·mean²)/(n−1)). For values 2,
                ' 4, 6, Sum=12 and SS=56, so mean=4, (56−48)/2=4 and SD=2.
                SD1 = Math.Sqrt((SS - (cases * (Mean * Mean))) / (cases - 1))

                txtCases1.Text = cases
                txtDOF1.Text = cases - 1

                ' The second variable is loaded only for the two-variable choice. Its mean and SS
                ' feed the Case 2/3 statistics below.
                If choice = 2 Then
                    n2 = MyHeader.VariableInfo(cnt1).TotalCases
                    MeanVar2 = MyHeader.VariableInfo(cnt1).Sum / n2
                    SS1 = MyHeader.VariableInfo(cnt1).SS
                    Data2 = New Double(n2 - 1) {}

                    'Read one variable all cases 
                    MyData2.ReadOneVariable(Data2, cnt1, EXCLUDEMISSINGDATA)

                    txtCases2.Text = n2
                    txtDOF2.Text = n2 - 1
                End If

                SumDiff = 0
                t = 0
                Var2 = 0

                cnt = 0
                ' For paired data, a pair is skipped when either side is MISSING. The later divide
                ' by `cases` still counts every case, including skipped ones.
                For cnt = 0 To cases - 1
                    dataA = Data1(cnt)

                    If choice = 2 Then
                        dataB = Data2(cnt)

                        If dataA <> MISSING And dataB <> MISSING Then
                            t = dataA - dataB
                            SumDiff += t
                            Var2 += t * t
                        End If
                    Else
                        SumDiff += dataA
                        Var2 += dataA * dataA
                    End If

                Next cnt
                'even though best to calculate with bias this is to match earlier results
                P2Mean = SumDiff / cases

            Else
                'the other way data comes in is via summary stats'
                'this handles the Summary data case'
                If txtMean.Text.Length = 0 Or txtCases1.Text.Length = 0 And txtSD.Text.Length = 0 Then
                    ' These boxes are highlighted as the ones a summary-only run must fill.
                    txtMean.BackColor = Color.PaleGreen
                    txtCases1.BackColor = Color.PaleGreen
                    txtSD.BackColor = Color.PaleGreen
                    MessageBox.Show("Without a data file you must supply these values.")
                    Exit Sub
                End If

                Mean = txtMean.Text		'Use this average of differences'
                P2Mean = Mean
                Var = txtHypotVal.Text
                cases = txtCases1.Text
                SD1 = txtSD.Text
                ' Summary input has no second variable, so the one-sample branch is forced.
                choice = 1            'making sure'
            End If

            Select Case choice
                Case 1
                    lblSampleData.Text = "Sample Data"
                    lblZorT.Text = "Student t:  "
                    lblProb.Text = "Probabilities, Given t"

                    txtDOF.Text = String.Format("{0,15}", CStr(cases - 1))
                    txtMean.Text = String.Format("{0,15}", Functions.FormatANumber(8, Mean))
                    txtSD.Text = String.Format("{0,15}", Functions.FormatANumber(8, SD1))

                    ' Example: Mean=10, SD=4, cases=16 gives SE=1. With a hypothesized value of 8,
                    ' t=(10−8)/1=2.
                    SE = SD1 / Math.Sqrt(cases)
                    rslt = (Mean - Var) / SE

                    txtSE.Text = String.Format("{0,15}", Functions.FormatANumber(8, SD1 / Math.Sqrt(cases)))
                    txtVar.Text = String.Format("{0,15}", Functions.FormatANumber(8, SD1 * SD1))
                    txtDOF.Text = String.Format("{0,15}", CStr(cases - 1))

                    zScore = Functions.InverseTTest(0.025, cases - 1)
                    lblProb.Text = "Critical t = +/- " & Format(zScore, "##.0000") & " (.025, 2-tail)"

                Case 2, 3
                    'there are two cases for the use of averages of paired variables
                    'first get in the averages before moving into the t test results'

                    lblSampleData.Text = "Average of Sample Data"

                    ' SD1 is recomputed from the first variable's own sums, and Var2 is reused as
                    ' the second variable's SD. This discards the squared-difference sum built in
                    ' the loop.
                    SD1 = Math.Sqrt((SS - (cases * (Mean * Mean))) / (cases - 1.0))
                    Var2 = Math.Sqrt((SS1 - (n2 * (MeanVar2 * MeanVar2))) / (n2 - 1.0))

                    ' SE is sqrt(s1²/n1 + s2²/n2). For s1=3, n1=9 and s2=4, n2=16, that is
                    ' sqrt(1+1)≈1.414.
                    SE = Math.Sqrt((SD1 * SD1 / cases) + (Var2 * Var2 / n2))
                    rslt = (Mean - MeanVar2 - Var) / SE

                    txtMean.Text = String.Format("{0,15}", Functions.FormatANumber(8, P2Mean))
                    txtSD.Text = String.Format("{0,15}", Functions.FormatANumber(8, SD1))
                    txtSE.Text = String.Format("{0,15}", Functions.FormatANumber(8, SD1 / Math.Sqrt(cases)))
                    txtVar.Text = String.Format("{0,15}", Functions.FormatANumber(8, SD1 * SD1))
                    ' Degrees of freedom for two groups are n1+n2−2.
                    txtDOF.Text = String.Format("{0,15}", Functions.FormatANumber(0, cases + n2 - 2))

            End Select


            txtStudent.Text = String.Format("{0,15}", Functions.FormatANumber(8, rslt))

            ' With 30 or more cases the normal curve replaces t. The label and DOF display switch
            ' to match.
            If cases >= 30 Then
                zScore = Functions.gauss(rslt)    'in the normal case'
                ' The upper tail is folded to the smaller tail, so 0.9772 becomes 0.0228 and the
                ' two-tail value is 0.0456.
                If zScore > 0.5 Then
                    zScore = 1.0 - zScore
                End If

                txt1Tail.Text = String.Format("{0,15}", Functions.FormatANumber(8, zScore))
                txt2Tail.Text = String.Format("{0,15}", Functions.FormatANumber(8, zScore * 2))

                lblZorT.Text = "Z:  "
                lblProb.Text = "Probabilities, Given Z"

                ' The margin is the 2.5% normal deviate times SE. Its sign is handled by the LL/UL
                ' step below.
                d2 = Functions.NormalDev(0.025) * SE    'in the normal case'

            Else

                ' One variable of differences is a one-sample t on cases - 1 DOF.
                dof = cases + n2 - 2
                ' One variable (or summary input) uses cases−1. Here n2 stays 0 and the two-group
                ' formula would not apply.
                If choice = 1 Then dof = cases - 1
                zScore = Functions.TTest(rslt, dof)
                If zScore > 0.5 Then
                    zScore = 1.0 - zScore
                End If

                txt1Tail.Text = String.Format("{0,15}", Functions.FormatANumber(8, zScore))
                txt2Tail.Text = String.Format("{0,15}", Functions.FormatANumber(8, zScore * 2))
                lblZorT.Text = "Student t:  "
                lblProb.Text = "Probabilities, Given t"
                txtDOF.Text = String.Format("{0,15}", Functions.FormatANumber(0, dof))

                'or not in the normal case'
                Var = ((cases - 1) * SD1 * SD1 + (n2 - 1) * Var2 * Var2) / (cases - 1 + (n2 - 1))
                rslt = Functions.InverseTTest(0.025, dof)

                If choice = 1 Then
                    d2 = rslt * SE
                Else
                    ' The pooled margin is t·sqrt(sp²·(1/n1+1/n2)). For sp²=4, n1=n2=8 and
                    ' t≈2.145, d2≈2.145·1=2.145.
                    d2 = rslt * Math.Sqrt(Var * ((1.0 / cases) + (1.0 / n2)))
                End If
            End If

            ' the MOE and interval is symmetric but could be asymetric if used against a'
            ' probability density function'

            If (d2 > 0.0) Then
                ' The interval is centred on P2Mean. In file mode P2Mean is the mean of the
                ' differences or of the single variable; in summary mode it is the typed mean.
                ' Swapping on the sign of d2 keeps LL below UL.
                LL = P2Mean - d2
                UL = P2Mean + d2
            Else
                LL = P2Mean + d2
                UL = P2Mean - d2
            End If

            txtLower.Text = String.Format("{0,15}", Functions.FormatANumber(8, LL))
            txtUpper.Text = String.Format("{0,15}", Functions.FormatANumber(8, UL))

        Catch exp As Exception
            ' Any failure in reading, converting or computing is shown to the user and also logged
            ' with the current file name.
            Dim E As New clsErrorLog
            MessageBox.Show("Error: " & exp.Message, "Process Error")
            E.WriteLogFile(exp.Message & " Hypothesis test (MP), paired data error, file = " & CurrentFile)
        End Try
    End Sub
#End Region
#Region " Form Code "
    ''' <summary>
    ''' Only results and counts are cleared; the hypothesized value and variable selections stay.
    ''' Emptying the mean, cases and SD boxes sends the next calculation back to data-file mode.
    ''' </summary>
    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click

        txtCases1.Text = ""
        txtDOF1.Text = ""
        txtCases2.Text = ""
        txtDOF2.Text = ""
        txtMean.Text = ""
        txtSD.Text = ""
        txtSE.Text = ""
        txtVar.Text = ""
        txtDOF.Text = ""
        txtLower.Text = ""
        txtUpper.Text = ""
        txtDOF.Text = ""
        txtStudent.Text = ""

        txt1Tail.Text = ""
        txt2Tail.Text = ""

    End Sub

    Private Sub frmHypotMP_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' A nonzero header result closes the form before the lists are filled.
        ErrorFlag = MyHeader.ReadHeaderFile(CurrentFile)
        If ErrorFlag <> 0 Then
            MessageBox.Show("Too many cases/variables for this version", "Version Limitation")
            Me.Close()
        Else
            Functions.InitVariableList(cmbVariable1, MyHeader)
            Functions.InitVariableList(cmbVariable2, MyHeader)

            ' This presumes the variable list holds at least two entries, so a second variable is
            ' preselected.
            cmbVariable2.SelectedIndex = 1
            txtHypotVal.Text = "0.0"
            rbTwoEqual.Checked = True

            ' Green marks the summary fields the user must supply when no data file is used.
            txtMean.BackColor = Color.PaleGreen
            txtCases1.BackColor = Color.PaleGreen
            txtSD.BackColor = Color.PaleGreen

        End If
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

    Private Sub btnCalc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCalc.Click
        ' The radio button decides between a two-variable comparison (2) and a single-variable
        ' test (1). GetPairData reads this shared field.
        If rbTwoEqual.Checked Then
            choice = 2
        Else
            choice = 1
        End If
        GetPairData()
    End Sub

    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        Dim R As String
        Dim MyPrinter As New clsPrint

        ' SelectedItem must be set in both lists, or ToString on Nothing throws.
        R = "Variables: " & cmbVariable1.SelectedItem.ToString & ", " & _
                            cmbVariable2.SelectedItem.ToString & vbCrLf & vbCrLf

        R = R & String.Format("{0,10} {1,10} {2,5} {3,10} {4,20} {5,10}", _
                            "Cases: ", txtCases1.Text, "DOF", txtDOF.Text, "Hypothesized Value:", txtHypotVal.Text) _
                            & vbCrLf & vbCrLf

        ' The header text is fixed and stays the same even when the calculation reported Z.
        R = R & String.Format("{0,20} {1,50}", "Sample Data", "Probabilities, Given t") & vbCrLf & vbCrLf

        R = R & String.Format("{0,20} {1,15} {2,15} {3,15}", _
                    "Mean: ", txtMean.Text, "1-tail", txt1Tail.Text) & vbCrLf

        R = R & String.Format("{0,20} {1,15} {2,15} {3,15}", _
                  "Std. Dev.: ", txtSD.Text, "2-tail", txt2Tail.Text) & vbCrLf

        R = R & String.Format("{0,20} {1,15} {2,15} {3,15}", _
                        "Std. Error.: ", txtSE.Text, "Student t", txtStudent.Text) & vbCrLf

        R = R & String.Format("{0,20} {1,15} {2,15} {3,15}", _
                        "Variance: ", txtVar.Text, "DOF", txtDOF.Text) & vbCrLf & vbCrLf

        R = R & "Confidence Interval (@.95)" & vbCrLf
        R = R & String.Format("{0,20} {1,15} {2,15} {3,15}", _
                           "Lower Limit: ", txtLower.Text, "Upper Limit", txtUpper.Text) & vbCrLf & vbCrLf
        ' The report text is printed under a title naming the current file.
        MyPrinter.PrintReport("Hypothesis Test, Dependent Samples, File: " & CurrentFile, PrintDialog1, R)

    End Sub
#End Region
End Class
