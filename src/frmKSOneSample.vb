''' <summary>
''' Runs a one-sample Kolmogorov-Smirnov or Lilliefors normality test on one variable of the open
''' data file. Loading reads the file header, opens the data and fills the available-variable list,
''' and the select buttons and double-clicks move names between the available and selected lists.
''' Calculate finds the highlighted selected variable, takes the mean and standard deviation either
''' from the typed boxes or from the header's sums, then reads and sorts the values. It fills the
''' shared parallel arrays with each row's empirical and normal cumulative fractions and their
''' differences. ShowResults lists those rows with the largest difference and a critical value, and
''' Print copies the listed rows, so it reports the last Calculate.
''' </summary>
Public Class frmKSOneSample
    Private MyHeader As New clsFileHeader
    Private MyDataset As DataSet
    Private MyDatasetr As DataSet
    Private VarData As VariableData
    ''' <summary>
    ''' MyData is built on MyHeader, so the header must be read before OpenDataFile and any value
    ''' reads.
    ''' </summary>
    Private MyData As New clsFileData(MyHeader)
    Private ProbList As DistributionList()

    Private SelectedVars As Integer()
    Private SelectedVar As Integer
    Private i, j, k, index1, index2 As Integer
    Private n1, n2 As Integer
    ''' <summary>
    ''' These five arrays are sized to the case count by Calculate and run in parallel, so index i
    ''' is always the i-th smallest value after sorting.
    ''' </summary>
    Private deviation() As Double
    Private x() As Double
    Private actualFreq() As Double
    Private mean, sd As Double
    Private expectedCum() As Double
    Private Zs() As Double
    Private criticalD, dMax As Double
    ''' <summary>
    ''' Mean and SD box texts joined as they stood after the last run that estimated them, used to
    ''' tell estimates from typed values.
    ''' </summary>
    Private estimatedText As String


    Private Sub frmKSOneSample_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The file name goes into the title before the empty-file check, so a closed-file title
        ' ends with the separator alone.
        Me.Text = Me.Text + ":   " + CurrentFile

        If CurrentFile = "" Then
            MessageBox.Show("No file is currently open." + vbCrLf + _
            "Double-click background for file-variable list." + vbCrLf + _
            "Use File-Open menu options or Ctrl-O")
            Me.Close()
            Exit Sub
        End If

        ' A nonzero result closes the form before the data file is opened.
        ErrorFlag = MyHeader.ReadHeaderFile(CurrentFile)
        If ErrorFlag <> 0 Then
            MessageBox.Show("Too many cases/variables for this version", "Version Limitation")
            Me.Close()
            Exit Sub
        End If

        MyData.OpenDataFile()

        Call InitListbox()
        'mimic double-click of first list item for single-variable data
        If MyHeader.VariableCount = 1 Then
            ' With a single variable it is moved across and highlighted, so Calculate can run
            ' without any selecting.
            btnSelectOne_Click(sender, e)
            Me.lstSelected.SelectedIndex = 0
        End If
        rbKS.Checked = True
        rbAlpha05.Checked = True

    End Sub
    Private Sub btnSelectOne_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelectOne.Click
        ' Empty text means no available item is highlighted.
        If lstAvailable.Text = "" Then
            Exit Sub
        End If
        lstSelected.Items.Add(lstAvailable.Text)
        ' The variable moved across is highlighted, because Calculate tests the highlighted one.
        lstSelected.SelectedIndex = lstSelected.Items.Count - 1
        lstAvailable.Items.Remove(lstAvailable.Text)
        If lstAvailable.Items.Count > 0 Then
            lstAvailable.SelectedIndex = 0
        End If

    End Sub
    Private Sub btnUnselectOne_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUnselectOne.Click
        If lstSelected.Items.Count = 0 Then Exit Sub
        ' With nothing highlighted, the first selected item is the one moved back.
        If lstSelected.Text = "" Then
            lstSelected.SelectedIndex = 0
        End If
        lstAvailable.Items.Add(lstSelected.Text)
        lstSelected.Items.Remove(lstSelected.Text)
        If lstAvailable.Items.Count > 0 Then
            lstAvailable.SelectedIndex = 0
        End If
        If lstSelected.Items.Count > 0 Then
            lstSelected.SelectedIndex = 0
        End If

    End Sub

    Private Sub lstAvailable_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstAvailable.DoubleClick
        btnSelectOne_Click(sender, e)
    End Sub
    Private Sub lstSelected_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstSelected.DoubleClick
        btnUnselectOne_Click(sender, e)
    End Sub
    Private Sub InitListbox()
        If MyHeader.VariableCount > 0 Then
            Dim i As Integer
            For i = 0 To MyHeader.VariableCount - 1
                ' Names are listed in header order, but Calculate matches them by name, not by
                ' position.
                lstAvailable.Items.Add(MyHeader.VariableInfo(i).Name)
            Next
            lstAvailable.SelectedIndex = 0
        End If
    End Sub


    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub btnCalc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCalc.Click
        Dim cumFraction, alphas As Double
        Dim v, ss As Double
        Dim i As Integer

        Try
            ' If no name matches, as when nothing is selected, SelectedVar keeps its previous
            ' value, which starts at zero.
            For i = 0 To MyHeader.VariableCount - 1
                If MyHeader.VariableInfo(i).Name = Me.lstSelected.Text Then
                    SelectedVar = i
                    Exit For
                End If
            Next

            ' The header's case count sizes every array and sets the step of the empirical
            ' fraction.
            n1 = MyHeader.VariableInfo(SelectedVar).TotalCases

            ' User-typed parameters are used only for Kolmogorov-Smirnov with both boxes filled.
            ' Lilliefors always estimates them from the data. The text is converted to Double
            ' implicitly, so non-numeric input throws into the Catch below. Boxes still holding
            ' the estimates that the last run wrote back count as empty.
            Dim typed As Boolean = rbKS.Checked And txtMean.Text <> "" And txtSD.Text <> "" And txtMean.Text & txtSD.Text <> estimatedText
            If typed Then
                'if user-supplied parameters, use them:
                mean = txtMean.Text
                sd = txtSD.Text
            Else
                ' Estimated mean is the header sum over the case count, for example a sum of 20
                ' over 4 cases gives 5.
                mean = MyHeader.VariableInfo(SelectedVar).Sum / n1
                Me.txtMean.Text = Format(mean, "######.00000")

                v = MyHeader.VariableInfo(SelectedVar).Sum
                ss = MyHeader.VariableInfo(SelectedVar).SS
                ErrorFlag = ComputeStdDev(ss, v, n1, sd, mean)
                Me.txtSD.Text = Format(sd, "######.00000")
            End If

            ReDim deviation(0 To n1 - 1)
            ReDim x(0 To n1 - 1)
            ReDim actualFreq(0 To n1 - 1)
            ReDim expectedCum(0 To n1 - 1)
            ReDim Zs(0 To n1 - 1)

            ' alphas first holds the step 1/n, and is reused below for the significance level.
            alphas = 1 / n1
            For i = 0 To n1 - 1
                x(i) = MyData.ReadOneValue(SelectedVar, i, EXCLUDEMISSINGDATA)
            Next

            ' Ascending order lets each row's rank stand for its cumulative fraction.
            System.Array.Sort(x)

            'Find Max deviation.
            dMax = 0
            cumFraction = 0

            ' Each row's empirical cumulative fraction is (i+1)/n, the top of the step at x(i).
            ' With n = 4 it runs 0.25, 0.50, 0.75, 1.00, and deviation is that fraction minus the
            ' normal CDF of the Z score, or the bottom of the step, i/n, minus it when that is
            ' farther away.
            For i = 0 To n1 - 1
                cumFraction += alphas
                actualFreq(i) = cumFraction
                Zs(i) = (x(i) - mean) / sd
                expectedCum(i) = gauss(Zs(i))
                deviation(i) = actualFreq(i) - expectedCum(i)
                ' With n = 4 at i = 1 the top is 0.50 and the bottom 0.25; if the normal CDF is
                ' 0.40, the top gap is 0.10 and the bottom gap is -0.15, so -0.15 is kept.
                If Math.Abs(actualFreq(i) - alphas - expectedCum(i)) > Math.Abs(deviation(i)) Then deviation(i) = actualFreq(i) - alphas - expectedCum(i)
                ' Using >= means that on ties the later row becomes index2.
                If Math.Abs(deviation(i)) >= dMax Then
                    dMax = Math.Abs(deviation(i))
                    index2 = i
                End If
            Next

            ' From here alphas holds the chosen significance level rather than the step.
            If Me.rbAlpha05.Checked Then
                alphas = 0.05
            Else
                alphas = 0.025
            End If

            ' The chosen test picks which critical-value routine is used, each given the case
            ' count and the level.
            If rbKS.Checked Then
                criticalD = get_critical_ks(n1, alphas)
            Else
                criticalD = get_critical_lilli(n1, alphas)
            End If

            ShowResults()
            ' The box text is read after ShowResults has reformatted it, so the next run compares
            ' against the padded form actually shown.
            If Not typed Then estimatedText = txtMean.Text & txtSD.Text

        Catch ex As Exception
            ' Any failure in the steps above is shown and logged, and the arrays may be left
            ' partly filled.
            Dim log As New clsErrorLog
            MessageBox.Show("Error: " + ex.Message, "Process Error")

            log.WriteLogFile(ex.Message + " KS (one sample) error, file = " + CurrentFile)

        End Try
    End Sub
    Private Sub ShowResults()
        Dim s As String
        Dim i As Integer


        Me.lstResults.Items.Clear()


        For i = 0 To n1 - 1
            s = String.Format("{0, 12} {1, 12} {2, 12} {3, 12} {4, 12}", _
                 Format(x(i), "#.000"), Format(actualFreq(i), "#.0000000"), _
                 Format(Zs(i), "#.0000000"), Format(expectedCum(i), "#.0000000"), _
                 Format(Math.Abs(deviation(i)), "#.0000000"))
            ' dMax was taken from these same absolute deviations, so the exact equality marks the
            ' maximum row and any row tying it.
            If Math.Abs(deviation(i)) = dMax Then
                s += " *"
            End If
            Me.lstResults.Items.Add(s)
        Next
        txtComputedD.Text = String.Format("{0, 10}", Format(dMax, "#.0000000"))
        txtCriticalD.Text = String.Format("{0, 10}", Format(criticalD, "#.0000000"))
        ' Writing the mean and SD back leaves both boxes filled. Calculate remembers estimates
        ' written here, so a later run estimates again for whichever variable it tests.
        txtMean.Text = String.Format("{0, 10}", Format(mean, "#.00000"))
        txtSD.Text = String.Format("{0, 10}", Format(sd, "#.00000"))
    End Sub

    Private Sub rbLilliefors_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbLilliefors.CheckedChanged
        ' Lilliefors estimates both parameters from the data, so the labels say sample rather than
        ' population.
        If rbLilliefors.Checked Then
            Me.lblMean.Text = "Sample mean:"
            Me.lblSD.Text = "Sample standard deviation"
        Else
            Me.lblMean.Text = "Population mean:"
            Me.lblSD.Text = "Population standard deviation"
        End If

    End Sub

    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        Dim PrintObject As New clsPrint
        Dim i As Integer
        Dim outstring As String

        If lstSelected.Items.Count = 0 Then Exit Sub
        outstring = "Variables: "
        ' All names but the last get a trailing comma; after the loop i points to the last item,
        ' and with one item the loop is skipped and i stays 0.
        For i = 0 To Me.lstSelected.Items.Count - 2
            outstring += Me.lstSelected.Items(i).ToString + ", "
        Next
        outstring = outstring + Me.lstSelected.Items(i).ToString + vbCrLf + vbCrLf

        outstring += String.Format("{0,35}{1,12}{2,25}{3,12}", _
            Me.lblMean.Text, Me.txtMean.Text, "Computed D Max.:", Me.txtComputedD.Text) + vbCrLf
        outstring += String.Format("{0,35}{1,12}{2,25}{3,12}", _
            Me.lblSD.Text, Me.txtSD.Text, "Critical D Max.(.05):", Me.txtCriticalD.Text) + vbCrLf + vbCrLf
        outstring += String.Format("{0, 12} {1, 12} {2, 12} {3, 12} {4, 12}", "Values", _
             "P(val <= x)", "Norm. Z", "P(val <= Z)", "Abs. Diff.") + vbCrLf
        ' Rows are read by selecting each one in turn, as many as the last Calculate listed.
        For i = 0 To lstResults.Items.Count - 1
            ' Each row is selected in turn to read it, so the highlight ends on the last row.
            lstResults.SelectedIndex = i
            outstring += lstResults.SelectedItem.ToString + vbCrLf
        Next

        PrintObject.PrintReport("Kolmogorov-Smirnov One Sample test, File: " _
        + CurrentFile, Me.PrintDialog1, outstring)
    End Sub

End Class
