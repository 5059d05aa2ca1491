' Runs a chi-square test of a sample variance against a hypothesized variance and builds a
' confidence interval for the variance. On load the current file's header is read and the variable
' list filled. The Calculate button takes N and the variance either from the selected variable's
' stored sums or from degrees of freedom and a variance typed in, and writes the statistic,
' probabilities and limits to text boxes. Print gathers those boxes into a report, and Clear
' empties them. The confidence level is kept in a field, so Print shows the value from the last
' calculation.
Option Strict Off
Option Explicit On 
Public Class frmHypoVariance
    Inherits System.Windows.Forms.Form
    Dim MyHeader As New clsFileHeader
    Dim VarData As VariableData
    Dim MyData As New clsFileData(MyHeader)
    Dim alo, mean As Double
    Dim ThisData() As Double

    Private Sub btnCalc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCalc.Click
        Dim PV, mean, sum, SD, sampleVar As Double
        Dim N As Integer
        Dim vard As Double
        Dim PV2, chi, C1, C2, stdErr, tsd, tss As Double
        Try
            If (txtHypotValue.Text.Length = 0) Or (txtConfidence.Text.Length = 0) Then
                MessageBox.Show("Hypothesized variance or confidence level missing", "Input Error")
                Exit Sub
            End If
            PV = CDbl(txtHypotValue.Text)
            alo = CDbl(txtConfidence.Text)
            txtHypotValue.Text = String.Format("{0,12}", Format(PV, "#.00000"))
            txtConfidence.Text = String.Format("{0,12}", Format(alo, "#.000"))
            ' Stored data is read only when both of these boxes are empty. A calculation fills
            ' both, so a second click reuses the shown values unless Clear is pressed first.
            If (txtDOF.Text.Length = 0) And (txtSampleVar.Text.Length = 0) Then 'compute variables
                Dim varnum As Integer
                varnum = cmbVariables.SelectedIndex
                ' The upper bound is valid cases plus missing cases minus one, so the array has
                ' one slot for every row of the variable.
                ReDim ThisData(MyHeader.CaseCount(varnum) + MyHeader.VariableInfo(varnum).TotalMissing - 1)

                MyData.ReadOneVariable(ThisData, varnum, EXCLUDEMISSINGDATA)
                N = MyHeader.VariableInfo(varnum).TotalCases
                sum = MyHeader.VariableInfo(varnum).Sum
                mean = sum / N
                tss = MyHeader.VariableInfo(varnum).SS
                ' Computational form of the sample variance, (SS - N*mean^2)/(N-1). For values 2,
                ' 4, 6: N=3, mean=4, SS=56, (56-48)/2 = 4, so SD = 2.
                SD = Math.Sqrt((tss - N * mean * mean) / (N - 1))
                sampleVar = SD * SD
            Else
                ' Degrees of freedom are entered here, so N is rebuilt as DOF+1 for the standard
                ' error and for vard below. The mean is not set on this path and shows as zero.
                N = CInt(txtDOF.Text) + 1
                sampleVar = CDbl(txtSampleVar.Text)
                SD = Math.Sqrt(sampleVar)
            End If
            stdErr = SD / Math.Sqrt(N)
            vard = N - 1
            ' The statistic is (N-1)*s^2/hypothesized variance. For example, N=11, s^2=4 and a
            ' hypothesized variance of 2 give 10*4/2 = 20 on 10 degrees of freedom.
            chi = vard * sampleVar / PV
            PV2 = DoChi(chi, vard)
            tsd = vard * sampleVar
            ' Splits the non-covered area equally between the two tails: a confidence of .95 gives
            ' C1 = .025, so the two quantiles are taken at .975 and .025.
            C1 = (1 - alo) * 0.5
            C2 = DoInverseChi((1 - C1), vard)
            txtChi.Text = String.Format("{0,12}", Format(chi, "###.00000000"))
            ' Writes N-1 back, so a later click that takes the entered-values path rebuilds the
            ' same N.
            txtDOF.Text = String.Format("{0,12}", Format(vard, "#####"))
            txtProb.Text = String.Format("{0,12}", Format(PV2, "###.00000000"))
            txtProb2.Text = String.Format("{0,12}", Format(1 - PV2, "###.00000000"))
            txtUpperLimit.Text = String.Format("{0,12}", Format(tsd / C2, "###.00000000"))
            C2 = DoInverseChi(C1, vard)
            txtLowerLimit.Text = String.Format("{0,12}", Format(tsd / C2, "###.00000000"))
            txtSampleMean.Text = String.Format("{0,12}", Format(mean, "###.00000000"))
            txtSampleSD.Text = String.Format("{0,12}", Format(SD, "###.00000000"))
            txtSampleSE.Text = String.Format("{0,12}", Format(stdErr, "###.00000000"))
            txtSampleVar.Text = String.Format("{0,12}", Format(sampleVar, "###.00000000"))
        Catch ex As Exception
            ' Failed conversions of non-numeric input from CDbl or CInt also arrive here. They are
            ' shown to the user and logged with the current file name.
            Dim MyEventLog As New clsErrorLog
            MessageBox.Show("Error: " & ex.Message, "Process Error")
            MyEventLog.WriteLogFile(ex.Message & " Hypo Variance error, file = " & CurrentFile)
        End Try
    End Sub

    Private Sub frmHypoVariance_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = Me.Text & ":  " & CurrentFile
        If CurrentFile = "" Then
            MessageBox.Show("No file is currently open. Use File-Open menu options")
            Exit Sub
        End If
        ' A True result from ReadHeaderFile marks a header that cannot be handled, and the form
        ' closes without filling the list.
        ErrorFlag = MyHeader.ReadHeaderFile(CurrentFile)
        If ErrorFlag Then
            MessageBox.Show("Too many cases/variables for this version", "Version Limitation")
            Me.Close()
            Exit Sub
        End If
        InitVariableList(cmbVariables, MyHeader)
        ' Default confidence level. The four editable inputs are tinted to set them apart from the
        ' computed boxes.
        txtConfidence.Text = ".95"
        txtConfidence.BackColor = System.Drawing.Color.PaleGreen
        txtDOF.BackColor = System.Drawing.Color.PaleGreen
        txtSampleVar.BackColor = System.Drawing.Color.PaleGreen
        txtHypotValue.BackColor = System.Drawing.Color.PaleGreen
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        Dim line2 As String
        Dim mPrint As New clsPrint
        ' The report text is built only from what the boxes currently hold, so printing before
        ' Calculate gives empty values.
        line2 = "Variable: " & cmbVariables.SelectedItem & vbCrLf & vbCrLf
        line2 = line2 & "Sample data:" & vbCrLf
        line2 = line2 & String.Format("{0,20} {1,15}", "Mean:", txtSampleMean.Text) & vbCrLf
        line2 = line2 & String.Format("{0,20} {1,15}", "Sample Std Dev:", txtSampleSD.Text) & vbCrLf
        line2 = line2 & String.Format("{0,20} {1,15}", "Sample Variance:", txtSampleVar.Text) & vbCrLf
        line2 = line2 & String.Format("{0,20} {1,15}", "Sample Std Error:", txtSampleSE.Text) & vbCrLf
        ' alo is the field set by the last calculation. It stays zero if Calculate has not run
        ' successfully.
        line2 = line2 & vbCrLf & "Probability (alpha = " & alo.ToString & ")" & vbCrLf
        line2 = line2 & String.Format("{0,20} {1,15}", lblDist.Text, txtChi.Text) & vbCrLf
        line2 = line2 & String.Format("{0,20} {1,15}", lblDOF.Text, txtDOF.Text) & vbCrLf
        line2 = line2 & String.Format("{0,20} {1,15}", "Probability", txtProb.Text) & vbCrLf
        line2 = line2 & String.Format("{0,20} {1,15}", "1 - Probability", txtProb2.Text) & vbCrLf
        line2 = line2 & vbCrLf & "Confidence Interval (@.95):" & vbCrLf
        line2 = line2 & String.Format("{0,20} {1,15}", "Lower Limit:", txtLowerLimit.Text) & vbCrLf
        line2 = line2 & String.Format("{0,20} {1,15}", "Upper Limit:", txtUpperLimit.Text) & vbCrLf
        mPrint.PrintReport("Hypothesis test, hypothesized variance, File: " & CurrentFile, PrintDialog1, line2)
    End Sub

    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        ' The confidence box is left as it is. Emptying the DOF and sample variance boxes makes
        ' the next calculation read the selected variable's data again.
        txtChi.Text = ""
        txtProb.Text = ""
        txtProb2.Text = ""
        txtUpperLimit.Text = ""
        txtLowerLimit.Text = ""
        txtSampleMean.Text = ""
        txtSampleSD.Text = ""
        txtSampleSE.Text = ""
        txtSampleVar.Text = ""
        txtHypotValue.Text = ""
        txtDOF.Text = ""

    End Sub
End Class
