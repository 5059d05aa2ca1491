' Runs a Friedman rank test on three or more variables of the open data file, treating each case
' index as a block and each selected variable as a treatment. Loading reads the file header, opens
' the data and fills the available list with variable names. The select and unselect buttons move
' names between the two lists, and the calculation reads back the selected list's order. The
' calculation ranks values within each block, sums ranks per variable, applies a tie correction
' and shows the chi-square statistic with its probability. Printing reuses the text boxes, so it
' reports whatever the last calculation left there.
Option Strict On
Public Class frmFriedman

    Dim MyHeader As New clsFileHeader
    Dim MyDataset As DataSet
    Dim MyDatasetr As DataSet
    Dim VarData As Globals.VariableData
    ''' <summary>
    ''' Built from MyHeader, so it reads the same file whose header the load step fills.
    ''' </summary>
    Dim MyData As New clsFileData(MyHeader)
    Dim ProbList() As Globals.DistributionList
    Dim SelectedVars() As Integer
    Dim x1() As Double
    Dim x2() As Double
    Dim r1() As Double
    Dim r2() As Double
    Dim combo(,) As Double
    Dim friedmanStat As Double
    Dim raw() As Double
    Dim sum1 As Double, sum2 As Double, temp As Double


    Private Sub frmFriedman_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.Text = Me.Text & ":   " & CurrentFile

        ' Checked after the caption is set, so an empty name leaves only the plain caption before
        ' the form closes.
        If CurrentFile = "" Then
            MessageBox.Show("No file is currently open." & ControlChars.CrLf & _
            "Double-click background for file-variable list." & ControlChars.CrLf & _
            "Use File-Open menu options or Ctrl-O")
            Close()
            Exit Sub
        End If

        'Read file header
        ErrorFlag = MyHeader.ReadHeaderFile(CurrentFile)

        ' show version limitations before more system resources used
        If ErrorFlag <> 0 Then
            MessageBox.Show("Too many cases/variables for this version", _
            "Version Limitation")
            Close()
            Exit Sub
        End If
        'get data. MDI main sets up data structure
        MyData.OpenDataFile()

        'initiate list box
        InitListbox()

        ' With one variable it is moved to the selected list at once, though the calculation still
        ' needs at least three.
        If MyHeader.VariableCount = 1 Then
            btnSelectAll_Click_1(sender, e)
            lstSelected.SelectedIndex = 0
        End If

    End Sub

    Private Sub btnSelectAll_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelectAll.Click
        Dim i As Integer
        For i = 0 To lstAvailable.Items.Count - 1
            lstSelected.Items.Add(lstAvailable.Items(i))
        Next
        lstAvailable.Items.Clear()
    End Sub

    Private Sub btnSelectOne_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelectOne.Click
        If lstAvailable.Text = "" Then Exit Sub
        lstSelected.Items.Add(lstAvailable.Text)
        lstAvailable.Items.Remove(lstAvailable.Text)
        If lstAvailable.Items.Count > 0 Then lstAvailable.SelectedIndex = 0
    End Sub

    Private Sub btnUnselecteAll_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUnselecteAll.Click
        Dim i As Integer
        For i = 0 To lstSelected.Items.Count - 1
            lstAvailable.Items.Add(lstSelected.Items(i))
        Next
        lstSelected.Items.Clear()
        If lstAvailable.Items.Count > 0 Then lstAvailable.SelectedIndex = 0
    End Sub

    Private Sub btnUnselectOne_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUnselectOne.Click
        If lstSelected.Items.Count = 0 Then Exit Sub
        ' With nothing highlighted, the first selected name is the one moved back.
        If lstSelected.Text = "" Then lstSelected.SelectedIndex = 0
        lstAvailable.Items.Add(lstSelected.Text)
        lstSelected.Items.Remove(lstSelected.Text)
        If lstAvailable.Items.Count > 0 Then lstAvailable.SelectedIndex = 0
        If lstSelected.Items.Count > 0 Then lstSelected.SelectedIndex = 0
    End Sub

    Private Sub lstAvailable_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstAvailable.DoubleClick
        btnSelectOne_Click(sender, e)
    End Sub

    Private Sub lstSelected_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstSelected.DoubleClick
        btnUnselectOne_Click(sender, e)
    End Sub
    Private Sub InitListbox()
        ' Put the variable names into the listbox
        Dim i As Integer
        If MyHeader.VariableCount <= 0 Then Exit Sub
        For i = 0 To MyHeader.VariableCount - 1
            lstAvailable.Items.Add(MyHeader.VariableInfo(i).Name)
        Next
        lstAvailable.SelectedIndex = 0
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Close()
    End Sub

    ''' <summary>
    ''' Maps each selected name, in list order, to the first header index with that name, so
    ''' SelectedVars(i) matches the i-th entry of lstSelected; the returned value is never set or
    ''' read.
    ''' </summary>
    Private Function SetVariableIndexes(ByVal NumVar As Integer) As Integer
        Dim i As Integer, j As Integer, iVar As String

        ReDim SelectedVars(0 To NumVar)

        For i = 0 To lstSelected.Items.Count - 1
            iVar = lstSelected.Items.Item(i).ToString
            For j = 0 To MyHeader.VariableCount - 1
                If MyHeader.VariableInfo(j).Name = iVar Then
                    SelectedVars(i) = j
                    Exit For
                End If
            Next
        Next
    End Function

    Private Sub btnCalc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCalc.Click
        Dim chiProb As Double, DOF As Integer, NumVar As Integer, i As Integer, j As Integer, N As Integer, ps(,) As Double
        Dim f As Double, SumCases As Integer, Ntemp As Integer, mean As Double, sdev As Double, bias As Integer
        Dim SumR As Double, sumr2 As Double, temp As Double, OneTail As Double, Chi2 As Double, cf As Double
        Dim k As Integer
        Dim casearr() As Integer, corder() As Integer, tempArr(,) As Double
        Dim tValue As Double
        Dim SumSqu As Double, rankedCount As Double, sumrank() As Double, SumTies As Double
        Dim meanRank() As Double, sum1 As Double, sum2 As Double

        Try
            NumVar = lstSelected.Items.Count
            ' The test needs at least three treatments, since k - 1 is the degrees of freedom.
            If NumVar < 3 Then
                MessageBox.Show("You must select at least three variables.", _
                             "Input Error")
                Exit Sub
            End If

            SetVariableIndexes(NumVar)
            ReDim casearr(0 To NumVar)
            For i = 0 To NumVar - 1
                casearr(i) = MyHeader.VariableInfo(SelectedVars(i)).TotalCases
                ' Any variable under five cases stops the run before arrays are sized.
                If casearr(i) < 5 Then
                    ErrorFlag = 1
                    MessageBox.Show("Each variable must have at least 5 cases.", _
                   "Input Error")
                    Exit Sub
                End If
                SumCases = SumCases + casearr(i)
            Next

            ReDim raw(0 To NumVar - 1)
            ' Every array uses the first variable's case count as the number of blocks, so all
            ' variables are read for that many cases.
            ReDim tempArr(0 To NumVar - 1, 0 To casearr(0) - 1)
            ReDim sumrank(0 To NumVar - 1)
            ReDim combo(0 To NumVar - 1, 0 To casearr(0) - 1)
            ReDim ps(0 To NumVar - 1, 0 To 1)
            ReDim meanRank(0 To NumVar - 1)
            For i = 0 To NumVar - 1
                For j = 0 To casearr(0) - 1
                    combo(i, j) = MyData.ReadOneValue(SelectedVars(i), j, EXCLUDEMISSINGDATA)
                Next
            Next
            For i = 0 To casearr(0) - 1
                For j = 0 To NumVar - 1
                    ' One block's values across the variables, sorted so ps(j, 0) holds the j-th
                    ' smallest value.
                    raw(j) = combo(j, i)
                Next
                Array.Sort(raw)
                For j = 0 To NumVar - 1
                    ps(j, 0) = raw(j)
                Next
                ' After DoRank, ps(j, 1) is read as the rank of ps(j, 0); tied values are expected
                ' to share a mid-rank, e.g. 4, 7, 7 giving 1, 2.5, 2.5.
                DoRank(ps, NumVar)
                For j = 0 To NumVar - 1
                    ' The squared gaps between a group of t tied values' mid-rank and the plain
                    ' ranks it replaces add up to t(t^2 - 1)/12, so this sums t^3 - t per group.
                    SumTies = SumTies + 12 * (ps(j, 1) - j - 1) ^ 2
                    For k = 0 To NumVar - 1
                        ' Each sorted value's rank goes back to every variable holding that value
                        ' in this block, so tied variables get the same rank.
                        If ps(j, 0) = combo(k, i) Then tempArr(k, i) = CSng(ps(j, 1))
                    Next
                Next
            Next
            For i = 0 To NumVar - 1
                For j = 0 To casearr(0) - 1
                    sumrank(i) = sumrank(i) + CSng(tempArr(i, j))
                Next
                ' meanRank and sum1 are filled here but not shown or used in the statistic.
                meanRank(i) = sumrank(i) / casearr(0)
                ' Without missing values sum2 equals n * k * (k + 1) / 2, e.g. 5 * 3 * 4 / 2 = 30
                ' for five blocks and three variables.
                sum2 = sum2 + sumrank(i)
                sum1 = sum1 + meanRank(i)
            Next

            ' Total count of ranks, n * k, used to turn sum2 into the same mean term as 3n(k + 1)
            ' in the usual formula.
            rankedCount = casearr(0) * NumVar
            For i = 0 To NumVar - 1
                SumSqu = SumSqu + (sumrank(i) * sumrank(i))
            Next
            ' Worked example: with 5 cases, 3 variables and rank sums 8, 10 and 12, 12 / (3 * 4) *
            ' (308 / 5 - 900 / 15) = 61.6 - 60 = 1.6.
            friedmanStat = 12 / (NumVar * (NumVar + 1)) * (SumSqu / casearr(0) - ((sum2 * sum2) / rankedCount))

            temp = 0
            ' The tie correction is 1 - sum(t^3 - t) / (n * k * (k^2 - 1)). For example, one tied
            ' pair gives 8 - 2 = 6, then 1 - 6 / (5 * 3 * 8) = 0.95, so 1.6 becomes 1.6842.
            If SumTies <> 0 Then
                ' With no ties SumTies is zero and this division is skipped, so the uncorrected
                ' statistic stands.
                temp = 1.0 - (SumTies / (casearr(0) * NumVar * (NumVar * NumVar - 1)))
                friedmanStat = friedmanStat / temp
            End If


            ' The degrees of freedom passed are k - 1, e.g. 2 for three variables, matching what
            ' txtDOF shows.
            chiProb = DoChi(friedmanStat, NumVar - 1)

            txtN.Text = String.Format("{0,8}", casearr(0))
            txtDOF.Text = String.Format("{0,8}", NumVar - 1)
            ' The statistic is right-aligned in a 15-character field with eight decimal places.
            txtChi.Text = String.Format("{0,15}", Format(friedmanStat, "##.00000000"))
            txtProb.Text = String.Format("{0,15}", Format(chiProb, "##.00000000"))

        Catch exc As Exception
            ' A failure shows the message and writes it with the file name to the error log; the
            ' result boxes keep their previous text.
            Dim Logit As New clsErrorLog
            MessageBox.Show("Error: " & exc.Message, "Process Error")
            Logit.WriteLogFile(exc.Message & " Friedman test error, file = " & CurrentFile)
        End Try

    End Sub

    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        Dim Prt As New clsPrint, i As Integer, Preview As String
        Preview = "Friedman Test on variables: "
        ' Adds every name but the last with a trailing comma; after the loop i equals Count - 1,
        ' e.g. 2 for three names, so the last name goes on without one.
        For i = 0 To lstSelected.Items.Count - 2
            Preview = Preview & lstSelected.Items.Item(i).ToString & ", "
        Next
        If lstSelected.Items.Count > 0 Then Preview = Preview & lstSelected.Items.Item(i).ToString
        Preview = Preview & vbCrLf & vbCrLf

        ' Each report line has two label and value pairs padded to 30 and 15 characters, copied
        ' from the result text boxes.
        Preview = Preview & String.Format("{0,30}{1,15}{2,30}{3,15}", _
        "Cases (blocks):", txtN.Text, "Chi-Square Statistic:", txtChi.Text) & vbCrLf

        Preview = Preview & String.Format("{0,30}{1,15}{2,30}{3,15}", _
        "DOF:", txtDOF.Text, "Probability (1-tail):", txtProb.Text) & vbCrLf

        Prt.PrintReport("Friendman Test, File: " & CurrentFile, PrintDialog1, Preview)
    End Sub
End Class
