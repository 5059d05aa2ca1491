' Compares a chosen variable's observed frequencies with Poisson probabilities for a user-entered
' mean, in Kolmogorov-Smirnov style. Load reads the header of the open file, opens its data and
' lists the variables; the user moves one variable into txtSelected. Calculate reads that
' variable's values, builds cumulative observed proportions and compares them with cumulative
' probabilities from CalcPoisson, keeping the largest absolute gap in dMax. The results are kept
' in form-level arrays that ShowResults reads, and Print copies the rows back out of lstResults,
' so a printout reflects the last Calculate run.
Option Strict Off
Option Explicit On 
Public Class frmNonParmPoisson
    Dim MyHeader As New clsFileHeader
    Dim MyDataset, MyDatasetr As DataSet
    Dim VarData As Globals.VariableData
    ''' <summary>
    ''' MyData is built on MyHeader, so ReadHeaderFile must run before OpenDataFile, as Load does.
    ''' </summary>
    Dim MyData As New clsFileData(MyHeader)
    Dim ProbList() As Globals.DistributionList
    Dim SelectedVars() As Integer
    ''' <summary>
    ''' These counters are form fields, so InitListbox and btnCalc_Click both change the same i.
    ''' </summary>
    Dim SelectedVar, i, j, k As Integer
    Dim index1, index2 As Integer
    Dim n1, n2 As Integer
    Dim deviation() As Double
    Dim x(), observedCum() As Double
    Dim mean, sd As Double
    Dim expectedCum() As Double
    Dim Zs() As Double
    Dim criticalD As Double
    Dim dMax As Double

    Private Sub frmNonParmPoisson_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = Me.Text & ":   " & CurrentFile
        If CurrentFile = "" Then
            MessageBox.Show("No file is currently open." & vbCrLf & "Double-click background for file-variable list." & vbCrLf & "Use File-Open menu options or Ctrl-O")
            Me.Close()
            Exit Sub
        End If

        ' Any nonzero result is reported as a size limit, and the form closes.
        ErrorFlag = MyHeader.ReadHeaderFile(CurrentFile)
        If ErrorFlag <> 0 Then
            Call MessageBox.Show("Too many cases/variables for this version", "Version Limitation")
            Me.Close()
            Return
        End If

        Call MyData.OpenDataFile()
        Call Me.InitListbox()
        ' With only one variable, it is moved to the selection without user action.
        If MyHeader.VariableCount = 1 Then
            Call btnSelectOne_Click(sender, e)
        End If
        rbAlpha05.Checked = True
    End Sub

    Private Sub btnSelectOne_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelectOne.Click
        If lstAvailable.Text = "" Then Return
        ' The earlier choice goes back to the list, so only one variable is selected at a time.
        If txtSelected.Text <> "" Then
            lstAvailable.Items.Add(txtSelected.Text)
        End If
        txtSelected.Text = lstAvailable.Text
        lstAvailable.Items.Remove(lstAvailable.Text)
        If lstAvailable.Items.Count > 0 Then lstAvailable.SelectedIndex = 0
    End Sub
    Private Sub btnUnselectOne_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUnselectOne.Click
        lstAvailable.Items.Add(txtSelected.Text)
        txtSelected.Text = ""
        If lstAvailable.Items.Count > 0 Then lstAvailable.SelectedIndex = 0
    End Sub
    Private Sub lstAvailable_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstAvailable.DoubleClick
        Call btnSelectOne_Click(sender, e)
    End Sub

    Private Sub InitListbox()
        If MyHeader.VariableCount > 0 Then
            For i = 0 To MyHeader.VariableCount - 1
                lstAvailable.Items.Add((MyHeader.VariableInfo(i).Name))
            Next
            lstAvailable.SelectedIndex = 0
        End If
    End Sub
    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub btnCalc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCalc.Click
        Dim x1, X2, alpha, dCalc As Double
        Dim maxind As Integer
        Dim t1, t2, t3, cum, scum As Double
        Dim holdPrev As Double

        Try
            ' If no name matches, SelectedVar keeps its earlier value, which is 0 on first use.
            For i = 0 To MyHeader.VariableCount - 1
                If MyHeader.VariableInfo(i).Name = txtSelected.Text Then
                    SelectedVar = i
                    Exit For
                End If
            Next

            n1 = MyHeader.VariableInfo(SelectedVar).TotalCases
            ' CalcPoisson fills ProbList. Rows 0 to n1-1 are read below, so ProbList(i) is paired
            ' with the value in row i.
            ReDim ProbList(n1)
            If txtMean.Text.Length = 0 Then
                MessageBox.Show("You must enter a value for E(X)", "Processing Error")
                Return
            End If
            mean = CDbl(txtMean.Text)
            ' A Poisson variance equals its mean, so for example a mean of 4 gives an sd of 2.
            sd = Math.Sqrt(mean)
            txtSD.Text = (Format(sd, "#.000000"))

            ReDim deviation(n1 - 1)
            ReDim x(n1 - 1), observedCum(n1 - 1), expectedCum(n1 - 1), Zs(n1 - 1)
            Dim obsp As Double = 1 / n1
            For i = 0 To n1 - 1
                x(i) = MyData.ReadOneValue(SelectedVar, i, EXCLUDEMISSINGDATA)
            Next

            dMax = 0
            ReDim expectedCum(MyHeader.VariableInfo(SelectedVar).Sum)  'The greatest integer < (or =) Sum of values assigned

            maxind = CalcPoisson(mean, ProbList) 'ProbList() now contains the Poisson probabilities  for X = 0 to maxind

            Dim total As Double = MyHeader.VariableInfo(SelectedVar).Sum
            ' Each row holds the frequency of event count i. For example, frequencies 2, 3 and 5
            ' give a total of 10, so the observed cumulative values are 0.2, 0.5 and 1.0.
            obsp = 1 / total    'We now work with this  unit of per-event cumulative frequency

            For i = 0 To n1 - 1

                ' cum is local and starts at 0, so each Calculate restarts the running sum.
                cum = cum + obsp * x(i)
                observedCum(i) = cum
                deviation(i) = observedCum(i) - ProbList(i).CumProb
                ' With >=, a tie moves index2 to the later row.
                If Math.Abs(deviation(i)) >= dMax Then
                    dMax = Math.Abs(deviation(i))
                    index2 = i
                End If
            Next i


            ' The other option uses an alpha of 0.025.
            If rbAlpha05.Checked Then
                alpha = 0.05
            Else : alpha = 0.025
            End If

            ' The sum of the frequencies, rounded to an integer by CInt, serves as the sample size
            ' for the critical value.
            criticalD = (get_critical_ks(CInt(total), alpha))
            ShowResults()
        Catch ex As Exception
            Dim elog As New clsErrorLog
            Call MessageBox.Show("Error: " & ex.Message, "Process Error")
            Call elog.WriteLogFile(ex.Message & " Nonpar Poisson error, file = " & CurrentFile)
        End Try
    End Sub
    Private Sub ShowResults()
        Dim info As String
        Dim i As Integer
        lstResults.Items.Clear()


        For i = 0 To n1 - 1
            info = String.Format("{0, 5} {1, 12} {2, 12} {3, 12} {4, 12} {5, 12}", _
                Format(i, "#####0"), Format(x(i), "#.0000000"), Format(observedCum(i), "#.0000000"), _
                Format(ProbList(i).Prob, "#.0000000"), _
                Format(ProbList(i).CumProb, "#.0000000"), _
                Format(Math.Abs(deviation(i)), "#.0000000"))

            ' Every row whose gap equals dMax exactly is starred, so ties are all marked.
            If Math.Abs(deviation(i)) = dMax Then info = info & " *"
            lstResults.Items.Add(info)
        Next

        ' Widths and decimal places match the column layout of the header line built in
        ' btnPrint_Click.
        txtComputedD.Text = String.Format("{0, 10}", Format(dMax, "#.0000000"))
        txtCriticalD.Text = String.Format("{0, 10}", Format(criticalD, "#.00000"))
        ' The mean is written back padded to five decimals, and the next Calculate reads this text
        ' again through CDbl.
        txtMean.Text = String.Format("{0, 10}", Format(mean, "#.00000"))
        txtSD.Text = String.Format("{0, 10}", Format(sd, "#.00000"))

    End Sub

    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        Dim PrintText As String
        Dim Printer As clsPrint
        Dim i As Integer
        Printer = New clsPrint

        PrintText = "Variables: "
        PrintText = PrintText & txtSelected.Text & vbCrLf & vbCrLf
        ' Labels and values are taken from the form's controls, so they show what the last
        ' Calculate displayed.
        PrintText = PrintText & String.Format("{0,35}{1,12}{2,25}{3,12}", lblMean.Text, txtMean.Text, "Computed D Max.:", txtComputedD.Text) & vbCrLf
        PrintText = PrintText & String.Format("{0,35}{1,12}{2,25}{3,12}", lblSD.Text, txtSD.Text, "Critical D Max.(.05):", txtCriticalD.Text) & vbCrLf & vbCrLf
        PrintText = PrintText & String.Format("{0, 5} {1, 12} {2, 12} {3, 12} {4, 12} {5, 12}", "Event", "Ob. Freq.", "Obs. Cum. P", "Poisson P", "Pois Cum. P", "Abs. Diff.") & vbCrLf

        For i = 0 To lstResults.Items.Count - 1
            ' The printed rows are read back from lstResults, as many as the last Calculate
            ' listed. This also changes the list selection.
            lstResults.SelectedIndex = i
            PrintText = PrintText & lstResults.SelectedItem.ToString & vbCrLf
        Next

        ' The report text, title and PrintDialog1 are passed to clsPrint together.
        Call Printer.PrintReport("Poisson One Sample test, File: " & CurrentFile, PrintDialog1, PrintText)
        Return
    End Sub

End Class
