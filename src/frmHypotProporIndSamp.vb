' Tests whether two proportions differ. It takes either typed counts and sample sizes, or counts
' the cases of two chosen variables of CurrentFile that fall between typed lower and upper limits.
' Load reads the file header into MyHeader and fills both variable lists; Calc then uses that
' header and MyData1 to count, pools the two proportions, and writes a Z value and probability.
' Print formats whatever the text boxes hold at that moment, and Clear empties them so the next
' Calc counts from the file again.
Imports System.io
Imports System.Math
Public Class frmHypotProporIndSamp
    Inherits System.Windows.Forms.Form

    Dim ADFlag As Integer
    Dim RDigits As Integer
    Dim MyHeader As New clsFileHeader
    Dim MyDataTable As New System.Data.DataTable("Aliases")
    Dim MyDataset As System.Data.DataSet
    Dim VarData As VariableData
    ''' <summary>
    ''' MyData1 and MyData2 are built with MyHeader, which its field initializer creates first; the
    ''' header itself is only filled later, when Load reads the file.
    ''' </summary>
    Dim MyData1 As New clsFileData(MyHeader)
    Dim MyData2 As New clsFileData(MyHeader)
    Dim mean As Double
    Dim Data1() As Double
    Dim Data2() As Double
    Dim choice As Integer
    ''' <summary>
    ''' n1 and n2 keep the sample sizes used by the last Calc.
    ''' </summary>
    Dim n1 As Integer
    Dim n2 As Integer

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

    Private Sub frmHypotProporIndSamp_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Try
            ' A nonzero ErrorFlag closes the form before any variable list is filled.
            ErrorFlag = MyHeader.ReadHeaderFile(CurrentFile)

            If (ErrorFlag <> 0) Then
                MessageBox.Show("Too many cases/variables for this version", "Version Limitation")
                Me.Close()
                Exit Sub
            End If

            ' Recover Variable Names from File Header

            If MyHeader.VariableCount < 2 Then
                MessageBox.Show("The file must have two variables for file input.")
            Else
                InitVariableList(cmbVariable1, MyHeader)
                InitVariableList(cmbVariable2, MyHeader)

                ' The second list starts on the second variable so the two choices differ by
                ' default.
                cmbVariable2.SelectedIndex = 1


            End If

            ' set input cells to calculated
            txtN1.BackColor = Color.PaleGreen
            txtN2.BackColor = Color.PaleGreen
            txtCount1.BackColor = Color.PaleGreen
            txtCount2.BackColor = Color.PaleGreen

        Catch ex As Exception
            ' Any failure during loading is shown and appended to the error log together with
            ' CurrentFile.
            Dim MyErr As New clsErrorLog

            MessageBox.Show("Error: " & ex.Message, "Process Error")
            MyErr.WriteLogFile(ex.Message & " Hypot Proportions (ind. samples) error, file = " & CurrentFile)

        End Try
    End Sub

    Private Sub btnCalc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCalc.Click
        Dim count1, count2 As Integer
        Dim upper1, upper2 As Double
        Dim VarIndex1, VarIndex2 As Integer
        Dim lower1, lower2 As Double
        Dim propor1, propor2 As Double
        Dim meanprop, compoprop As Double
        Dim DeltaProp As Double
        Dim StandardError As Double
        Dim Z, P As Double

        Try

            ' The file is counted only when all four count and size boxes are empty; if any holds
            ' text, the typed path is taken and each of those four boxes must parse with CInt.
            If txtCount1.Text.Length = 0 And txtCount2.Text.Length = 0 And txtN1.Text.Length = 0 And txtN2.Text.Length = 0 Then

                ' If case counts not input, perform counts on variables

                If txtLower1.Text.Length = 0 And txtUpper1.Text.Length = 0 And txtLower2.Text.Length = 0 And txtUpper2.Text.Length = 0 Then
                    ' This warning fires only when all four limits are blank; a partly filled set
                    ' reaches CDbl, which throws on an empty box and lands in the Catch.
                    MessageBox.Show("You must enter values for upper and lower limits", "Input Error")
                    Exit Sub
                End If

                ' first variable

                VarIndex1 = cmbVariable1.SelectedIndex

                ' Padding to ten characters changes only the display; CDbl still parses the value
                ' with its leading spaces.
                txtLower1.Text = (String.Format("{0,10}", txtLower1.Text))
                txtUpper1.Text = (String.Format("{0,10}", txtUpper1.Text))

                lower1 = CDbl(txtLower1.Text)
                upper1 = CDbl(txtUpper1.Text)

                ReDim Data1(MyHeader.CaseCount(VarIndex1) + MyHeader.VariableInfo(VarIndex1).TotalMissing - 1)

                ' count1 is still zero when passed in; the value ReadRange returns is taken as the
                ' count of cases within lower1 and upper1.
                count1 = MyData1.ReadRange(count1, VarIndex1, lower1, upper1)

                ' The proportion's denominator is the variable's TotalCases from the header.
                n1 = MyHeader.VariableInfo(VarIndex1).TotalCases

                ' This division is floating point, so a TotalCases of zero gives NaN or infinity
                ' rather than an exception.
                propor1 = count1 / n1

                txtN1.Text = (String.Format("{0,6}", n1))
                txtCount1.Text = (String.Format("{0,6}", count1))
                ' The "#.00000000" pattern drops the leading zero, so 0.3 shows as .30000000.
                txtPropor1.Text = (String.Format("{0,8}", Format(propor1, "#.00000000")))

                ' second variable

                VarIndex2 = cmbVariable2.SelectedIndex

                txtLower2.Text = (String.Format("{0,10}", txtLower2.Text))
                txtUpper2.Text = (String.Format("{0,10}", txtUpper2.Text))

                lower2 = CDbl(txtLower2.Text)
                upper2 = CDbl(txtUpper2.Text)

                ReDim Data2(MyHeader.CaseCount(VarIndex2) + MyHeader.VariableInfo(VarIndex2).TotalMissing - 1)

                count2 = MyData1.ReadRange(count2, VarIndex2, lower2, upper2)

                n2 = MyHeader.VariableInfo(VarIndex2).TotalCases

                propor2 = count2 / n2

                txtN2.Text = (String.Format("{0,6}", n2))
                txtCount2.Text = (String.Format("{0,6}", count2))
                txtPropor2.Text = (String.Format("{0,8}", Format(propor2, "#.00000000")))

            Else

                ' If case counts are input for each variable
                n1 = CInt(txtN1.Text)
                n2 = CInt(txtN2.Text)
                count1 = CInt(txtCount1.Text)
                count2 = CInt(txtCount2.Text)

                propor1 = count1 / n1
                propor2 = count2 / n2

            End If

            ' Pooled proportion over both samples; counts 30 and 20 from sizes 100 and 100 give
            ' 50/200 = 0.25.
            meanprop = (count1 + count2) / (n1 + n2)

            compoprop = 1 - meanprop
            DeltaProp = propor1 - propor2
            ' With that example, sqrt(0.25*0.75/100 + 0.25*0.75/100) = sqrt(0.00375) ≈ 0.0612, and
            ' Z = (0.30 - 0.20)/0.0612 ≈ 1.63. A pooled proportion of 0 or 1 makes both the error
            ' and the difference zero, so Z is NaN.
            StandardError = Sqrt(meanprop * compoprop / n1 + meanprop * compoprop / n2)
            Z = DeltaProp / StandardError

            ' Negative Z uses gauss(Z) and any other Z uses 1 - gauss(Z); no doubling is applied,
            ' so P is reported as a single tail.
            If Z < 0 Then
                P = gauss(Z)
            Else
                P = 1 - gauss(Z)
            End If

            txtZ.Text = (String.Format("{0,15}", Format(Z, "##.00000000")))
            txtProb.Text = (String.Format("{0,15}", Format(P, "#.00000000")))

        Catch ex As Exception
            Dim MyErr As New clsErrorLog

            MessageBox.Show("Error: " & ex.Message, "Process Error")
            MyErr.WriteLogFile(ex.Message & " Hypot Propor (ind samples) error, file = " & CurrentFile)
        End Try

    End Sub

    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        Dim lstrTextOut As String
        Dim PrintObj As New clsPrint

        ' The report is built from the boxes as they stand, so printing before Calc gives empty
        ' columns.
        lstrTextOut = "Variable: " & Convert.ToString(cmbVariable1.SelectedItem) & vbNewLine & vbNewLine

        ' The 25-wide first heading spans the 10-wide variable name plus the 15-wide lower limit
        ' that follow it on each row, keeping the headings above their values.
        lstrTextOut = lstrTextOut & String.Format("{0,25} {1,15} {2,15} {3,15} {4,15}", "Lower Limit", "Upper Limit", "Proportion", "Count", "Sample Size") & vbNewLine
        lstrTextOut = lstrTextOut & String.Format("{0,10}", Convert.ToString(cmbVariable1.SelectedItem))
        lstrTextOut = lstrTextOut & String.Format("{0,15} {1,15} {2,15} {3,15} {4,15}", txtLower1.Text, txtUpper1.Text, txtPropor1.Text, txtCount1.Text, txtN1.Text) & vbNewLine
        lstrTextOut = lstrTextOut & String.Format("{0,10}", Convert.ToString(cmbVariable2.SelectedItem))
        lstrTextOut = lstrTextOut & String.Format("{0,15} {1,15} {2,15} {3,15} {4,15}", txtLower2.Text, txtUpper2.Text, txtPropor2.Text, txtCount2.Text, txtN2.Text) & vbNewLine & vbNewLine

        lstrTextOut = lstrTextOut & String.Format("{0,15} {1,15} {2,15} {3,15}", "Z:", txtZ.Text, "Probability: ", txtProb.Text) & vbNewLine


        ' The title carries CurrentFile; PrintDialog1 and the assembled text are handed to
        ' clsPrint.
        PrintObj.PrintReport("Hypothesis Tests on Proportions: Independent Samples, File: " & CurrentFile, PrintDialog1, lstrTextOut)


    End Sub

    Private Sub btnClear_Click( _
            ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click

        ' Clearing the count and size boxes sends the next Calc back to counting from the file;
        ' the chosen variables are left as they are.
        txtN1.Text = ""
        txtN2.Text = ""
        txtLower1.Text = ""
        txtUpper1.Text = ""
        txtN1.Text = ""
        txtCount1.Text = ""
        txtPropor1.Text = ""
        txtLower2.Text = ""
        txtUpper2.Text = ""
        txtCount2.Text = ""
        txtPropor2.Text = ""
        txtZ.Text = ""
        txtProb.Text = ""

    End Sub
End Class
