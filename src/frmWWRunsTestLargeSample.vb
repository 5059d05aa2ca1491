Option Explicit On 

'Implement Wald and Wolfowitz Runs test for two sample
'  case.  Algorithm from Conover, PRactical Nonparametrci statistics,
'  second ed., John Wiley and Sons, 1980.
'  This is an implementatino for trhe large sample case, which gives
'  an approximate result (where the eact result is not practical or
'  recorded in tables).  
'  This test (use in setst with two samples   to see if there is a shift
'  in loocation between the samples).  If there is a shift in location,
' the number of runs will be small. 
' Note::::  this is the technique of Bradley I have been using also
'  This techiqeu combines the two samoles to get ranks and codes
'  each cases as coming from sample 1 or sample 2.  Doesn't appear that
'  the technique concers itself with the actual num bers, after the ranking
'  process. 
Public Class frmWWRunsTestLargeSample
    Private MyHeader As New clsFileHeader
    Private MyDataTable As New DataTable("Aliases")
    Private MyDataset As DataSet
    Private VarData As New VariableData
    Private MyData As New clsFileData(MyHeader)
    Private mean As Double
    Private x() As Double

    Private Sub frmWWRunsTestLargeSample_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text &= CurrentFile

        If CurrentFile = "" Then
            MessageBox.Show("No file is currently open. Use File-Open menu options")
            Exit Sub
        End If
        ErrorFlag = MyHeader.ReadHeaderFile(CurrentFile)
        If ErrorFlag Then
            MessageBox.Show("Too many cases/variables for this version", "Version Limitation")
            Close()
            Exit Sub
        End If
        InitVariableList(cmbVariables, MyHeader)
        ' This assumes the list has at least one variable. An empty list throws here.
        cmbVariables.SelectedIndex = 0
        rbMean.Checked = True
        lblManual.Visible = False
        txtManual.Visible = False
    End Sub

    Private Sub btnCalc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCalc.Click
        Dim Z, DoubleN1N2, Sd, mu, MinVal, maxValue, center As Double        'Statitiscs computed
        Dim r, n1, n2, n As Integer          'Counts: total, 1st, ans 2nd sample
        Dim pval As Double
        Dim flag As Integer
        Try
            'This does not actually use the numbers.  They come into the system
            '  (in different variables) and then the input variables are ranked.
            'The ranks are coded according to whether they come from variable 1
            '  or var 2.  The runs are then based on the 1, 2 in the rank list
            ' The actual number is irrrelavent, eventually.  

            MyHeader.FileName = CurrentFile
            MyData.OpenDataFile()
            Dim x As Double

            n = MyHeader.VariableInfo(cmbVariables.SelectedIndex).TotalCases
            MinVal = MyHeader.VariableInfo(cmbVariables.SelectedIndex).MinValue
            maxValue = MyHeader.VariableInfo(cmbVariables.SelectedIndex).MaxValue
            'Compute the mean, depending on the radio buttin selection.
            '  you can select to use the sample mean, or to put in you own
            If rbMean.Checked Then
                center = MyHeader.VariableInfo(cmbVariables.SelectedIndex).Sum / MyHeader.VariableInfo(cmbVariables.SelectedIndex).TotalCases
            Else
                ' The text is converted implicitly, so a non-numeric entry throws. The counts then
                ' stay at zero.
                center = txtManual.Text        'User input selection
            End If
            'display in the text box. 
            txtMean.Text = String.Format("{0, 12}", Format(center, "######.00000"))

            'Start the test, with ranks....
            'First, set up some starting condetoins. 
            ' r = # of runs
            ' runs I initialized at a very small #. 
            ' n1 is the number of cases in sample (variable) 1, n2 in sample 2

            Dim runs1 As Double
            ' The marker starts at a tiny value that should match neither MinVal nor maxValue, so the
            ' first value read opens a run. After that it holds MinVal or maxValue only as a label for
            ' which side of the centre the last run was on, so the two must differ for runs to be
            ' told apart.
            runs1 = 1.0E-308        'very small #
            r = 0
            Dim I As Integer
            For I = 0 To n - 1
                x = MyData.ReadOneValue(cmbVariables.SelectedIndex, I, EXCLUDEMISSINGDATA)
                'Test to see if a new run....
                If ((x < center) And (runs1 <> MinVal)) Then        'If value is less than the center (say the mean)
                    ' and if the new val is <> the last val, increment the # of runs
                    r += 1
                    runs1 = MinVal
                End If        'if run is   > maxValue and if this location <> prevoius run point, increment runs by 1
                ' A value equal to the centre counts as above, as it does in n2 below.
                If ((x >= center) And (runs1 <> maxValue)) Then
                    r += 1
                    runs1 = maxValue
                End If

                'Increment the total count of values less than the mean, 
                '  and the total count (so far) of vals > the mean. 
                If x < center Then
                    n1 += 1        'count vals less than the mean
                Else
                    ' n1 counts values strictly below the centre and n2 counts the rest, so n1 +
                    ' n2 always equals n.
                    n2 += 1        'count vals >= mean
                End If
            Next

        Catch ex As Exception
            Dim MyErr As New clsErrorLog
            MessageBox.Show("Error: " & ex.Message, "Process Error")
            MyErr.WriteLogFile(ex.Message & " WW (large sample) Runs test error, file = " & CurrentFile)
        Finally
            ' The data file is closed whether or not the read loop failed.
            MyData.CloseData()
        End Try

        Dim Val1 As String = ""
        Dim Val2 As String = ""
        ' 2 * n1 * n2 is worked out in Integer before it is stored, so n1 * n2 above about 1.07
        ' billion overflows and lands in the handler below.
        Try
            'Compute the statistics. 
            '  
            DoubleN1N2 = 2 * n1 * n2

            'Compte the mean and std dev. 
            mu = (DoubleN1N2 / (n1 + n2)) + 1
            Sd = DoubleN1N2 * (DoubleN1N2 - n1 - n2)
            ' With n1 = 10 and n2 = 10, mu = 200 / 20 + 1 = 11 and the variance is 200 * 180 /
            ' (400 * 19) = 4.7368, so Sd = 2.1764. Seven runs then give Z = (7 - 11) / 2.1764 =
            ' -1.838.
            Sd /= ((n1 + n2) ^ 2) * (n1 + n2 - 1)
            Sd = Math.Sqrt(Sd)
            Z = (r - mu) / Sd

            pval = gauss(Z)
            ' flag is set only after the statistics succeed. If anything before it throws, the
            ' display falls back to the raw MinVal and maxValue values instead of the alias names.
            flag = 1
            ' Val1 is always the alias of the smaller value, which lines up with n1 counting the
            ' values below the centre. The two aliases are read by position; without both the
            ' numbers are shown.
            If MyHeader.VariableInfo(cmbVariables.SelectedIndex).AliasCount < 2 Then
                flag = 0
            ElseIf (MinVal = MyHeader.VariableInfo(cmbVariables.SelectedIndex).ThisAlias(0).Value) Then
                Val1 = MyHeader.VariableInfo(cmbVariables.SelectedIndex).ThisAlias(0).Name
                Val2 = MyHeader.VariableInfo(cmbVariables.SelectedIndex).ThisAlias(1).Name
            Else
                Val1 = MyHeader.VariableInfo(cmbVariables.SelectedIndex).ThisAlias(1).Name
                Val2 = MyHeader.VariableInfo(cmbVariables.SelectedIndex).ThisAlias(0).Name
            End If
        Catch ex As Exception
            Dim MyErr As New clsErrorLog
            MessageBox.Show("Error: " & ex.Message, "Process Error")
            MyErr.WriteLogFile(ex.Message & " WW (large sample) Runs (alias) test error, file = " & CurrentFile)
        End Try

        '******************************************************************
        'Set the displays..
        txtRuns.Text = String.Format("{0,9}", Format(r, "######"))

        If flag = 1 Then
            txtVal1.Text = String.Format("{0,12}", Val1)
            txtVal2.Text = String.Format("{0,12}", Val2)
        Else
            ' A "#" format turns zero into an empty string, so zero is written out explicitly.
            If MinVal = 0 Then
                txtVal1.Text = String.Format("{0,10}", "0")
            Else
                txtVal1.Text = String.Format("{0,10}", Format(MinVal, "######"))
            End If
            If maxValue = 0 Then
                txtVal2.Text = String.Format("{0,10}", "0")
            Else
                txtVal2.Text = String.Format("{0,10}", Format(maxValue, "######"))
            End If
        End If
        txtRuns.Text = String.Format("{0, 20}", r)

        'Set the values that have the alias
        '   and Have to put the leading zeros in now...
        txtCount1.Text = String.Format("{0,12}", Format(n1, "#####"))
        txtCount2.Text = String.Format("{0,12}", Format(n2, "#####"))

        '   And the leading zeros mess thins up again!!!!
        txtMean.Text = String.Format("{0, 20}", Format(mu, "#.00000000"))

        txtSD.Text = String.Format("{0, 20}", Format(Sd, "#.00000000"))
        txtZ.Text = String.Format("{0, 20}", Format(Z, "#.00000000"))
        txtProb.Text = String.Format("{0, 20}", Format(pval, "#.00000000"))

    End Sub

    Private Sub rbManual_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbManual.CheckedChanged
        If rbManual.Checked Then
            lblManual.Visible = True
            txtManual.Visible = True
        End If
    End Sub

    Private Sub rbMean_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbMean.CheckedChanged
        lblManual.Visible = False
        txtManual.Visible = False
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        Dim MyPrint As New clsPrint       'print object
        Dim rpt As String                        'Report string info
        rpt = "Variable: "                      'add variable name
        rpt &= cmbVariables.Items(cmbVariables.SelectedIndex).ToString & vbCrLf & vbCrLf
        'Create and print string
        rpt &= String.Format("{0,35}{1,9}{2,20}{3,9}", "Value 1:", txtVal1.Text, "Count for Value 1:", txtCount1.Text) & vbCrLf
        ' The print layout copies the text boxes as they stand, so Calculate must be run first or
        ' the report shows empty fields.
        rpt &= String.Format("{0,35}{1,9}{2,20}{3,9}", "Value 2:", txtVal2.Text, "Count for Value 2:", txtCount2.Text) & vbCrLf & vbCrLf
        rpt &= String.Format("{0,35}{1,12}", "Actual number of runs:", txtRuns.Text) & vbCrLf
        rpt &= String.Format("{0,35}{1,12}", "mean:", txtMean.Text) & vbCrLf
        rpt &= String.Format("{0,35}{1,12}", "Standard Deviation:", txtSD.Text) & vbCrLf
        rpt &= String.Format("{0,35}{1,12}", "Z:", txtZ.Text) & vbCrLf
        rpt &= String.Format("{0,35}{1,12}", "Probability (1-tail):", txtProb.Text) & vbCrLf

        MyPrint.PrintReport("Wald-Wolfowitz Runs test (large sample), File: " & CurrentFile, PrintDialog1, rpt)

    End Sub
End Class
