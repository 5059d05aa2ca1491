''' <summary>
''' Runs van der Waerden's normal-scores test on columns of the currently open data file. Loading
''' reads the shared header, opens the data through MyData, which is built on that same header, and
''' fills the available list with the header's variable names. The move buttons and double-clicks
''' shuttle names between the available and selected lists. Calc maps the selected names back to
''' header indexes, pools and ranks all their values, and turns ranks into normal scores. It then
''' shows the chi-square, its probability, a CD statistic and each variable's mean score, which
''' Print later reads back together with NumVar.
''' </summary>
Public Class frmNormalScores

    Dim MyHeader As New clsFileHeader
    Dim VarData As New VariableData

    ''' <summary>
    ''' Constructed with MyHeader so the data reader works from the header that Load fills;
    ''' ReadHeaderFile runs before OpenDataFile for that reason.
    ''' </summary>
    Dim MyData As New clsFileData(MyHeader)

    ''' <summary>
    ''' Set by each Calc run to the number of selected variables; Print uses it as the number of
    ''' rows in lstConover, and it stays 0 until Calc has run.
    ''' </summary>
    Dim NumVar As Integer
    Dim SelectedVars() As Integer
    ''' <summary>
    ''' z and zSum are reallocated by ReDim in every Calc run, so they start at zero each time; z
    ''' holds one score per pooled value and zSum one running total per selected variable.
    ''' </summary>
    Dim z() As Double, zSum() As Double, zMean() As Double

    Private Sub frmNormalScores_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' ************************************************************************
        ' Load variable names from the header and data from the file.
        ' ************************************************************************
        Text = Text & ":   " & CurrentFile
        ' With no open file the form closes before any header or data is read.
        If CurrentFile = "" Then
            MessageBox.Show("No file is currently open." & Chr(13) & Chr(10) & _
                            "Double-click background for file-variable list." & Chr(13) & Chr(10) & _
                            "Use File-Open menu options or Ctrl-O")
            Close()
            Exit Sub
        End If

        '  ... read in the header data first.
        ErrorFlag = MyHeader.ReadHeaderFile(CurrentFile)
        ' Any nonzero code from ReadHeaderFile is reported as a size limit, and the form closes
        ' before the data file is opened.
        If ErrorFlag <> 0 Then
            MessageBox.Show("Too many cases/variables for this version", "Version Limitation")
            Me.Close()
            Exit Sub
        End If

        MyData.OpenDataFile()

        InitListbox()

        ' *** for two-variable data, make auto selection for user
        If MyHeader.VariableCount = 2 Then
            btnSelectAll_Click(sender, e)
            lstSelected.SelectedIndex = 0
        End If
    End Sub

    Private Sub btnSelectAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelectAll.Click
        ' ************************************************************************
        ' Copy entire independent available list into the selected listbox.
        ' ************************************************************************
        Dim listindex As Integer
        For listindex = 0 To lstAvailable.Items.Count - 1
            lstSelected.Items.Add(lstAvailable.Items(listindex))
        Next listindex
        lstAvailable.Items.Clear()
    End Sub

    Private Sub btnSelectOne_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelectOne.Click
        ' ************************************************************************
        ' Copy currently selected variable from available list into selected listbox.
        ' ************************************************************************
        If lstAvailable.Text = "" Then Exit Sub
        ' The highlighted name is added first, then Remove deletes the first list item with that
        ' same text; selecting index 0 again keeps a current item so repeated clicks keep moving
        ' names.
        lstSelected.Items.Add(lstAvailable.Text)
        lstAvailable.Items.Remove(lstAvailable.Text)
        If lstAvailable.Items.Count > 0 Then lstAvailable.SelectedIndex = 0
    End Sub

    Private Sub btnUnselecteAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUnselecteAll.Click
        ' ************************************************************************
        ' Copy entire selected variable list into the available listbox.
        ' ************************************************************************
        Dim listindex As Integer
        For listindex = 0 To lstSelected.Items.Count - 1
            lstAvailable.Items.Add(lstSelected.Items(listindex))
        Next listindex
        lstSelected.Items.Clear()
        If lstAvailable.Items.Count > 0 Then lstAvailable.SelectedIndex = 0
    End Sub

    Private Sub btnUnselectOne_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUnselectOne.Click
        ' ************************************************************************
        ' Copy currently selected variable from the selected list into the available
        ' listbox.
        ' ************************************************************************
        If lstSelected.Text = "" Then Exit Sub
        ' The same move in reverse; afterwards the highlight goes to the first available item, not
        ' to the selected list.
        lstAvailable.Items.Add(lstSelected.Text)
        lstSelected.Items.Remove(lstSelected.Text)
        If lstAvailable.Items.Count > 0 Then lstAvailable.SelectedIndex = 0
    End Sub

    Private Sub lstAvailable_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstAvailable.DoubleClick
        ' ************************************************************************
        ' Move current available variable into the selected listbox.
        ' ************************************************************************
        btnSelectOne_Click(sender, e)
    End Sub

    Private Sub lstSelected_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstSelected.DoubleClick
        ' ************************************************************************
        ' Move current selected variable into the available listbox.
        ' ************************************************************************
        btnUnselectOne_Click(sender, e)
    End Sub

    Private Sub InitListbox()
        ' ************************************************************************
        ' Initialize the available list box variable names from the header.
        ' ************************************************************************
        Dim VariableIndex As Integer
        If MyHeader.VariableCount > 0 Then
            For VariableIndex = 0 To MyHeader.VariableCount - 1
                ' Names go in header index order; Calc maps each selected name back to its index
                ' through GetVariableIndex.
                lstAvailable.Items.Add(MyHeader.VariableInfo(VariableIndex).Name)
            Next VariableIndex
            lstAvailable.SelectedIndex = 0      'Preselect the first variable.
        End If
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub btnCalc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCalc.Click
        ' *************************************************************************
        ' Compute van der Waerden's normal-scores test
        ' *************************************************************************
        Dim i As Integer, k As Integer, n As Integer, iSum As Integer
        Dim i1 As Integer, i2 As Integer
        Dim Y(,) As Double
        Dim zAll() As Double, R(,) As Double, f As Double, CD As Double
        Dim vdWChi As Double, betweenSS As Double, zMean As Double, NumLevels As Double
        Dim Dat(,) As Double, VariArray() As Integer
        Dim Variance As Double, Prob1 As Double, tAlpha As Double, tProb As Double

        Try
            ' *************************************************************************
            '  Error checking.
            ' *************************************************************************
            NumVar = lstSelected.Items.Count
            If NumVar < 2 Then
                MessageBox.Show("You must select at least two variables.", "Input Error")
                Exit Sub
            End If

            ' ReDim gives an upper bound of NumVar, one slot more than the loop fills; each
            ' selected name becomes its header index, which ReadOneValue and the result rows need.
            ReDim VariArray(NumVar)
            For i1 = 0 To NumVar - 1
                VariArray(i1) = MyHeader.GetVariableIndex(lstSelected.Items.Item(i1).ToString)
            Next 'i1

            ' n is the case count of the first selected variable. Every selected variable must
            ' have exactly that many cases, or the test stops.
            n = MyHeader.VariableInfo(VariArray(0)).TotalCases
            For i1 = 0 To NumVar - 1
                iSum = MyHeader.VariableInfo(VariArray(i1)).TotalCases
                If iSum <> n Then
                    MessageBox.Show("Variables must have equal cases.", "Input Error")
                    Exit Sub
                End If
            Next i1
            ReDim Dat(NumVar, n), Y(NumVar, n)
            ReDim zAll(n * NumVar - 1), R(n * NumVar - 1, 2), z(n * NumVar - 1), zSum(NumVar)
            k = 0
            For i1 = 0 To NumVar - 1
                For i2 = 0 To n - 1
                    Dat(i1, i2) = MyData.ReadOneValue(VariArray(i1), i2, EXCLUDEMISSINGDATA)
                    ' Values are pooled variable by variable: with n = 4, the third case of the
                    ' second variable (i1 = 1, i2 = 2) lands at zAll(6).
                    zAll(i2 + i1 * n) = Dat(i1, i2)
                Next i2
            Next i1

            ' After sorting, column 0 of R holds the pooled values in ascending order; DoRank gets
            ' that array and the pooled count, and the code below reads column 1 as each row's
            ' rank and writes its score into column 2.
            Array.Sort(zAll)
            For i1 = 0 To (n * NumVar - 1)
                R(i1, 0) = zAll(i1)
            Next i1

            DoRank(R, n * NumVar)

            ' compute and store the normal scores.
            NumLevels = n * NumVar + 1


            For i1 = 0 To (n * NumVar - 1)
                ' f = rank / (N + 1) keeps each fraction inside (0, 1) for ranks 1 to N; with N =
                ' 9, rank 5 gives 0.5 and uses NormalDev directly, while rank 7 gives 0.7 and has
                ' NormalDev(0.5) subtracted.
                f = R(i1, 1) / NumLevels

                If f > 0.5 Then
                    z(i1) = NormalDev(f) - NormalDev(0.5)
                Else
                    z(i1) = NormalDev(f)
                End If
                R(i1, 2) = z(i1)

                ' The local zMean first sums the squared scores; divided by N - 1 this becomes
                ' Variance, and the same variable is reused below as each variable's mean.
                zMean = zMean + z(i1) * z(i1)
            Next i1
            Variance = zMean / (n * NumVar - 1)

            ' compute the sums
            For i1 = 0 To NumVar - 1      ' one for each treatment
                For i2 = 0 To n - 1        ' replicate of given treatment
                    For i = 0 To (NumVar * n - 1)
                        ' Each original value is matched by equality against the sorted values,
                        ' and GoTo leaves the search at the first match, so tied values all
                        ' receive the score of the first row holding that value; a value in rows 4
                        ' and 5 adds R(4, 2) each time.
                        If Dat(i1, i2) = R(i, 0) Then
                            zSum(i1) = zSum(i1) + R(i, 2)
                            GoTo NextTreatment
                        End If
                    Next i
NextTreatment:
                Next i2
            Next i1
            ' now compute each treatment mean away from sample mean
            vdWChi = 0.0
            betweenSS = 0.0
            For i1 = 0 To NumVar - 1
                zMean = zSum(i1) / n
                ' betweenSS accumulates n times each squared variable mean. Dividing it by Variance
                ' gives the chi-square, tested with NumVar - 1 degrees of freedom.
                betweenSS = betweenSS + n * zMean * zMean
            Next i1
            ' NumLevels now holds the pooled count N itself, not N + 1, for the degrees of freedom
            ' and the CD formula.
            NumLevels = NumVar * n
            vdWChi = betweenSS / Variance
            Prob1 = DoChi(vdWChi, NumVar - 1)

            ' compute CD statistic.
            iSum = CInt(NumLevels) - NumVar
            ' With 3 variables the tail area passed to InverseTTest is 0.05 / 3 / 2, about
            ' 0.00833, and the returned critical value replaces tAlpha.
            tAlpha = 0.05 / NumVar / 2              ' 2-tailed test, actually Bonferroni.
            tAlpha = InverseTTest(tAlpha, iSum)
            tProb = TTest(tAlpha, iSum)
            ' CD scales the critical t by the variance, adjusted by (N - 1 - chi-square) / (N -
            ' number of variables), and by 1/n + 1/n; with n = 5 that last term is 0.4.
            CD = tAlpha * System.Math.Sqrt(Variance * ((NumLevels - 1 - vdWChi) / _
                   (NumLevels - NumVar)) * (1 / n + 1 / n))

            ' Each statistic gets eight decimals and is right-aligned in 12 characters; Print
            ' copies these texts as they are.
            txtK.Text = String.Format("{0,12}", Format(vdWChi, "###.00000000"))
            txtVariance.Text = String.Format("{0,12}", Format(Variance, "###.00000000"))
            txtProb1.Text = String.Format("{0,12}", Format(Prob1, "###.00000000"))
            txtCD.Text = String.Format("{0,12}", Format(CD, "###.00000000"))
            lstConover.Items.Clear()
            For i1 = 0 To NumVar - 1
                ' One row per selected variable in selection order: the name left-aligned in 20
                ' characters, then that variable's mean normal score zSum / n.
                lstConover.Items.Add(String.Format("{0,-20} {1,10}", MyHeader.VariableInfo(VariArray(i1)).Name, Format(zSum(i1) / n, "###.00000000")))
            Next i1
            Exit Sub
        Catch ex As Exception
            ' Any exception in the calculation, including a failed read, is shown and logged with
            ' the current file name, and the form stays open.
            Dim MyError As New clsErrorLog
            MessageBox.Show("Error: " & ex.Message, "Process Error")
            ' Write the error message to a logfile.
            MyError.WriteLogFile(ex.Message & " Normal scores error, file = " & _
                CurrentFile)
            Exit Sub
        End Try
    End Sub


    Private Function SetVariableIndexes() As Integer
        ' *************************************************************************
        ' Read each selected variable and store the index of the variable into an
        ' array.
        ' *************************************************************************
        Dim i As Integer, j As Integer, VarName As String

        ' Each selected name is matched by a linear search over the header; the first variable
        ' with that exact name wins and its index goes into SelectedVars at the same position, so
        ' SelectedVars must already hold at least as many entries as the selected list.
        For i = 0 To lstSelected.Items.Count - 1
            VarName = lstSelected.Items.Item(i).ToString
            For j = 0 To MyHeader.VariableCount - 1
                If MyHeader.VariableInfo(j).Name = VarName Then
                    SelectedVars(i) = j
                    Exit For
                End If
            Next j
        Next i

    End Function

    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        ' *************************************************************************
        ' Send the output to the printer or the screen if no printer is available.
        ' *************************************************************************
        Dim AllText As String, i As Integer
        Dim MyPrint As New clsPrint

        If lstSelected.Items.Count = 0 Then Exit Sub
        '  Create text for printing.
        AllText = "Variables: "
        ' The loop stops one short of the last item; on exit i equals Count - 1 (0 for a single
        ' item), so the last name is appended without a trailing comma, giving "A, B, C" for three
        ' items.
        For i = 0 To lstSelected.Items.Count - 2
            AllText = AllText & lstSelected.Items.Item(i).ToString & ", "
        Next i
        AllText = AllText & lstSelected.Items.Item(i).ToString & Chr(13) & Chr(10) & Chr(13) & Chr(10)

        ' The statistics come from the text boxes filled by the last Calc run.
        AllText = AllText & String.Format("{0,25} {1,12}", "vdW Chi-square:", txtK.Text) & Chr(13) & Chr(10)
        AllText = AllText & String.Format("{0,25} {1,12}", "Variance:", txtVariance.Text) & Chr(13) & Chr(10)
        AllText = AllText & String.Format("{0,25} {1,12}", "Probability (1-tail):", txtProb1.Text) & Chr(13) & Chr(10)
        AllText = AllText & String.Format("{0,25} {1,12}", "CD statistic (alpha = .05):", txtCD.Text) & Chr(13) & Chr(10) & Chr(13) & Chr(10)

        AllText = AllText & String.Format("{0,-20} {1,10}", "Variable", "Mean of Normal Scores") & Chr(13) & Chr(10)
        ' NumVar and lstConover come from the same Calc run, so the loop reads exactly the rows it
        ' added; before any Calc NumVar is 0 and no rows are printed.
        For i = 0 To NumVar - 1
            AllText = AllText & lstConover.Items.Item(i).ToString & Chr(13) & Chr(10)
        Next i

        MyPrint.PrintReport("van der Waerden Normal Scores, File: " & CurrentFile, PrintDialog1, AllText)

    End Sub
End Class
