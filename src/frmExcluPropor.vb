''' <summary>
''' Tests whether two proportions differ, using a pooled normal z statistic and a one-tailed
''' probability. The proportions come from typed counts and sample sizes, or, when those boxes are
''' blank, from counting the values of one selected variable of the current file that fall in two
''' separate ranges. Load reads the file header and fills the variable list. Calculate derives the
''' proportions, z and probability and writes each into a text box. Print only copies those boxes,
''' so Calculate has to run first for it to show results, and Reset blanks every box.
''' </summary>
Public Class frmExcluPropor

    Dim ADFlag As Integer
    Dim RDigits As Integer
    Dim mCases As Integer
    Dim MyHeader As New clsFileHeader()
    Dim MyDataTable As New DataTable("Aliases")
    Dim MyDataset As DataSet

    'Vars have changed sine QBasic, so here we go
    Dim VarData As Globals.VariableData
    Dim MyData1 As New clsFileData(MyHeader)
    Dim MyData2 As New clsFileData(MyHeader)
    Dim mean As Double
    Dim Data1() As Double
    Dim Data2() As Double
    Dim choice As Integer
    ''' <summary>
    ''' Set in btnCalc_Click and used there as the denominators of both proportions and of the
    ''' pooled variance terms.
    ''' </summary>
    Dim n1 As Integer
    Dim n2 As Integer

    Private Sub frmExcluPropor_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' With no current file the variable list stays empty, so only typed counts and sizes can
        ' be used.
        If CurrentFile <> "" Then
            ErrorFlag = MyHeader.ReadHeaderFile(CurrentFile)
            If ErrorFlag <> 0 Then
                MessageBox.Show("Too many cases/variables for this version", "Version Limitation")
                Me.Close()
                Exit Sub
            End If
            Call Functions.InitVariableList(cmbVariable1, MyHeader)
        End If
        ' These four boxes pick the mode in btnCalc_Click: if any of them holds text, its values
        ' are used instead of counting values in the file.
        txtCount1.BackColor = Color.PaleGreen
        txtCount2.BackColor = Color.PaleGreen
        txtSize1.BackColor = Color.PaleGreen
        txtSize2.BackColor = Color.PaleGreen
    End Sub
    Private Sub btnCalc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCalc.Click
        Try
            Dim StrBuilder As String
            StrBuilder = String.Format("{0,15}{1,15}{2,15}{3,15}", txtLower1.Text, _
                        txtUpper1.Text, txtLower2.Text, txtUpper2.Text)

            Dim qk, pk, proport1, proport2, p As Double
            Dim zk, cum, pooled, t1, t2, denom As Double
            Dim count1, count2 As Integer
            Dim variableChoice1 As Integer
            Dim upperl1, lowerl1, upperl2, lowerl2 As Double

            ' All four count and size boxes must be empty for range mode; one filled box switches
            ' to manual mode, where all four must hold integers.
            If (txtCount2.Text.Length = 0 And txtCount1.Text.Length = 0 _
                     And txtSize1.Text.Length = 0 And txtSize2.Text.Length = 0) Then
                If (txtLower1.Text.Length = 0 And txtUpper1.Text.Length = 0 And txtLower2.Text.Length = 0 _
                                    And txtUpper2.Text.Length = 0) Then
                    MessageBox.Show("You must enter values for upper and lower limits" _
                                        , "Input Error")
                    Exit Sub
                Else
                    lowerl1 = CDbl(txtLower1.Text)
                    upperl1 = CDbl(txtUpper1.Text)
                    lowerl2 = CDbl(txtLower2.Text)
                    upperl2 = CDbl(txtUpper2.Text)

                    ' Each range needs lower < upper, and range 1 must lie wholly below range 2.
                    ' For example, 0–10 with 10–20 is rejected because upperl1 10 >= lowerl2 10.
                    If upperl1 >= lowerl2 Or lowerl1 >= upperl1 Or lowerl2 >= upperl2 Then
                        MessageBox.Show("Ranges cannot overlap." _
                                           , "Input Error")
                        Exit Sub

                    Else
                        variableChoice1 = cmbVariable1.SelectedIndex
                        n1 = MyHeader.VariableInfo(variableChoice1).TotalCases
                        ' Both ranges are taken from the same variable, so both proportions share
                        ' its total case count as denominator.
                        n2 = n1
                        ' The value ReadRange returns becomes the count for range 1; the same call
                        ' is repeated below for range 2.
                        count1 = MyData1.ReadRange(count1, variableChoice1, lowerl1, _
                                upperl1)

                        proport1 = count1 / n1
                        txtPropor1.Text = String.Format("{0,10}", FormatANumber(8, proport1))
                        txtCount1.Text = String.Format("{0,10}", CStr(count1))
                        txtSize1.Text = String.Format("{0,10}", CStr(n1))

                        count2 = MyData1.ReadRange(count2, variableChoice1, lowerl2, _
                                     upperl2)
                        proport2 = count2 / n2
                        txtPropor2.Text = String.Format("{0,10}", FormatANumber(8, proport2))
                        txtCount2.Text = String.Format("{0,10}", CStr(count2))
                        txtSize2.Text = String.Format("{0,10}", CStr(n2))
                    End If
                End If
            Else

                count1 = CInt(txtCount1.Text)
                count2 = CInt(txtCount2.Text)
                n1 = CInt(txtSize1.Text)
                n2 = CInt(txtSize2.Text)
                ' VB's / operator returns a Double here, so an integer count over an integer size
                ' keeps its fraction.
                proport1 = count1 / n1
                proport2 = count2 / n2
                txtPropor1.Text = String.Format("{0,10}", FormatANumber(8, proport1))
                txtPropor2.Text = String.Format("{0,10}", FormatANumber(8, proport2))
            End If

            ' Worked example: counts 30 and 20 out of 100 each give pooled 0.25, qk 0.1, t1 = t2 =
            ' 0.001875, denom ≈ 0.061237 and zk ≈ 1.633.
            pooled = (count1 + count2) / (n1 + n2)
            qk = proport1 - proport2
            t1 = pooled * (1 - pooled) / n1
            t2 = pooled * (1 - pooled) / n2
            denom = Math.Sqrt(t1 + t2)
            zk = qk / denom

            'Py take the probability based on sign of z
            If zk < 0 Then
                ' A negative z uses gauss(zk) directly, and a z of zero or above uses 1 −
                ' gauss(zk), so the probability is taken from the tail on the side of z.
                pk = gauss(zk)
            Else
                pk = 1 - gauss(zk)
            End If

            txtZ.Text = String.Format("{0,12}", FormatANumber(8, zk))
            txtProb.Text = String.Format("{0,12}", FormatANumber(8, pk))
        Catch exp As Exception
            Dim log As New clsErrorLog
            MessageBox.Show("Error: " & exp.Message, "Process Error")
            log.WriteLogFile(exp.Message & " exclusive proportions error, file = " & MyData1.FileName)

        End Try

    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Clearing the count and size boxes returns the next calculation to range mode.
    ''' </summary>
    Private Sub btnReset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReset.Click

        txtPropor1.Text = ""
        txtPropor2.Text = ""
        txtCount1.Text = ""
        txtCount2.Text = ""
        txtSize1.Text = ""
        txtSize2.Text = ""
        txtLower1.Text = ""
        txtLower2.Text = ""
        txtUpper1.Text = ""
        txtUpper2.Text = ""
        txtZ.Text = ""
        txtProb.Text = ""

    End Sub

    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        Dim OutString As String
        Dim PrintRep As New clsPrint
        Try
            ' The report repeats the text of the boxes as displayed, so in manual mode the limit
            ' columns print blank.
            OutString = "Variable: " & cmbVariable1.SelectedItem.ToString & vbCrLf + vbCrLf
            OutString += String.Format("{0,28} {1,15} {2,15} {3,15} {4,15}", "Lower Limit", "Upper Limit", "Proportion", _
                                        "Count", "Sample Size") & vbCrLf
            OutString += String.Format("Proportion 1:{0,15} {1,15} {2,15} {3,15} {4,15}", txtLower1.Text, txtUpper1.Text, _
                         txtPropor1.Text, txtCount1.Text, txtSize1.Text) & vbCrLf

            OutString += String.Format("Proportion 2:{0,15} {1,15} {2,15} {3,15} {4,15}", txtLower2.Text, txtUpper2.Text, _
                            txtPropor2.Text, txtCount2.Text, txtSize2.Text) & vbCrLf + vbCrLf

            OutString += String.Format("{0,15} {1,15} {2,15} {3,15}", "Z:", txtZ.Text, "Probability: ", txtProb.Text) & vbCrLf
            PrintRep.PrintReport("Exclusive Proportions, File: " & CurrentFile, PrintDialog1, OutString)
        Catch exp As Exception
            Dim log As New clsErrorLog
            MessageBox.Show("Error: " & exp.Message, "Process Error")
            log.WriteLogFile(exp.Message & " Exclusive proportions error, file = " & MyData1.FileName)

        End Try

    End Sub

End Class
