''' <summary>
''' Runs a large-sample z test for the difference between two means, using either two variables of
''' the current data file or summary statistics typed into the form. Load reads the file header into
''' MyHeader and fills the variable lists. btnCalc_Click then either takes sums and sums of squares
''' from that header for the chosen variables or parses the text boxes, and in both cases divides
''' the mean difference by the combined standard error. Results go into text boxes, which
''' btnClear_Click blanks and btnPrint_Click reads to build a report, so a printout shows whatever
''' the boxes hold at that moment.
''' </summary>
Public Class frmHypotLargeSample
    Inherits System.Windows.Forms.Form

    'global variables, declarations
    Dim MyHeader As New clsFileHeader
    Dim MyDataTable As New DataTable("Aliases")
    Dim MyDataset As DataSet
    Dim VarData As VariableData
    ''' <summary>
    ''' Both data readers are built on the same header object, so the variable indices chosen from
    ''' the lists apply to both.
    ''' </summary>
    Dim MyData1, MyData2 As New clsFileData(MyHeader)
    Dim mean As Double
    Dim Data1() As Double, Data2() As Double
    Dim choice As Integer
    Dim n1, n2 As Integer

    Private Sub frmHypothLargeSample_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' A nonzero return is treated as the file being too large; Exit Sub after Close keeps the
        ' variable lists from being filled.
        ErrorFlag = MyHeader.ReadHeaderFile(CurrentFile) 'read file header
        If ErrorFlag <> 0 Then
            MessageBox.Show("Too many cases/variables for this version", "Version Limitation")
            Me.Close()
            Exit Sub
        End If
        InitVariableList(cmbVariable1, MyHeader)
        If MyHeader.VariableCount > 1 Then
            InitVariableList(cmbVariable2, MyHeader)
            ' Index 1 makes the second variable the default second choice, so the two lists do not
            ' start on the same variable.
            cmbVariable2.SelectedIndex = 1
        End If

    End Sub

    Private Sub btnCalc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCalc.Click
        Dim tvalue, tvalue2 As Double
        Dim s2, s1 As Double
        Dim se1, se2 As Double
        Dim i, v1, v2 As Integer
        Dim mean1, mean2, diff, p As Double
        Dim tfactor As Double
        Dim varSum1, tempSS1, varSum2, tempSS2 As Double
        Dim calcMean1, calcMean2, seDiff As Double

        Try
            'if empty use variable indicies
            If txtMean1.Text.Length = 0 And txtMean2.Text.Length = 0 And txtSD1.Text.Length = 0 And txtCases1.Text.Length = 0 Then
                'std dev and std error v1
                v1 = cmbVariable1.SelectedIndex
                'dimension data array
                ReDim Data1(MyHeader.CaseCount(v1) + MyHeader.VariableInfo(v1).TotalMissing - 1)
                ' The mean, count and sums used below come from the header's per-variable totals,
                ' not from the values read into Data1.
                MyData1.ReadOneVariable(Data1, v1, EXCLUDEMISSINGDATA)  'read one var, beginning at center
                n1 = MyHeader.VariableInfo(v1).TotalCases
                varSum1 = MyHeader.VariableInfo(v1).Sum
                tempSS1 = MyHeader.VariableInfo(v1).SS
                mean1 = varSum1 / n1
                ' The calculation's own mean goes into calcMean1, while the displayed mean1 is Sum
                ' divided by TotalCases.
                i = ComputeStdDev(tempSS1, varSum1, n1, s1, calcMean1)
                se1 = ComputeStandardError(s1, n1)

                'std dev and std error v2
                v2 = cmbVariable2.SelectedIndex
                'dimension data array
                ReDim Data2(MyHeader.CaseCount(v2) + MyHeader.VariableInfo(v2).TotalMissing - 1)
                MyData2.ReadOneVariable(Data2, v2, EXCLUDEMISSINGDATA)  'read one var, beginning at center
                n2 = MyHeader.VariableInfo(v2).TotalCases
                varSum2 = MyHeader.VariableInfo(v2).Sum
                tempSS2 = MyHeader.VariableInfo(v2).SS
                mean2 = varSum2 / n2  'recompute
                i = ComputeStdDev(tempSS2, varSum2, n2, s2, calcMean2)
                se2 = ComputeStandardError(s2, n2)

                ' Filling the boxes here means a second click takes the typed-values branch and
                ' recomputes from the rounded, formatted numbers.
                txtMean1.Text = String.Format("{0,15}", FormatANumber(5, mean1))
                txtSD1.Text = String.Format("{0,15}", FormatANumber(5, s1))
                txtCases1.Text = String.Format("{0,15}", FormatANumber(0, n1))

                txtMean2.Text = String.Format("{0,15}", FormatANumber(5, mean2))
                txtSD2.Text = String.Format("{0,15}", FormatANumber(5, s2))
                txtCases2.Text = String.Format("{0,15}", FormatANumber(0, n2))

                diff = mean1 - mean2
                txtDiff1.Text = String.Format("{0,15}", FormatANumber(5, diff))
                txtDiff2.Text = String.Format("{0,15}", FormatANumber(5, (s1 - s2)))

                'compute tvalue
                'compute seDiff
                tempSS1 = s1 * s1 / n1
                ' seDiff is the square root of s1²/n1 + s2²/n2; for example s1=2, n1=4 and s2=3,
                ' n2=9 give sqrt(1+1)≈1.41421, so a diff of 1 gives z≈0.70711.
                tempSS2 = s2 * s2 / n2
                seDiff = System.Math.Sqrt(tempSS1 + tempSS2)
                'compute t
                tvalue = diff / seDiff

            Else 'if not empty, then get values from text boxes
                ' Text is converted to Double implicitly; empty or non-numeric text in any box
                ' raises an exception that the Catch below reports and logs.
                mean1 = txtMean1.Text
                mean2 = txtMean2.Text
                diff = mean1 - mean2
                s1 = txtSD1.Text
                n1 = CInt(txtCases1.Text)
                s2 = txtSD2.Text
                n2 = CInt(txtCases2.Text)
                se1 = ComputeStandardError(s1, n1)
                seDiff = System.Math.Sqrt(s1 * s1 / n1 + s2 * s2 / n2)
                tvalue = diff / seDiff
            End If
            ' This factor times seDiff is the two-tailed .05 critical difference; with
            ' seDiff≈1.41421 it gives about 2.77181.
            tvalue2 = 1.95996398454005
            tfactor = ALPHA_05
            ' Negating both factors gives the critical differences the same sign as the observed
            ' difference, so they can be compared directly.
            If diff < 0 Then
                tfactor = tfactor * -1
                tvalue2 = tvalue2 * -1
            End If
            ' Passing the negative absolute z makes p independent of which mean is larger.
            p = gauss(-Math.Abs(tvalue))
            txtCriticalD1.Text = FormatANumber(6, tfactor * seDiff)
            txtCriticalD2.Text = FormatANumber(6, tvalue2 * seDiff)
            txtZ.Text = FormatANumber(8, tvalue)
            txtProb.Text = FormatANumber(8, p)

        Catch ex As Exception
            ' The message is both shown and written to the log together with the current file
            ' name.
            Dim MyErr As New clsErrorLog
            MessageBox.Show("Error: " & ex.Message, "Process Error")
            MyErr.WriteLogFile(ex.Message & " Hypothesis test, large sample error, file = " & CurrentFile)
        End Try
    End Sub


    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' With all these boxes blank, the next calculation goes back to reading the selected file
    ''' variables.
    ''' </summary>
    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        txtMean1.Text = ""
        txtCases1.Text = ""
        txtSD1.Text = ""

        txtMean2.Text = ""
        txtSD2.Text = ""
        txtCases2.Text = ""

        txtDiff1.Text = ""
        txtDiff2.Text = ""
        txtCriticalD1.Text = ""
        txtCriticalD2.Text = ""
        txtZ.Text = ""
        txtProb.Text = ""
    End Sub

    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        Dim PrtString As String
        Dim MyPrint As New clsPrint

        ' The report is built from the boxes' current text, so it prints blanks if nothing has
        ' been calculated since the last clear.
        PrtString = "Variables: " & cmbVariable1.SelectedItem & ", " & cmbVariable2.SelectedItem & vbCrLf & vbCrLf

        PrtString = PrtString & String.Format("{0,15} {1,15} {2,15} {3,15} {4, 15} {5, 15}", _
                                               "Mean1", txtMean1.Text, "Mean2", txtMean2.Text, "Difference", txtDiff1.Text) _
                                               & vbCrLf
        PrtString = PrtString & String.Format("{0,15} {1,15} {2,15} {3,15} {4, 15} {5, 15}", _
                                                "S.D. 1", txtSD1.Text, "S.D. 2", txtSD2.Text, "Difference", txtDiff2.Text) _
                                                & vbCrLf
        PrtString = PrtString & String.Format("{0,15} {1,15} {2,15} {3,15}", _
                                                "Cases1", txtCases1.Text, "Cases2", txtCases2.Text) _
                                                & vbCrLf & vbCrLf
        PrtString = PrtString & String.Format("{0,25} {1,15} {2,15} {3,15}", _
                                                "Critical D (1-tail, .05):", txtCriticalD1.Text, "Z:", txtZ.Text) _
                                                & vbCrLf
        PrtString = PrtString & String.Format("{0,25} {1,15} {2,15} {3,15}", _
                                                "Critical D (2-tail, .05):", txtCriticalD2.Text, "Prob:", txtProb.Text) _
                                                & vbCrLf

        MyPrint.PrintReport("Hypothesis test, Large Sample, File: " & CurrentFile, PrintDialog1, PrtString)

    End Sub
End Class
