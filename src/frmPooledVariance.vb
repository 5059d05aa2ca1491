''' <summary>
''' Runs a pooled-variance two-sample t test on two means, taken either from two variables of the
''' current data file or from means, standard deviations and case counts the user types. Load reads
''' the header of CurrentFile and fills both variable lists. Calc reads the file only when all six
''' input boxes are empty; otherwise it parses them. It then writes the differences, pooled
''' variance, t, probability, degrees of freedom and interval limits into the output boxes. Clear
''' empties every box so the next Calc reads the file again, and Print builds its report from
''' whatever the boxes show.
''' </summary>
Public Class frmPooledVariance
    Dim MyHeader As New clsFileHeader, MyDataTable As New DataTable("Aliases")
    Dim MyDataset As DataSet, VarData As New VariableData
    ''' <summary>
    ''' Both readers share MyHeader, so the header read in Load must succeed before Calc uses them.
    ''' </summary>
    Dim MyData1 As New clsFileData(MyHeader)
    Dim MyData2 As New clsFileData(MyHeader)
    Dim mean As Double, Data1() As Double, Data2() As Double
    Dim choice As Integer, n1 As Integer, n2 As Integer
    Private Sub btnCalc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCalc.Click
        CalcPooled()
    End Sub
    Private Sub CalcPooled()
        Dim StdDev1 As Double, StdDev2 As Double, PooledVariance As Double
        Dim xbar1 As Double, xbar2 As Double, P As Double, _
            halfWidth As Double, Tvalue As Double
        Dim ErrorCode As Integer, SE As Double
        Dim DOF As Integer, SumX1 As Double, SumX2 As Double, SSX1 As Double, SSX2 As Double, _
            ClassVar As Integer
        Dim ncases1 As Integer, ncases2 As Integer, Temp As Double
        Try
            ' The file path runs only when all six inputs are blank. If any box has text, all six
            ' are converted, so a partly filled form makes CDbl or CInt throw on an empty string
            ' and lands in the Catch below. After one file-based run the boxes hold formatted
            ' text, so a second Calc parses those rounded values unless Clear is pressed first.
            If txtMean1.Text.Length = 0 And txtMean2.Text.Length = 0 And txtSD1.Text.Length = 0 And txtSD2.Text.Length = 0 And txtCases1.Text.Length = 0 And txtCases2.Text.Length = 0 Then
                ClassVar = cmbVariable1.SelectedIndex
                ' The array's upper bound is CaseCount plus TotalMissing minus one for the chosen
                ' variable.
                ReDim Data1(MyHeader.CaseCount(ClassVar) + MyHeader.VariableInfo(ClassVar).TotalMissing - 1)
                MyData1.ReadOneVariable(Data1, ClassVar, EXCLUDEMISSINGDATA)
                ncases1 = MyHeader.VariableInfo(ClassVar).TotalCases
                SumX1 = MyHeader.VariableInfo(ClassVar).Sum
                SSX1 = MyHeader.VariableInfo(ClassVar).SS
                ' The mean comes from the header's Sum and TotalCases, not from the values read
                ' into Data1.
                xbar1 = SumX1 / ncases1
                ErrorCode = ComputeStdDev(SSX1, SumX1, ncases1, StdDev1, Temp)
                SE = ComputeStandardError(StdDev1, ncases1)
                txtMean1.Text = String.Format("{0, 15}", FormatANumber(5, xbar1))
                txtSD1.Text = String.Format("{0, 15}", FormatANumber(5, StdDev1))
                txtCases1.Text = String.Format("{0, 15}", FormatANumber(0, ncases1))
                ClassVar = cmbVariable2.SelectedIndex
                ReDim Data2(MyHeader.CaseCount(ClassVar) + MyHeader.VariableInfo(ClassVar).TotalMissing - 1)
                MyData2.ReadOneVariable(Data2, ClassVar, EXCLUDEMISSINGDATA)
                ncases2 = MyHeader.VariableInfo(ClassVar).TotalCases
                SumX2 = MyHeader.VariableInfo(ClassVar).Sum
                SSX2 = MyHeader.VariableInfo(ClassVar).SS
                xbar2 = SumX2 / ncases2
                ErrorCode = ComputeStdDev(SSX2, SumX2, ncases2, StdDev2, Temp)
                SE = ComputeStandardError(StdDev2, ncases2)
                txtMean2.Text = String.Format("{0, 15}", FormatANumber(5, xbar2))
                txtSD2.Text = String.Format("{0, 15}", FormatANumber(5, StdDev2))
                txtCases2.Text = String.Format("{0, 15}", FormatANumber(0, ncases2))
            Else    ' use what the user entered
                xbar1 = CDbl(txtMean1.Text)
                xbar2 = CDbl(txtMean2.Text)
                StdDev1 = CDbl(txtSD1.Text)
                StdDev2 = CDbl(txtSD2.Text)
                ncases1 = CInt(txtCases1.Text)
                ncases2 = CInt(txtCases2.Text)
            End If
            txtDiff1.Text = String.Format("{0, 15}", FormatANumber(5, xbar1 - xbar2))
            txtDiff2.Text = String.Format("{0, 15}", FormatANumber(5, StdDev1 - StdDev2))
            ' Ten and twelve cases give 10 + 12 - 2 = 20 degrees of freedom.
            DOF = ncases1 + ncases2 - 2
            ' Each squared standard deviation is weighted by its cases minus one. For example,
            ' n1=10, s1=2, n2=12, s2=3 gives (9*4 + 11*9)/20 = 6.75. Equal case counts of one in
            ' both groups make the divisor zero.
            PooledVariance = ((ncases1 - 1) * StdDev1 * StdDev1 + (ncases2 - 1) * StdDev2 * StdDev2) / (ncases1 - 1 + (ncases2 - 1))

            ' The standard error of the difference is sqrt(Sp²/n1 + Sp²/n2). With the numbers
            ' above this is sqrt(0.675 + 0.5625) ≈ 1.112, so means differing by 2 give t ≈ 1.80.
            Tvalue = (xbar1 - xbar2) / Math.Sqrt((PooledVariance / ncases1) + (PooledVariance / ncases2))
            txtDOF.Text = String.Format("{0, 15}", CStr(DOF))
            txtStudent.Text = String.Format("{0, 15}", FormatANumber(5, Tvalue))
            P = TTest(Tvalue, DOF)
            txtProb.Text = String.Format("{0, 15}", FormatANumber(5, P))
            ' Tvalue is reused to hold the critical value at 0.025. The half width is that value
            ' times the same standard error used for t, and the report labels the resulting
            ' interval as 0.95.
            Tvalue = InverseTTest(0.025, DOF)
            halfWidth = Tvalue * Math.Sqrt((PooledVariance / ncases1) + (PooledVariance / ncases2))
            ' The limits use eight decimals, while the other outputs use FormatANumber with five.
            txtLower.Text = String.Format("{0, 15}", Format(xbar1 - xbar2 - halfWidth, "##.00000000"))
            txtUpper.Text = String.Format("{0, 15}", Format(xbar1 - xbar2 + halfWidth, "##.00000000"))
            txtPooledVar.Text = String.Format("{0, 15}", FormatANumber(5, PooledVariance))
        Catch Err As Exception
            Dim ErrMsg As New clsErrorLog
            MessageBox.Show("Error: " & Err.Message, "Process Error")
            ' The message and CurrentFile are written to the error log after the user is shown the
            ' error.
            ErrMsg.WriteLogFile(Err.Message & " Pooled variance (calc) error, file = " & CurrentFile)
        End Try
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

    Private Sub frmPooledVariance_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' A nonzero result closes the form, and Return skips the list setup that would otherwise
        ' run on an unread header.
        ErrorFlag = MyHeader.ReadHeaderFile(CurrentFile)
        If ErrorFlag <> 0 Then
            MessageBox.Show("Too many cases/variables for this version", "Version Limitation")
            Me.Close()
            Return
        End If

        Call InitVariableList(cmbVariable1, MyHeader)
        Call InitVariableList(cmbVariable2, MyHeader)
        ' This preselects the second entry of the list, so the file needs at least two variables
        ' for this assignment to succeed.
        cmbVariable2.SelectedIndex = 1
        ' The six input boxes are coloured to mark the fields the user may fill in place of file
        ' statistics.
        txtMean1.BackColor = Color.PaleGreen
        txtSD1.BackColor = Color.PaleGreen
        txtCases1.BackColor = Color.PaleGreen
        txtMean2.BackColor = Color.PaleGreen
        txtSD2.BackColor = Color.PaleGreen
        txtCases2.BackColor = Color.PaleGreen
    End Sub

    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        ' Emptying all six inputs is what sends the next Calc back to the file path.
        txtMean1.Text = ""
        txtSD1.Text = ""
        txtCases1.Text = ""
        txtMean2.Text = ""
        txtSD2.Text = ""
        txtCases2.Text = ""
        txtDOF.Text = ""
        txtStudent.Text = ""
        txtDiff1.Text = ""
        txtDiff2.Text = ""
        txtLower.Text = ""
        txtUpper.Text = ""
        txtPooledVar.Text = ""
        txtProb.Text = ""
    End Sub

    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        Dim Printer As New clsPrint, PrintMSG As String
        ' The report uses the text boxes' current contents, so fields print blank if Calc has not
        ' been run since the last Clear.
        PrintMSG = "Variables: " & CStr(cmbVariable1.SelectedItem) & ", " & CStr(cmbVariable2.SelectedItem) & vbCrLf & vbCrLf
        PrintMSG = PrintMSG & String.Format("{0,15} {1,15} {2,15} {3,15} {4, 15} {5, 15}", "Mean1", txtMean1.Text, "Mean2", txtMean2.Text, "Difference", txtDiff1.Text) & vbCrLf
        PrintMSG = PrintMSG & String.Format("{0,15} {1,15} {2,15} {3,15} {4, 15} {5, 15}", "S.D. 1", txtSD1.Text, "S.D. 2", txtSD2.Text, "Difference", txtDiff2.Text) & vbCrLf
        PrintMSG = PrintMSG & String.Format("{0,15} {1,15} {2,15} {3,15}", "Cases1", txtCases1.Text, "Cases2", txtCases2.Text) & vbCrLf & vbCrLf
        PrintMSG = PrintMSG & String.Format("{0,15} {1,15} {2,15} {3,15}", "Student's t:", txtStudent.Text, "Z:", txtProb.Text) & vbCrLf
        PrintMSG = PrintMSG & String.Format("{0,15} {1,15} {2,15} {3,15}", "DOF:", txtDOF.Text, "Pooled Var.", txtPooledVar.Text) & vbCrLf & vbCrLf
        PrintMSG = PrintMSG & "Confidence Interval (@.95)" & vbCrLf
        PrintMSG = PrintMSG & String.Format("{0,20} {1,15} {2,15} {3,15}", "Lower Limit: ", txtLower.Text, "Upper Limit", txtUpper.Text) & vbCrLf & vbCrLf
        Printer.PrintReport("Hypothesis test, Pooled Variance, File: " + CurrentFile, PrintDialog1, PrintMSG)

    End Sub
End Class
