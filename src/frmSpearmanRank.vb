''' <summary>
''' Computes Spearman's rank correlation between two variables of the open data file and shows it
''' with a test statistic and a one-tailed probability. Loading reads the header of CurrentFile,
''' opens its data and fills the available list with variable names, and the two list boxes then
''' move names between available and selected. Calculation reads both variables case by case, sorts
''' copies, ranks them through DoRank, looks each original value's rank back up, and sums the rank
''' differences and their squares. Printing builds its report from the selected names and the text
''' boxes the last calculation filled.
''' </summary>
Public Class frmSpearmanRank
    Dim MyHeader As New clsFileHeader
    Dim MyDataset As DataSet
    Dim MyDatasetr As DataSet
    Dim VarData As VariableData
    Dim MyData As New clsFileData(MyHeader)
    Dim SelectedVars() As Integer
    ''' <summary>
    ''' Counters and indices live at class level, so btnCalc's loops share i and j and btnPrint
    ''' reuses i after its loop.
    ''' </summary>
    Dim i, j, k, index1, index2, n1, n2 As Integer
    Dim x1(), x2() As Double
    Dim r1(), r2() As Double
    Dim combo1(,), combo2(,) As Double
    Dim rank As Double
    Dim raw() As Double
    Dim diff As Double
    Dim diffSquared As Double
    Dim temp As Double

    Private Sub frmSpearmanRank_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = Me.Text & ":   " & CurrentFile
        ' With no file open the form closes at once, since the header read and data open below
        ' need CurrentFile.
        If CurrentFile = "" Then
            MessageBox.Show("No file is currently open." & vbNewLine & "Double-click background for file-variable list." & vbNewLine & "Use File-Open menu options or Ctrl-O")
            Me.Close()
            Exit Sub
        End If
        ErrorFlag = MyHeader.ReadHeaderFile(CurrentFile)
        If ErrorFlag Then
            MessageBox.Show("Too many cases/variables for this version", "Version Limitation")
            Me.Close()
            Exit Sub
        End If
        MyData.OpenDataFile()
        Call InitListbox()
        ' With exactly two variables, both are moved to the selected list so Calc can be pressed
        ' without choosing any.
        If MyHeader.VariableCount = 2 Then
            Call btnSelectAll_Click(sender, e)
            Me.lstSelected.SelectedIndex = 0
        End If
    End Sub

    Private Sub btnSelectAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim i As Integer
        For i = 0 To lstAvailable.Items.Count - 1
            lstSelected.Items.Add(lstAvailable.Items(i))
        Next
        lstAvailable.Items.Clear()
    End Sub

    Private Sub btnSelectOne_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelectOne.Click
        ' The list box Text is the highlighted name; after the move the first remaining name is
        ' highlighted so repeated clicks keep moving items.
        If lstAvailable.Text = "" Then Exit Sub
        lstSelected.Items.Add(lstAvailable.Text)
        lstAvailable.Items.Remove(lstAvailable.Text)
        If lstAvailable.Items.Count > 0 Then lstAvailable.SelectedIndex = 0
    End Sub

    Private Sub btnUnselecteAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim i As Integer
        For i = 0 To lstSelected.Items.Count - 1
            lstAvailable.Items.Add(lstSelected.Items(i))
        Next
        lstSelected.Items.Clear()
        If lstAvailable.Items.Count > 0 Then lstAvailable.SelectedIndex = 0
    End Sub

    Private Sub btnUnselectOne_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUnselectOne.Click
        If lstSelected.Items.Count = 0 Then Exit Sub
        ' If nothing is highlighted, the first selected name is taken so a click still moves one
        ' item.
        If lstSelected.Text = "" Then lstSelected.SelectedIndex = 0
        lstAvailable.Items.Add(lstSelected.Text)
        lstSelected.Items.Remove(lstSelected.Text)
        If lstAvailable.Items.Count > 0 Then lstAvailable.SelectedIndex = 0
        If lstSelected.Items.Count > 0 Then lstSelected.SelectedIndex = 0
    End Sub

    Private Sub lstAvailable_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstAvailable.DoubleClick
        Call btnSelectOne_Click(sender, e)
    End Sub

    Private Sub lstSelected_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstSelected.DoubleClick
        Call btnUnselectOne_Click(sender, e)
    End Sub

    Private Sub InitListbox()
        If MyHeader.VariableCount > 0 Then
            Dim i As Integer
            For i = 0 To MyHeader.VariableCount - 1
                lstAvailable.Items.Add(MyHeader.VariableInfo(i).Name)
            Next
            lstAvailable.SelectedIndex = 0
        End If
    End Sub


    Private Sub btnClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub btnCalc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCalc.Click
        Dim rs, prb, ts, n, v As Double
        Dim oErrorLog As clsErrorLog

        Try
            ' The first and second selected names become index1 and index2, in that order.
            If lstSelected.Items.Count <> 2 Then
                MessageBox.Show("You must select two variables.", "Input Error")
                Exit Sub
            End If
            index1 = MyHeader.GetVariableIndex(lstSelected.Items(0).ToString)
            index2 = MyHeader.GetVariableIndex(lstSelected.Items(1).ToString)
            n1 = MyHeader.VariableInfo(index1).TotalCases
            n2 = MyHeader.VariableInfo(index2).TotalCases
            ' Values are paired by case number, so both variables need the same case count.
            If (n1 <> n2) Then
                MessageBox.Show("The two variables must have equal cases.", "Input Error")
                Exit Sub
            End If

            ReDim x1(n1), x2(n2), r1(n1 - 1), r2(n2 - 1), raw(n1 + n2 - 1), combo1(n1 - 1, 1), combo2(n2 - 1, 1)

            ' x keeps the values in case order for pairing, while r gets the same values to be
            ' sorted.
            For i = 0 To n1 - 1
                x1(i) = MyData.ReadOneValue(index1, i, EXCLUDEMISSINGDATA)
                r1(i) = x1(i)
                x2(i) = MyData.ReadOneValue(index2, i, EXCLUDEMISSINGDATA)
                r2(i) = x2(i)
            Next

            Array.Sort(r1)
            Array.Sort(r2)

            ' Column 0 of each combo holds the sorted values, and column 1 is read back as the
            ' rank once DoRank has run.
            For i = 0 To n1 - 1
                combo1(i, 0) = r1(i)
                combo2(i, 0) = r2(i)
            Next

            DoRank(combo1, n1)
            DoRank(combo2, n2)

            diff = 0
            diffSquared = 0

            ' Each case's rank is found by scanning the sorted values for the first equal one, so
            ' equal raw values receive the rank stored in the first matching row; with sorted
            ' values 3, 5, 8, a value of 5 takes the rank in row 1.
            For i = 0 To n1 - 1
                Dim p, q As Double
                For j = 0 To n1 - 1
                    If (x1(i) = combo1(j, 0)) Then
                        p = combo1(j, 1)
                        Exit For
                    End If
                Next
                For j = 0 To n1 - 1
                    If (x2(i) = combo2(j, 0)) Then
                        q = combo2(j, 1)
                        Exit For
                    End If
                Next

                temp = p - q ' d

                ' diff adds the signed differences and diffSquared adds their squares, which the
                ' formula below uses.
                diff = diff + temp
                diffSquared = diffSquared + temp * temp
            Next

            n = CDbl(n1)
            ' Spearman's formula rs = 1 - 6Σd²/(n(n² - 1)); for n = 5 and Σd² = 2 this gives 1 -
            ' 12/120 = 0.9.
            rs = 1.0 - (6.0 * diffSquared) / (n * (n * n - 1.0))

            ' v is 1/sqrt(n - 1), so ts = rs * sqrt(n - 1); for rs = 0.9 and n = 5, v = 0.5 and ts
            ' = 1.8.
            v = Math.Sqrt(1.0 / (n - 1.0))

            ts = rs / v

            ' For ts at or below zero, the value from gauss is reported unchanged.
            prb = gauss(ts)
            ' The tail beyond the statistic: the upper tail for a positive correlation.
            If ts > 0 Then prb = 1 - prb

            ' Results are right-aligned in 15-character fields, and the print report copies these
            ' texts as they stand.
            txtRankSum.Text = String.Format("{0,15}", diff)
            txtSquaredRanks.Text = String.Format("{0,15}", diffSquared)
            txtSpearman.Text = String.Format("{0,15}", Format(rs, ".00000000"))
            txtZ.Text = String.Format("{0,15}", Format(ts, "##.00000000"))
            txtProb.Text = String.Format("{0,15}", Format(prb, ".00000000"))

        Catch ex As Exception
            ' Any exception in the calculation is shown and written to the log with the current
            ' file name instead of reaching the caller.
            oErrorLog = New clsErrorLog
            MessageBox.Show("Error: " & ex.Message, "Process Error")
            oErrorLog.WriteLogFile(ex.Message & " Spearman test (calc) error, file = " & CurrentFile)
        End Try
    End Sub

    Private Sub btnPrint_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        Dim oPrint As New clsPrint
        Dim report As String

        If lstSelected.Items.Count = 0 Then Exit Sub
        report = "Variables: "
        ' Every name but the last gets a trailing comma; the loop leaves i at Count - 1, which
        ' then indexes the last name, so two names end with i = 1.
        For i = 0 To lstSelected.Items.Count - 2
            report = report & lstSelected.Items(i).ToString & ", "
        Next
        report = report & lstSelected.Items(i).ToString & vbNewLine & vbNewLine

        ' Labels are right-aligned in 35 columns, followed by the already padded text box values.
        report = report & String.Format("{0,35}{1,9}", "Sum of Ranked Differences", txtRankSum.Text) & vbNewLine
        report = report & String.Format("{0,35}{1,9}", "Sum of Squared Ranked Differences:", txtSquaredRanks.Text) & vbNewLine
        report = report & String.Format("{0,35}{1,12}", "Spearman statistic:", txtSpearman.Text) & vbNewLine
        report = report & String.Format("{0,35}{1,12}", "t statistic:", txtZ.Text) & vbNewLine
        report = report & String.Format("{0,35}{1,12}", "Probability (1-tail):", txtProb.Text) & vbNewLine

        oPrint.PrintReport("Spearman Rank Correlation, File: " & CurrentFile, PrintDialog1, report)
    End Sub
End Class
