' Runs a one-sample z test of an observed proportion against a hypothesized one. Load reads the
' current file's header and fills the variable list. Calculate takes the count and sample size
' either from the typed boxes or from the chosen variable's cases that fall between the bounds,
' then derives z and a probability. Print assembles a text report from the form's boxes, and Reset
' clears them.
Option Strict Off
Option Explicit On

Public Class frmHypoValPropor
    Inherits System.Windows.Forms.Form
   
    Dim ADFlag As Integer ' analysis of data indicator
    Dim RDigits As Integer 'number of significant digits for output

    Dim MyHeader As New clsFileHeader
    Dim MyDataTable As New DataTable("Aliases")

    Dim MyDataset As DataSet
    Dim VarData As Ralvovan.Globals.VariableData
    ''' <summary>
    ''' MyData1 is built over the same header object that Load fills, so the raw-data path in
    ''' btnCalc relies on Load having read the header first.
    ''' </summary>
    Dim MyData1 As New clsFileData(MyHeader)
    Dim MyData2 As New clsFileData(MyHeader)
    Private mean As Double
    Private Data1(), Data2() As Double 'arrays for t-test data
    Private choice, n1, n2 As Integer

    Private Sub frmHypoValPropor_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If CurrentFile <> "" Then
            ' Create data set

            ErrorFlag = MyHeader.ReadHeaderFile(CurrentFile)
            ' A nonzero result from ReadHeaderFile closes the form before the variable list is
            ' filled.
            If ErrorFlag <> 0 Then
                MessageBox.Show("Too many cases/variables for this version", _
                    "Version Limitation")
                Me.Close()
                Exit Sub
            End If
            InitVariableList(cmbVariable1, MyHeader)
        End If

        ' Green marks the boxes the user fills in for the typed-count path.
        txtHypotPropor.BackColor = Color.PaleGreen
        txtCount.BackColor = Color.PaleGreen
        txtSampleSize.BackColor = Color.PaleGreen
    End Sub

    Private Sub btnCalc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles btnCalc.Click
        Dim sampleproportion As Double
        Dim count, samplesize As Integer
        Dim upper, lower As Double
        Dim VariableIndex As Integer
        Dim sum, sumsquare As Double
        Dim ztest, probability As Double
        Dim propor As Double 'hypothesized proportion

        Try
            If txtHypotPropor.Text.Length > 0 Then
                propor = CDbl(txtHypotPropor.Text)
                txtHypotPropor.Text = String.Format("{0,15}", txtHypotPropor.Text)
                ' Both 0 and 1 are rejected because either makes propor*(1-propor) zero, and the z
                ' denominator would vanish.
                If propor >= 1 Or propor <= 0 Then
                    Beep()
                    MessageBox.Show("Hypothesized proportion must be between 0 and 1.")
                    Return
                End If
            Else
                Beep()
                MessageBox.Show("You must enter a hypothesized proportion between 0 and 1.")
                Return
            End If
            ' The raw-data path runs only when both boxes are empty. If just one is filled, CInt
            ' on the empty box throws, and the Catch reports it.
            If txtCount.Text.Length = 0 And txtSampleSize.Text.Length = 0 Then
                ' this means compute from raw data
                txtLower1.Text = String.Format("{0,15}", txtLower1.Text)
                txtUpper1.Text = String.Format("{0,15}", txtUpper1.Text)
                lower = CDbl(txtLower1.Text)
                upper = CDbl(txtUpper1.Text)
                ' Equal bounds are rejected as well, not only reversed ones.
                If upper <= lower Then
                    Beep()
                    MessageBox.Show("Lower bound greater than upper bound.")
                    Exit Sub
                End If
                VariableIndex = cmbVariable1.SelectedIndex
                ' The sample size is the variable's total case count from the header, while the
                ' count comes from ReadRange over the chosen bounds.
                samplesize = MyHeader.VariableInfo(VariableIndex).TotalCases

                count = MyData1.ReadRange(count, VariableIndex, _
                           lower, upper)

            Else
                count = CInt(txtCount.Text)
                samplesize = CInt(txtSampleSize.Text)

            End If  'check data location


            Dim tempthing As Double
            Dim propor2 As Double 'actual proportion
            tempthing = propor * (1 - propor) / samplesize
            tempthing = Math.Sqrt(tempthing)
            ' "/" on two Integers yields a Double, so 60 / 100 gives 0.6 rather than truncating to
            ' 0.
            propor2 = count / samplesize
            ' Example: propor 0.5, count 60, size 100 gives sqrt(0.25/100) = 0.05, then z = (0.6 -
            ' 0.5) / 0.05 = 2.0.
            ztest = (propor2 - propor) / tempthing

            ' The sign of z picks the tail. A negative z uses gauss(z) directly, and a positive z
            ' uses 1 - gauss(z).
            If ztest < 0 Then
                probability = gauss(ztest)

            Else
                probability = 1 - gauss(ztest)

            End If
            ' print results
            txtActualPropor.Text = String.Format("{0,15}", FormatANumber(8, propor2))
            ' Writing count and size back into the input boxes means the next click takes the
            ' typed path unless Reset clears them first.
            txtCount.Text = String.Format("{0,15}", FormatANumber(0, count))
            txtSampleSize.Text = String.Format("{0,15}", FormatANumber(0, samplesize))

            txtZ.Text = String.Format("{0,15}", FormatANumber(8, ztest))
            txtProb.Text = String.Format("{0,15}", FormatANumber(8, probability))

        Catch ex As Exception
            ' messagebox the user with the generated error
            Dim X As New clsErrorLog
            MessageBox.Show("Error: " & ex.Message, "Process Error")
            X.WriteLogFile(ex.Message & " Hypothesized value (propor) error, file = " & CurrentFile)

        End Try

    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()

    End Sub


    ''' <summary>
    ''' Clearing count and sample size here is what re-enables the raw-data path on the next
    ''' Calculate.
    ''' </summary>
    Private Sub btnReset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReset.Click
        txtActualPropor.Text = ""
        txtCount.Text = ""
        txtSampleSize.Text = ""
        txtZ.Text = ""
        txtProb.Text = ""
        txtHypotPropor.Text = ""
        txtLower1.Text = ""
        txtUpper1.Text = ""
    End Sub


    Private Sub txtZ_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtZ.TextChanged

    End Sub


    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click

        Dim mychoice, myreport As String
        Dim MyPrint As New clsPrint
        ' With no variable selected, the report shows an empty name instead of failing on Nothing.
        mychoice = "Variable: " & If(cmbVariable1.SelectedItem Is Nothing, "", cmbVariable1.SelectedItem.ToString) & vbCrLf & vbCrLf
        mychoice = mychoice & String.Format("{0,28} {1,15}", "Hypothesized Proportion:", txtHypotPropor.Text) & vbCrLf

        mychoice = mychoice & String.Format("{0,15} {1,15} {2,15} {3,15}", "Lower Limit", txtLower1.Text, "Upper Limit", _
        txtUpper1.Text) & vbCrLf & vbCrLf

        mychoice = mychoice & String.Format("{0,30} {1,15}", "Observed Proportion:", txtActualPropor.Text) & vbCrLf
        mychoice = mychoice & String.Format("{0,30} {1,15}", "Count:", txtCount.Text) & vbCrLf
        mychoice = mychoice & String.Format("{0,30} {1,15}", "Sample Size:", txtSampleSize.Text) & vbCrLf
        mychoice = mychoice & String.Format("{0,30} {1,15}", "Z:", txtZ.Text) & vbCrLf
        mychoice = mychoice & String.Format("{0,30} {1,15}", "Probability:", txtProb.Text) & vbCrLf
        ' do not forget to send the printer dialog to report
        MyPrint.PrintReport("Hypothesized Proportion, File: " & CurrentFile, PrintDialog1, mychoice)
    End Sub
End Class
