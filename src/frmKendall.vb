' Computes Kendall's coefficient of concordance W for three or more chosen variables of the open
' data file, with its chi-square statistic and probability. Loading reads the file header, opens
' the data and lists every variable name. The select and unselect handlers move names between the
' available and selected list boxes. The calculate handler turns the selected names into header
' indexes through SetVariableIndexes, reads the values, ranks the variables within each case and
' derives W from how far their rank sums spread. Print reads the three result text boxes back, so
' it reports whatever the last calculation left in them.
Option Explicit On
Imports System.Math
Imports System.Double
Imports System.Data

Public Class frmKendall

    Private MyHeader As New clsFileHeader
    Private MyDataset As DataSet
    Private MyDatasetr As DataSet
    Private VarData As VariableData
    ''' <summary>
    ''' Built on MyHeader, so it relies on the header that Load reads before OpenDataFile is called.
    ''' </summary>
    Private MyData As New clsFileData(MyHeader)
    Private ProbList() As DistributionList
    Private SelectedVars() As Integer
    ''' <summary>
    ''' combo and raw are sized by the calculate handler. That handler declares its own local x1,
    ''' which hides this field.
    ''' </summary>
    Private x1(), x2(), r1(), r2() As Double, combo(,) As Double
    Private rank As Double, raw() As Double, sum1 As Double, sum2 As Double
    Private temp As Double

    Private Sub frmKendall_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' The file name is added to the title before the empty-name check, so it happens even when
        ' the form then closes.
        Me.Text = Me.Text & ":   " & CurrentFile

        If CurrentFile = "" Then
            MessageBox.Show("No file is currently open." & vbCrLf & _
                "Double-click background for file-variable list." & vbCrLf & _
                "Use File-Open menu options or Ctrl-O")
            Me.Close()
            Exit Sub
        End If

        ErrorFlag = MyHeader.ReadHeaderFile(CurrentFile)

        If ErrorFlag <> 0 Then
            MessageBox.Show("Too many cases/variables for this version", "Version Limitation")
            Me.Close()
            Exit Sub
        End If

        MyData.OpenDataFile()

        InitListbox()

        ' A single variable is moved straight to the selected list, but the calculation still
        ' refuses fewer than three.
        If MyHeader.VariableCount = 1 Then
            btnSelectAll_Click_1(sender, e)
            lstSelected.SelectedIndex = 0
        End If

    End Sub

    Private Sub btnSelectAll_Click_1(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles btnSelectAll.Click
        Dim count As Integer

        For count = 0 To lstAvailable.Items.Count - 1
            lstSelected.Items.Add(lstAvailable.Items(count))
        Next
        lstAvailable.Items.Clear()

    End Sub

    Private Sub btnSelectOne_Click(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles btnSelectOne.Click

        If lstAvailable.Text = "" Then Exit Sub
        lstSelected.Items.Add(lstAvailable.Text)
        ' Remove by text drops the first entry with that text, which is the highlighted one unless
        ' names repeat.
        lstAvailable.Items.Remove(lstAvailable.Text)
        If lstAvailable.Items.Count > 0 Then lstAvailable.SelectedIndex = 0

    End Sub

    Private Sub btnUnselecteAll_Click_1(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles btnUnselecteAll.Click
        Dim count As Integer

        For count = 0 To lstSelected.Items.Count - 1
            lstAvailable.Items.Add(lstSelected.Items(count))
        Next
        lstSelected.Items.Clear()
        If lstAvailable.Items.Count > 0 Then lstAvailable.SelectedIndex = 0

    End Sub

    Private Sub btnUnselectOne_Click(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles btnUnselectOne.Click

        If lstSelected.Items.Count = 0 Then Exit Sub

        ' When nothing is highlighted, the first selected entry is the one moved back.
        If lstSelected.Text = "" Then
            lstSelected.SelectedIndex = 0
        End If

        lstAvailable.Items.Add(lstSelected.Text)
        lstSelected.Items.Remove(lstSelected.Text)
        If lstAvailable.Items.Count > 0 Then lstAvailable.SelectedIndex = 0
        If lstSelected.Items.Count > 0 Then lstSelected.SelectedIndex = 0

    End Sub

    Private Sub lstAvailable_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles lstAvailable.DoubleClick

        btnSelectOne_Click(sender, e)

    End Sub

    Private Sub lstSelected_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles lstSelected.DoubleClick

        btnUnselectOne_Click(sender, e)

    End Sub

    Private Sub InitListbox()
        Dim count As Integer

        If MyHeader.VariableCount <= 0 Then Exit Sub

        For count = 0 To MyHeader.VariableCount - 1
            lstAvailable.Items.Add(MyHeader.VariableInfo(count).Name)
        Next
        lstAvailable.SelectedIndex = 0

    End Sub

    Private Sub btnClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles btnClose.Click

        Me.Close()

    End Sub

    Private Function SetVariableIndexes(ByVal NumVar As Integer) As Integer
        Dim SelIndex As Integer
        Dim count1 As Integer
        Dim SelName As String

        ' ReDim with NumVar gives NumVar + 1 slots. Slot i receives the header index of the i-th
        ' selected name. A name with no match leaves its slot at 0.
        ReDim SelectedVars(NumVar)

        For count1 = 0 To lstSelected.Items.Count - 1
            SelName = lstSelected.Items(count1).ToString & ""
            For SelIndex = 0 To MyHeader.VariableCount - 1
                If MyHeader.VariableInfo(SelIndex).Name = SelName Then
                    SelectedVars(count1) = SelIndex
                    Exit For
                End If
            Next
        Next
    End Function

    Private Sub btnCalc_Click(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles btnCalc.Click
        Dim v, casecount, errflag, dim1, sum As Integer
        Dim kt, Rho, nn, tm, denom, den1, tie As Double
        Dim m, n, i, j, xx As Integer
        Dim caseCounts() As Integer

        Try

            v = lstSelected.Items.Count
            If v < 3 Then
                MessageBox.Show("You must select at least three variables.", "Input Error")
                Exit Sub
            End If
            ReDim caseCounts(v)

            SetVariableIndexes(v)

            For i = 0 To v - 1
                caseCounts(i) = MyHeader.VariableInfo(SelectedVars(i)).TotalCases
                If caseCounts(i) < 5 Then
                    errflag = 1
                    MessageBox.Show("Each variable must have at least 5 cases.", "Input Error")
                    Exit Sub
                End If
                ' Every count is compared with the first variable's, so all must match it exactly.
                If caseCounts(i) <> caseCounts(0) Then
                    errflag = 1
                    MessageBox.Show("All selected variables must have the same number of cases.", "Input Error")
                    Exit Sub
                End If
                sum += caseCounts(i)
            Next

            ReDim raw(v - 1)
            Dim xp(v - 1, caseCounts(0) - 1) As Double
            Dim x1(v - 1) As Double
            ReDim combo(v - 1, caseCounts(0) - 1)
            Dim x(v - 1, 1) As Double
            Dim r(v - 1) As Double
            Dim sj, avgsj, sd, sumsq, varw, Chi As Double

            For i = 0 To v - 1
                For j = 0 To caseCounts(i) - 1
                    ' combo is laid out as (variable, case), one row of values per variable.
                    combo(i, j) = MyData.ReadOneValue(SelectedVars(i), j, EXCLUDEMISSINGDATA)
                Next
            Next

            ' Each case is handled on its own: its values across the variables are copied out,
            ' sorted ascending into column 0 of x and ranked.
            For i = 0 To caseCounts(0) - 1
                For j = 0 To v - 1
                    raw(j) = combo(j, i)
                Next
                Array.Sort(raw)
                For j = 0 To v - 1
                    x(j, 0) = raw(j)
                Next

                Functions.DoRank(x, v)

                ' Maps ranks back to variables by value. For each sorted position j, every
                ' variable whose value in this case equals x(j, 0) receives x(j, 1). When values
                ' tie, the later sorted position overwrites the earlier one.
                For j = 0 To v - 1
                    For xx = 0 To v - 1
                        If x(j, 0) = combo(xx, i) Then xp(xx, i) = x(j, 1)
                    Next
                Next
            Next

            ' x1(i) becomes the rank sum of variable i over all cases. The local arrays and sj
            ' start at zero on every click.
            For i = 0 To v - 1
                For j = 0 To caseCounts(0) - 1
                    x1(i) += xp(i, j)
                Next
                sj += x1(i)
            Next

            ' sumsq is the sum of squared deviations of the rank sums from their mean.
            avgsj = sj / v
            nn = caseCounts(0) * v
            For i = 0 To v - 1
                sd = x1(i) - avgsj
                sumsq += sd * sd
            Next

            ' W = 12·sumsq / (cases² · v · (v² − 1)). Example: v = 3 and 5 cases, with each case
            ' ranked 1, 2, 3 in the same order, gives rank sums 5, 10, 15 and mean 10. Then sumsq
            ' = 50, W = 600 / (25·3·8) = 1, and Chi = 5·2·1 = 10.
            dim1 = caseCounts(0) * caseCounts(0)
            varw = 12.0# * sumsq
            varw = varw / ((CDbl(dim1) * v) * (v * v - 1))
            Chi = caseCounts(0) * (v - 1) * varw

            ' The chi-square uses v − 1 degrees of freedom, so 2 when three variables are
            ' selected.
            kt = Functions.DoChi(Chi, v - 1)

            ' Each result is padded to 12 characters, right-aligned.
            txtW.Text = String.Format("{0,12}", Format(varw, ".00000000"))
            txtChi.Text = String.Format("{0,12}", Format(Chi, "##.00000000"))
            txtProb.Text = String.Format("{0,12}", Format(kt, "##.00000000"))
        Catch ex As Exception
            Dim log As New clsErrorLog
            MessageBox.Show("Error: " & ex.Message, "Process Error")
            log.WriteLogFile(ex.Message & " Kendall error, file = " & CurrentFile)
        End Try

    End Sub

    Private Sub btnPrint_Click(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles btnPrint.Click
        Dim printdoc As New clsPrint
        Dim line, outline As String
        Dim count As Integer

        If lstSelected.Items.Count = 0 Then Exit Sub

        line = "Kendall's Concordance on variables: "
        ' After this loop count equals Items.Count − 1, so the last name is appended without a
        ' trailing comma. With one name the loop never runs and count stays 0.
        For count = 0 To lstSelected.Items.Count - 2
            line &= lstSelected.Items(count).ToString & ", "
        Next
        line &= lstSelected.Items(count).ToString & vbCrLf & vbCrLf

        outline = String.Format("{0,30}{1,15}", "Kendall's Concordance:", txtW.Text)
        line = line & outline & vbCrLf
        outline = String.Format("{0,30}{1,15}", "Chi-Square Statistic:", txtChi.Text)
        line = line & outline & vbCrLf
        outline = String.Format("{0,30}{1,15}", "Probability (1-tail):", txtProb.Text)
        line = line & outline & vbCrLf
        printdoc.PrintReport("Kendall's Concordance, File: " & CurrentFile, PrintDialog1, line)

    End Sub

End Class
