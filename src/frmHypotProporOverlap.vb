''' <summary>
''' Tests whether two proportions measured on the same cases differ, where the two value ranges may
''' overlap, using a variable from the current data file. Load reads the file header and fills the
''' variable list. Calc gets the two counts, their overlap count and the sample size, either from
''' the data within the typed limits or from counts the user types in. It then writes the
''' proportions, Z and a probability back into text boxes. Print builds its report from the current
''' text of those boxes, so it shows whatever the last Calc or Clear left there.
''' </summary>
Public Class frmHypotProporOverlap
    Inherits System.Windows.Forms.Form

    Dim ADFlag As Integer
    Dim RDigits As Integer
    Dim MyHeader As New clsFileHeader
    Dim MyDataTable As New DataTable("Aliases")
    Dim MyDataset As DataSet
    Dim VarData As VariableData
    ''' <summary>
    ''' Built from MyHeader when the form is created, which is before Load reads the header file
    ''' into MyHeader.
    ''' </summary>
    Dim MyData1 As New clsFileData(MyHeader)
    Dim mean, Data1() As Double
    Dim choice As Integer
    Dim n1 As Integer

#Region " Windows Form Designer generated code "

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub
#End Region

    Private Sub frmHypotProporOverlap_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' A nonzero result closes the form before the variable list is filled, so Calc never runs
        ' against a header that failed to read.
        ErrorFlag = MyHeader.ReadHeaderFile(CurrentFile)

        If ErrorFlag <> 0 Then
            MessageBox.Show("Too many cases/variables for this version", "Version Limitation")
            Me.Close()
            Exit Sub
        End If

        InitVariableList(cmbVariable1, MyHeader)

        ' These are the four boxes that the typed-counts branch of Calc reads.
        txtCount1.BackColor = Color.PaleGreen
        txtCount2.BackColor = Color.PaleGreen
        txtN1.BackColor = Color.PaleGreen
        txtOverlapCount.BackColor = Color.PaleGreen

    End Sub

    Private Sub btnCalc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCalc.Click

        Dim Upper1, Upper2, Lower1, Lower2 As Double
        Dim status As Integer
        Dim VarCol1, Count1, Count2, CountOver As Integer
        Dim Propor1, Propor2, PoverAll, Prob, DiffProp, VProp, Ztemp As Double
        Dim N, PoverCtl As Double
        Dim VarN As Integer

        Try

            ' Calc reads the data only when both txtCount1 and txtN1 are empty. Text in either one
            ' selects the typed path, where a non-numeric entry fails in CInt and ends up in the
            ' Catch block.
            If txtCount1.Text.Length = 0 And txtN1.Text.Length = 0 Then

                If txtLower1.Text.Length = 0 Or txtLower2.Text.Length = 0 Or txtUpper1.Text.Length = 0 Or txtUpper2.Text.Length = 0 Then
                    MessageBox.Show("You must enter upper and lower limits", "Input Error")
                    Exit Sub
                End If

                ' These lines right-align the limits to width 10 in their boxes, so Print lines
                ' them up in columns.
                txtLower1.Text = String.Format("{0,10}", txtLower1.Text)
                txtLower2.Text = String.Format("{0,10}", txtLower2.Text)
                txtUpper1.Text = String.Format("{0,10}", txtUpper1.Text)
                txtUpper2.Text = String.Format("{0,10}", txtUpper2.Text)

                Lower1 = CDbl(txtLower1.Text)
                Lower2 = CDbl(txtLower2.Text)
                Upper1 = CDbl(txtUpper1.Text)
                Upper2 = CDbl(txtUpper2.Text)

                status = checkoverlap(Lower1, Lower2, Upper1, Upper2)

                If status = 0 Then
                    MessageBox.Show("Ranges do not overlap.")
                    Exit Sub
                End If

                ' The overlap is shown from the higher lower limit to the lower upper limit,
                ' whichever range starts first.
                txtOverlapLo.Text = String.Format("{0,10}", Math.Max(Lower1, Lower2))
                txtOverlapHi.Text = String.Format("{0,10}", Math.Min(Upper1, Upper2))

                VarCol1 = cmbVariable1.SelectedIndex
                VarN = MyHeader.VariableInfo(VarCol1).TotalCases

                ' Both proportions come from the same variable, so one case total serves as N for
                ' both of them.
                n1 = MyHeader.VariableInfo(VarCol1).TotalCases

                txtN1.Text = String.Format("{0,8}", n1)
                txtN2.Text = String.Format("{0,8}", n1)


                status = MyData1.ReadOverlap(VarCol1, Lower1, Upper1, Lower2, Upper2, Count1, Count2, CountOver)
                ' If ReadOverlap reports failure, Calc stops here and leaves the result boxes
                ' unchanged.
                If status = 1 Then Exit Sub

            Else

                Count1 = CInt(txtCount1.Text)
                Count2 = CInt(txtCount2.Text)
                CountOver = CInt(txtOverlapCount.Text)
                n1 = CInt(txtN1.Text)
            End If

            ' The / operator on two Integers returns a Double, so the proportions keep their
            ' fractional part.
            Propor1 = Count1 / n1
            Propor2 = Count2 / n1
            PoverAll = CountOver / n1

            ' The "#.00000000" format drops the leading zero, so 0.4 is shown as ".40000000".
            txtPropor1.Text = String.Format("{0,10}", Format(Propor1, "#.00000000"))
            txtCount1.Text = String.Format("{0,8}", Count1)

            txtPropor2.Text = String.Format("{0,10}", Format(Propor2, "#.00000000"))
            txtCount2.Text = String.Format("{0,8}", Count2)

            txtOverlapPropor.Text = String.Format("{0,10}", Format(PoverAll, "#.00000000"))
            txtOverlapCount.Text = String.Format("{0,8}", CountOver)

            ' Z test
            DiffProp = Propor1 - Propor2
            ' This is the variance of p1 - p2 when both proportions come from one sample, with the
            ' overlap as the joint proportion. For example, with n = 100 and counts 40, 30 and 10,
            ' p1 = .4, p2 = .3 and the overlap is .1. That gives .24 + .21 + 2 × (.12 - .1) = .49,
            ' then sqrt(.49/100) = .07, so Z = .1/.07 ≈ 1.4286.
            VProp = Propor1 * (1 - Propor1) + Propor2 * (1 - Propor2) + 2 * (Propor1 * Propor2 - PoverAll)
            ' Math.Abs makes sure Sqrt never receives a negative sum.
            VProp = Math.Sqrt(Math.Abs(VProp) / n1)
            Ztemp = DiffProp / VProp

            ' The tail is taken on the side where Z falls: gauss(Z) for a negative Z and 1 -
            ' gauss(Z) otherwise, so the result is one-sided.
            If Ztemp < 0 Then Prob = gauss(Ztemp) Else Prob = 1.0 - gauss(Ztemp)

            txtProb.Text = String.Format("{0,10}", Format(Prob, "#.00000000"))
            txtZ.Text = String.Format("{0,10}", Format(Ztemp, "#.00000000"))

        Catch ex As Exception
            Dim ErFile As New clsErrorLog
            MessageBox.Show("Error: " & ex.Message, "Process Error")

            ErFile.WriteLogFile(ex.Message & " Hypot propor, overlap error, file = " & CurrentFile)
        End Try
    End Sub
    ''' <summary>
    ''' Returns 1 when lo2 falls below hi1, lo1 falls below hi2 and each range has its lower limit
    ''' under its upper one, and 0 otherwise.
    ''' </summary>
    Function checkoverlap(ByVal lo1 As Double, ByVal lo2 As Double, ByVal hi1 As Double, ByVal hi2 As Double) As Integer

        ' The comparisons are strict, so ranges that only touch do not overlap. For example, 1–5
        ' and 5–9 return 0 because 5 < 5 is false.
        If (lo1 < hi1) And (lo2) < hi1 And (lo2 < hi2) And (lo1 < hi2) Then
            Return 1
        Else
            Return 0
        End If
    End Function

    ''' <summary>
    ''' The limit boxes are left as they are. Emptying txtCount1 and txtN1 here means the next Calc
    ''' reads from the data again.
    ''' </summary>
    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click

        txtPropor1.Text = ""
        txtCount1.Text = ""
        txtPropor2.Text = ""
        txtCount2.Text = ""
        txtOverlapLo.Text = ""
        txtOverlapHi.Text = ""
        txtN1.Text = ""
        txtN2.Text = ""
        txtOverlapPropor.Text = ""
        txtOverlapCount.Text = ""
        txtProb.Text = ""
        txtZ.Text = ""

    End Sub

    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        Dim MyPrint As New clsPrint
        Dim PrintString As String

        ' If no variable is selected, SelectedItem is Nothing and ToString raises an error.
        PrintString = "Variable: " & cmbVariable1.SelectedItem.ToString & ControlChars.CrLf & ControlChars.CrLf
        PrintString &= String.Format("{0,25} {1,15} {2,15} {3,15} {4,15}", "Lower Limit", "Upper Limit", "Proportion", "Count", "Sample Size") & ControlChars.CrLf

        PrintString &= String.Format("{0,10}", "Proportion 1")
        PrintString &= String.Format("{0,15} {1,15} {2,15} {3,15} {4,15}", txtLower1.Text, txtUpper1.Text, txtPropor1.Text, txtCount1.Text, txtN1.Text) & ControlChars.CrLf
        PrintString &= String.Format("{0,10}", "Proportion 2")
        PrintString &= String.Format("{0,15} {1,15} {2,15} {3,15} {4,15}", txtLower2.Text, txtUpper2.Text, txtPropor2.Text, txtCount2.Text, txtN2.Text) & ControlChars.CrLf & ControlChars.CrLf

        PrintString &= String.Format("{0,15} {1,15} {2,15} {3,15}", "Z:", txtZ.Text, "Probability: ", txtProb.Text) & ControlChars.CrLf
        MyPrint.PrintReport("Hypothesis test Proportions, Overlapping Proportions, File: " & CurrentFile, PrintDialog1, PrintString)

    End Sub
End Class
