' Tests whether one variable's mean differs from a hypothesized value, using a z or t statistic,
' and reports one- and two-tailed probabilities and confidence limits. On load the form reads the
' current file's header and fills the variable list. It computes the selected variable's mean,
' standard deviation, variance and standard error from the header's sums, and prefills the entry
' boxes. Calculate recomputes these from the file when the SD, mean and DOF boxes are all empty,
' and otherwise uses the typed values. It writes the statistic, probabilities and limits to boxes
' that Print later reads as text.
Option Strict Off
Option Explicit On
Imports System.Data
Imports System.Data.OleDb
Imports Ralvovan.Globals
Public Class frmHypotValue
    Inherits System.Windows.Forms.Form
    Private ADFlag As Integer
    Private RDigits As Integer
    ''' <summary>
    ''' Case count of the selected variable; it is the divisor for the mean in both Load and
    ''' Calculate.
    ''' </summary>
    Private mCases As Integer
    ''' <summary>
    ''' Critical z used for the confidence limits on the Z path, in place of the t value used on the
    ''' t path.
    ''' </summary>
    Private Const SIGMA1 As Double = 1.95996
    Private MyHeader As New clsFileHeader
    Private MyDataTable As New DataTable("Aliases")
    Private MyDataset As DataSet
    Private VarData As Globals.VariableData = New Globals.VariableData
    Private MyData As New clsFileData(MyHeader)
    ''' <summary>
    ''' Set only by Load; Calculate declares a local Mean that shadows it.
    ''' </summary>
    Private mean As Double
    ''' <summary>
    ''' Sized to cases plus missing values and then filled with missing data excluded; the
    ''' statistics here come from the header's Sum and SS instead.
    ''' </summary>
    Private ThisData() As Double
    Private Sub btnCalc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCalc.Click
        Dim i As Integer
        Dim s As Double 'sum of values
        Dim thisSS As Double 'sum of seq squares
        Dim thisvar As Double 'variance
        Dim Mean As Double
        Dim Prob As Double
        Dim mstderror As Double
        Dim thissde As Double
        Dim thisSD As Double 'sample std deviation
        Dim thisCount As Long 'case counter
        Dim thisDigits As Integer 'number of digits
        Dim ton As Double 'ton - hypoth value/ std. Dev
        Dim hypotvalue As Double
        Dim tvalue As Double

        Try
            If txtHypotValue.Text.Length = 0 Then
                MessageBox.Show("You must supply a hypothesized value to test.")
                Exit Sub
            End If
            ' The file is read only when SD, mean and DOF are all empty, as after Clear. Load
            ' fills those boxes, so a first Calculate after loading uses the typed-values branch.
            If txtSD.Text.Length = 0 And txtSampleMean.Text.Length = 0 And txtDOF.Text.Length = 0 Then
                i = cmbVariables.SelectedIndex
                ReDim ThisData(MyHeader.CaseCount(i) + MyHeader.VariableInfo(i).TotalMissing - 1)
                MyData.ReadOneVariable(ThisData, i, EXCLUDEMISSINGDATA)
                mCases = MyHeader.VariableInfo(i).TotalCases
                thisCount = MyHeader.VariableInfo(i).TotalCases
                thissde = Math.Sqrt(thisCount)
                s = MyHeader.VariableInfo(i).Sum
                thisSS = MyHeader.VariableInfo(i).SS
                thisDigits = MyHeader.VariableInfo(i).DigitsRight
                'calculate mean
                Mean = MyHeader.VariableInfo(i).Sum / mCases
                txtSampleMean.Text = FormatANumber(8, Mean)
                ' With SS as the raw sum of squares, N*SS - Sum^2 equals N^2 times the population
                ' variance. Example: values 1, 2, 3 give 3*14 - 36 = 6, so 6/9 is 0.667 for the
                ' population and 6/6 is 1 for the sample.
                thisvar = (thisCount * thisSS - s * s)
                If txtSD.Text = "" Then
                    If rbUseZ.Checked Then 'use population variance
                        thisSD = Math.Sqrt(thisvar / (thisCount * thisCount))
                    Else 'use sample variance
                        thisSD = Math.Sqrt(thisvar / (thisCount * (thisCount - 1)))
                    End If
                Else
                    thisSD = CDbl(txtSD.Text)
                End If
                txtSampleSD.Text = FormatANumber(8, thisSD)
                txtSampleVar.Text = FormatANumber(8, thisSD * thisSD)
                ' Standard error is SD / sqrt(N); thissde holds sqrt(N) at this point.
                mstderror = thisSD / thissde
                txtSampleSE.Text = FormatANumber(8, mstderror)
            Else
                ' Every shaded box is required on this branch because a mixed entry cannot be
                ' resolved from the file.
                If txtHypotValue.Text.Length = 0 Or txtSD.Text.Length = 0 Or txtSampleMean.Text.Length = 0 Or txtDOF.Text.Length = 0 Then
                    MessageBox.Show("You must supply values for shaded parameters.")
                    Exit Sub
                End If
                Mean = CDbl(txtSampleMean.Text)
                ' The box holds the DOF on the t path (N = DOF + 1) and N on the Z path, as the
                ' paths below write it back.
                thisCount = CInt(txtDOF.Text)
                If rbUset.Checked Then thisCount = thisCount + 1
                ' The label is chosen from thisCount after the +1 on the t path, so a typed DOF of
                ' 29 shows "N:".
                If thisCount >= 30 Then
                    lblDOF.Text = "N:  "
                Else
                    lblDOF.Text = "DOF:  "
                End If
                thissde = Math.Sqrt(thisCount)
                thisSD = CDbl(txtSD.Text)
                mstderror = thisSD / thissde
            End If
            If txtHypotValue.Text <> "" Then
                hypotvalue = CDbl(txtHypotValue.Text)
            Else
                hypotvalue = 0
            End If
            ' The statistic is (mean - hypothesis) / standard error. Example: mean 10, hypothesis
            ' 8, SD 4 and N 16 give SE 1 and a statistic of 2.
            ton = (Mean - hypotvalue) / (thisSD / thissde)
            If rbUset.Checked Then
                ' t uses N - 1 degrees of freedom. The critical value is taken at 0.025 to give
                ' two-sided limits.
                Prob = TTest(ton, thisCount - 1)
                tvalue = InverseTTest(0.025, thisCount - 1)
                txtDOF.Text = CStr(thisCount - 1)
                lblDist.Text = "Student's t:"
            Else
                Prob = gauss(ton)
                tvalue = SIGMA1
                txtDOF.Text = CStr(thisCount)
                lblDist.Text = "Z:"
            End If
            txtStudentT.Text = FormatANumber(8, ton)
            ' Whichever of Prob and 1 - Prob is at most 0.5 is reported as the one-tailed value,
            ' and the two-tailed value is double that. Example: 0.977 becomes 0.023 and 0.046.
            If Prob <= 0.5 Then
                txtProb1.Text = FormatANumber(8, Prob)
                txtProb2.Text = FormatANumber(8, Prob * 2.0)
            Else
                txtProb1.Text = FormatANumber(8, 1.0 - Prob)
                txtProb2.Text = FormatANumber(8, (1.0 - Prob) * 2.0)
            End If
            ' Limits are mean ± critical value × SE. With the Z example above, they are 10 ±
            ' 1.95996.
            txtLowerLimit.Text = FormatANumber(8, (Mean - (tvalue * mstderror))) 'confidence limits
            txtUpperLimit.Text = FormatANumber(8, (Mean + (tvalue * mstderror)))
        Catch ex As Exception
            ' Non-numeric box text makes CDbl or CInt throw here; the message is shown and logged
            ' with the current file name.
            Dim mylog As clsErrorLog = New clsErrorLog
            MessageBox.Show("Error: " & ex.Message, "Process Error")
            mylog.WriteLogFile(ex.Message & " Hypothesized value error, file = " & CurrentFile)
        End Try
    End Sub

    ''' <summary>
    ''' Empties every entry and result box but leaves the labels and the radio buttons alone. An
    ''' empty SD, mean and DOF make the next Calculate read from the file.
    ''' </summary>
    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        txtLowerLimit.Text = ""
        txtUpperLimit.Text = ""
        txtProb1.Text = ""
        txtProb2.Text = ""
        txtSD.Text = ""
        txtStudentT.Text = ""
        txtSampleSD.Text = ""
        txtSampleMean.Text = ""
        txtSampleVar.Text = ""
        txtSampleSE.Text = ""
        txtDOF.Text = ""
        txtHypotValue.Text = ""
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

    Private Sub frmHypotValue_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim i As Integer
        Dim thisCount As Integer 'number
        Dim thissde As Double
        Dim s As Double 'sum of variables
        Dim thisvar As Double 'variance
        Dim thisDigits As Integer 'number of decimal places
        Dim thisSS As Double 'sum of squares
        Dim thisSD As Double 'sample std deviation

        Me.Text = Me.Text & ":  " & CurrentFile
        ' With no file, the form stays open with an empty variable list and no values.
        If CurrentFile = "" Then
            MessageBox.Show("No file is currently open. Use File-Open menu options")
            Exit Sub
        End If
        ' A nonzero ErrorFlag from the header read is treated as a size limit, and the form
        ' closes.
        ErrorFlag = MyHeader.ReadHeaderFile(CurrentFile)
        'handle too many cases or variables for this version
        If ErrorFlag <> 0 Then
            MessageBox.Show("Too many cases/variables for this version", "Version Limitation")
            Close()
            Exit Sub
        End If
        InitVariableList(cmbVariables, MyHeader)
        ' PaleGreen marks the four boxes that must be filled when values are typed in.
        rbSDKnown.Checked = True
        txtSD.BackColor = System.Drawing.Color.PaleGreen
        txtSampleMean.BackColor = System.Drawing.Color.PaleGreen
        txtDOF.BackColor = System.Drawing.Color.PaleGreen
        txtHypotValue.BackColor = System.Drawing.Color.PaleGreen

        ' Relies on InitVariableList having selected an item; a SelectedIndex of -1 would fail the
        ' array lookups below.
        i = cmbVariables.SelectedIndex
        ReDim ThisData(MyHeader.CaseCount(i) + MyHeader.VariableInfo(i).TotalMissing - 1)
        MyData.ReadOneVariable(ThisData, i, EXCLUDEMISSINGDATA)
        mCases = MyHeader.VariableInfo(i).TotalCases
        ' More than 20 cases defaults to Z, and 20 or fewer defaults to t.
        If mCases > 20 Then
            rbUseZ.Checked = True
        Else
            rbUset.Checked = True
        End If
        thisCount = MyHeader.VariableInfo(i).TotalCases
        thissde = Math.Sqrt(thisCount)
        s = MyHeader.VariableInfo(i).Sum
        thisSS = MyHeader.VariableInfo(i).SS
        thisDigits = MyHeader.VariableInfo(i).DigitsRight
        'calculate mean
        mean = MyHeader.VariableInfo(i).Sum / mCases
        txtSampleMean.Text = FormatANumber(8, mean)
        thisvar = (thisCount * thisSS - s * s)
        If txtSD.Text = "" Then
            If rbUseZ.Checked Then
                thisSD = Math.Sqrt(thisvar / (thisCount * thisCount))
            Else
                thisSD = Math.Sqrt(thisvar / (thisCount * (thisCount - 1)))
            End If
        Else
            thisSD = CDbl(txtSD.Text)
        End If
        txtSampleSD.Text = FormatANumber(8, thisSD)
        ' Copying the computed SD into the entry box means Calculate treats this as a typed SD
        ' until the boxes are cleared.
        txtSD.Text = FormatANumber(8, thisSD)
        txtSampleVar.Text = FormatANumber(8, thisSD * thisSD)
        'find the standard error
        thissde = thisSD / thissde
        txtSampleSE.Text = FormatANumber(8, thissde)
        ' Stores N - 1 on the t path and N on the Z path, matching how Calculate reads the box
        ' back.
        If rbUset.Checked Then thisCount = thisCount - 1
        txtDOF.Text = CStr(thisCount)
    End Sub

    ''' <summary>
    ''' The report is built only from the current box and label text, so it reflects the last
    ''' Calculate or Load.
    ''' </summary>
    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        Dim ThisReport As String
        Dim myprint As clsPrint = New clsPrint

        ThisReport = "Variable: " & CStr(cmbVariables.SelectedItem) & vbCrLf & vbCrLf
        ThisReport = ThisReport & "Sample data:" & vbCrLf
        ThisReport = ThisReport & String.Format("{0,15} {1,15}", "Mean:", txtSampleMean.Text) & vbCrLf
        ThisReport = ThisReport & String.Format("{0,20} {1,15}", "Sample Std Dev:", txtSampleSD.Text) & vbCrLf
        ThisReport = ThisReport & String.Format("{0,20} {1,15}", "Sample Variance:", txtSampleVar.Text) & vbCrLf
        ThisReport = ThisReport & String.Format("{0,20} {1,15}", "Sample Std Error:", txtSampleSE.Text) & vbCrLf
        ThisReport = ThisReport & vbCrLf & "Probability:" & vbCrLf
        ThisReport = ThisReport & String.Format("{0,20} {1,15}", lblDist.Text, txtStudentT.Text) & vbCrLf
        ThisReport = ThisReport & String.Format("{0,20} {1,15}", lblDOF.Text, txtDOF.Text) & vbCrLf
        ThisReport = ThisReport & String.Format("{0,20} {1,15}", "1-tail", txtProb1.Text) & vbCrLf
        ThisReport = ThisReport & String.Format("{0,20} {1,15}", "2-tail", txtProb2.Text) & vbCrLf
        ThisReport = ThisReport & vbCrLf & "Confidence Interval:" & vbCrLf
        ThisReport = ThisReport & String.Format("{0,20} {1,15}", "Lower Limit:", txtLowerLimit.Text) & vbCrLf
        ThisReport = ThisReport & String.Format("{0,20} {1,15}", "Upper Limit:", txtUpperLimit.Text) & vbCrLf

        myprint.PrintReport("Hypothesized Value, File: " & CurrentFile, PrintDialog1, ThisReport)

    End Sub

    ''' <summary>
    ''' CheckedChanged fires both when this button is checked and when it is unchecked, and each
    ''' time it clears all boxes, the hypothesized value included.
    ''' </summary>
    Private Sub rbSDUnknown_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbSDUnknown.CheckedChanged
        btnClear_Click(sender, e)
    End Sub
End Class
