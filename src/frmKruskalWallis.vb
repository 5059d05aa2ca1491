' Runs a Kruskal-Wallis rank test on variables of the currently open data file. On load the form
' reads the file's header, opens its data and lists the variable names. The select and unselect
' buttons and double-clicks move names between the available and selected lists. The Calculate
' button maps the selected names back to header columns, ranks the pooled values of all of them,
' and turns each variable's rank sum into the H statistic and a probability with NumVar - 1
' degrees of freedom. Print reads the results back from the text boxes, so it reports whatever the
' last calculation wrote there.
Option Strict Off
Option Explicit On

Imports System
Imports System.IO
Public Class frmKruskalWallis
    Inherits System.Windows.Forms.Form
    Private MyHeader As New clsFileHeader
    Private MyDataset As DataSet
    Private MyDatasetr As DataSet
    Private VarData As VariableData = Nothing
    ''' <summary>
    ''' Built on MyHeader, so it relies on MyHeader being declared above it: field initializers run
    ''' in declaration order.
    ''' </summary>
    Private MyData As New clsFileData(MyHeader)
    Private ProbList() As DistributionList
    Private SelectedVars() As Integer
    Dim x1() As Double
    Dim x2() As Double
    Dim r1() As Double
    Dim r2() As Double
    ''' <summary>
    ''' Pooled values in sorted order: column 0 holds the value and column 1 is filled by DoRank
    ''' with the rank that btnCalc_Click reads back.
    ''' </summary>
    Dim combo(,) As Double
    Dim rank As Double
    Dim raw() As Double

    Dim sum1 As Double
    Dim sum2 As Double
    Dim temp As Double
    Private Sub frmKruskalWallis_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The caption is extended before the empty-file check, so it is set even when the form
        ' closes at once.
        Me.Text = Me.Text & ":   " & CurrentFile

        If CurrentFile = "" Then
            MessageBox.Show("No file is currently open." & Chr(13) & Chr(10) _
            & "Double-click background for file-variable list." & Chr(13) & Chr(10) _
            & "Use File-Open menu options or Ctrl-O")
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
        Call InitListbox()
        ' A file with one variable has it moved straight to the selected list and highlighted.
        If MyHeader.VariableCount = 1 Then
            Call btnSelectAll_Click_1(sender, e)
            lstSelected.SelectedIndex = 0
        End If
    End Sub


    Private Sub btnSelectAll_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelectAll.Click
        Dim i, count As Integer

        count = lstAvailable.Items.Count

        For i = 0 To count - 1
            lstSelected.Items.Add(lstAvailable.Items.Item(i))
        Next i
        lstAvailable.Items.Clear()
    End Sub

    Private Sub btnSelectOne_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelectOne.Click
        If lstAvailable.Text = "" Then
            Exit Sub
        End If

        lstSelected.Items.Add(lstAvailable.Text)
        ' Remove drops the first item whose text matches, so a duplicate name would leave its
        ' other copies in place.
        lstAvailable.Items.Remove(lstAvailable.Text)
        If lstAvailable.Items.Count > 0 Then
            lstAvailable.SelectedIndex = 0
        End If
    End Sub

    Private Sub btnUnselecteAll_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUnselecteAll.Click
        Dim i, count As Integer

        count = lstSelected.Items.Count

        For i = 0 To count - 1
            lstAvailable.Items.Add(lstSelected.Items.Item(i))
        Next i
        lstSelected.Items.Clear()
        If lstAvailable.Items.Count > 0 Then
            lstAvailable.SelectedIndex = 0
        End If
    End Sub

    Private Sub btnUnselectOne_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUnselectOne.Click
        If lstSelected.Items.Count = 0 Then Exit Sub
        ' When nothing is highlighted, the first selected item is the one moved back.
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

    Private Sub lstAvailable_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstAvailable.DoubleClick
        btnSelectOne_Click(sender, e)
    End Sub

    Private Sub lstSelected_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstSelected.DoubleClick
        btnUnselectOne_Click(sender, e)
    End Sub
    Private Sub InitListbox()
        Dim i As Integer

        If MyHeader.VariableCount > 0 Then
            For i = 0 To MyHeader.VariableCount - 1
                lstAvailable.Items.Add(MyHeader.VariableInfo(i).Name)
            Next
            lstAvailable.SelectedIndex = 0
        End If
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Maps each selected list position to the header column with the same name, taking the first
    ''' match. A name with no match leaves its slot at 0 from the ReDim, which has NumVar + 1 slots.
    ''' </summary>
    Private Function SetVariableIndexes(ByVal NumVar As Integer) As Integer
        ReDim SelectedVars(NumVar)
        Dim RowIndex As Integer
        Dim ColIndex As Integer
        Dim TempSting As String

        For RowIndex = 0 To lstSelected.Items.Count - 1
            TempSting = lstSelected.Items(RowIndex).ToString
            For ColIndex = 0 To MyHeader.VariableCount - 1
                If MyHeader.VariableInfo(ColIndex).Name = TempSting Then
                    SelectedVars(RowIndex) = ColIndex
                    Exit For
                End If
            Next
        Next
    End Function


    Private Sub btnCalc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCalc.Click
        Dim NumVar, ErrorFlag, i, j, k, l As Integer
        Dim casecount() As Integer
        Dim Total As Integer
        Dim number(,) As Double
        Dim sumcol() As Double
        Dim value As Double
        Dim sum As Double
        Dim temp1, H, correction As Double
        Try
            NumVar = lstSelected.Items.Count

            If NumVar < 3 Then
                MessageBox.Show("You must select at least three variables.", "Input Error")
                Exit Sub
            End If

            ' Every variable needs at least 5 cases, and Total collects the case counts used to
            ' size the pooled arrays.
            ReDim casecount(NumVar)
            SetVariableIndexes(NumVar)
            For i = 0 To NumVar - 1
                casecount(i) = MyHeader.VariableInfo(SelectedVars(i)).TotalCases
                If casecount(i) < 5 Then
                    ErrorFlag = 1
                    MessageBox.Show("Each variable must have at least 5 cases.", "Input Error")
                    Exit Sub
                End If
                Total = Total + casecount(i)
            Next
            ReDim raw(0 To Total - 1)
            ' Each row is sized to Total, not to its own case count, so cells past casecount(i)
            ' stay 0.
            ReDim number(0 To NumVar - 1, Total - 1)
            ReDim sumcol(0 To NumVar - 1)

            For i = 0 To NumVar - 1
                For j = 0 To casecount(i) - 1
                    number(i, j) = MyData.ReadOneValue(SelectedVars(i), j, EXCLUDEMISSINGDATA)
                    ' k runs over all variables in turn, so raw ends up holding every value of
                    ' every selected variable.
                    raw(k) = number(i, j)
                    k = k + 1
                Next
            Next

            Array.Sort(raw)
            ReDim combo(0 To Total - 1, 0 To 1)

            For i = 0 To Total - 1
                combo(i, 0) = raw(i)
                combo(i, 1) = 0
            Next

            ' DoRank's column 1 output is taken as the rank of each sorted value.
            Call DoRank(combo, Total)

            For i = 0 To NumVar - 1
                For j = 0 To casecount(i) - 1
                    For l = 0 To Total - 1
                        ' Each value takes the rank stored at its first match in the sorted list,
                        ' so tied values all get the rank of the earliest copy.
                        If number(i, j) = combo(l, 0) Then
                            number(i, j) = combo(l, 1)
                            Exit For
                        End If
                    Next
                Next
            Next

            For i = 0 To NumVar - 1
                ' The loop runs to Total, which is safe only because the unused cells past
                ' casecount(i) are still 0 and add nothing.
                For j = 0 To Total - 1
                    sumcol(i) = sumcol(i) + number(i, j)
                Next
            Next

            ' For 3 variables of 5 cases, Total = 15, so temp1 = 12 / 240 = 0.05 and the
            ' correction is 3 * 16 = 48. If each rank sum is 40, then sum = 3 * 1600 / 5 = 960 and
            ' H = 0.05 * 960 - 48 = 0.
            temp1 = 12 / (Total * (Total + 1))

            For i = 0 To NumVar - 1
                value = sumcol(i) * sumcol(i) / casecount(i)
                sum += value
            Next

            correction = 3 * (Total + 1)

            H = temp1 * sum - correction

            txtN.Text = String.Format("{0,12}", Total)
            txtDOF.Text = String.Format("{0,12}", (NumVar - 1))
            txtH.Text = String.Format("{0,12}", Format(H, "##.000000000"))
            ' The value is later printed as the one-tailed probability.
            value = DoChi(H, NumVar - 1)
            txtProb.Text = String.Format("{0,12}", Format(value, "##.000000000"))

        Catch ex As Exception
            Dim ELog As New clsErrorLog
            MessageBox.Show("Error: " & ex.Message, "Process Error")
            ELog.WriteLogFile(ex.Message & " Kruskal-Wallis error, file = " & CurrentFile)
        End Try
    End Sub

    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        Dim Report As New clsPrint
        Dim VarStr As String
        Dim StrData As String
        Dim Count As Integer

        If lstSelected.Items.Count = 0 Then Exit Sub
        VarStr = "Variables: "
        ' The loop stops one short of the end, so Count is left on the last item, which is added
        ' without a trailing comma.
        For Count = 0 To lstSelected.Items.Count - 2
            VarStr = VarStr & lstSelected.Items.Item(Count).ToString & ", "
        Next
        VarStr = VarStr & lstSelected.Items.Item(Count).ToString & Chr(13) & Chr(10) & Chr(13) & Chr(10)

        ' The figures are the text box contents, so they are blank if Calculate has not run.
        StrData = VarStr & String.Format("{0,20}{1,12}{2,25}{3,12}", "Total Cases:", txtN.Text, "H Statistic:", txtH.Text) & Chr(13) & Chr(10)
        StrData = StrData & String.Format("{0,20}{1,12}{2,25}{3,12}", "DOF", txtDOF.Text, "Probability (1-tail)", txtProb.Text) & Chr(13) & Chr(10) & Chr(13) & Chr(10)

        Report.PrintReport("Kruskal-Wallis test, File: " & CurrentFile, PrintDialog1, StrData)
    End Sub
End Class
