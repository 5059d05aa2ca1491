''' <summary>
''' Runs a Wilcoxon rank-sum test on two variables of the currently open data file. Load reads the
''' file header, opens the data, and fills the available-variables list. The user moves names into
''' the selected list. Calculate reads both columns, ranks the pooled values, and leaves rank sums
''' in class fields, which ShowResults turns into U, z and probabilities. Print rebuilds a report
''' from the result text boxes, so it shows whatever the last calculation wrote.
''' </summary>
Public Class frmWilcoxonTwoSample
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    Private MyHeader As New clsFileHeader
    Private MyDataset As DataSet
    Private MyDatasetr As DataSet
    Private VarData As Globals.VariableData
    ''' <summary>
    ''' Created before Load calls ReadHeaderFile on MyHeader. OpenDataFile is called only after that
    ''' read succeeds.
    ''' </summary>
    Private MyData As New clsFileData(MyHeader)
    Private SelectedVars() As Integer
    ''' <summary>
    ''' These are class-level loop counters; btnCalc_Click uses i and j for its loops.
    ''' </summary>
    Private i, j, k As Integer
    Private index1, index2 As Integer
    Private n1, n2 As Integer
    ''' <summary>
    ''' x1/x2 hold each group's values, and r1/r2 hold their ranks at the same index. ReDim gives
    ''' each array n+1 slots, but only 0 to n-1 are filled.
    ''' </summary>
    Private x1(), x2(), r1(), r2() As Double
    ''' <summary>
    ''' Column 0 holds the pooled values sorted ascending; column 1 holds the rank DoRank assigns to
    ''' each row.
    ''' </summary>
    Private combo(,) As Double
    Private rank As Double
    Private raw() As Double
    ''' <summary>
    ''' These are written by btnCalc_Click and read by ShowResults, so ShowResults is valid only
    ''' after a calculation.
    ''' </summary>
    Private sum1, sum2 As Double
    Private temp As Double


    Private Sub frmWilcoxonTwoSample_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = Me.Text & ":   " & CurrentFile

        ' The title already had the empty name appended before this check closes the form.
        If CurrentFile = "" Then
            MessageBox.Show("No file is currently open." & vbCrLf & _
                            "Double-click background for file-variable list." & vbCrLf & _
                            "Use File-Open menu options or Ctrl-O")
            Me.Close()
            Exit Sub
        End If

        ' Any nonzero return is reported as a size limit, whatever caused it.
        ErrorFlag = MyHeader.ReadHeaderFile(CurrentFile)
        If ErrorFlag <> 0 Then    ' Detect cases/variables > current limitations
            MessageBox.Show("Too many cases/variables for this version", _
                            "Version Limitation")
            Me.Close()
            Exit Sub
        End If

        Call MyData.OpenDataFile()

        Call InitListbox()

        ' For a new data file lacking variables, make the next line a comment 
        ' Otherwise the process will automatically execute each time
        If MyHeader.VariableCount = 2 Then
            ' With exactly two variables, both are moved across so Calculate can run at once.
            ' btnSelectAll_Click has no Handles clause, so it is called directly here.
            Call btnSelectAll_Click(sender, e)
            lstSelected.SelectedIndex = 0
        End If

    End Sub

    Private Sub btnSelectAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim m As Integer

        ' Items are copied in order, then the source list is emptied in one step.
        For m = 0 To lstAvailable.Items.Count - 1
            lstSelected.Items.Add(lstAvailable.Items.Item(m))
        Next
        lstAvailable.Items.Clear()
    End Sub

    Private Sub btnSelectOne_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles btnSelectOne.Click
        ' Text is empty when nothing is highlighted.
        If lstAvailable.Text = "" Then Exit Sub  ' skip if no selection
        lstSelected.Items.Add(lstAvailable.Text)
        ' Remove by text deletes the first item with that name.
        lstAvailable.Items.Remove(lstAvailable.Text)
        If lstAvailable.Items.Count > 0 Then
            lstAvailable.SelectedIndex = 0
        End If
    End Sub

    Private Sub btnUnselecteAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim m As Integer
        For m = 0 To lstSelected.Items.Count - 1
            lstAvailable.Items.Add(lstSelected.Items.Item(m))
        Next
        lstSelected.Items.Clear()
        If lstAvailable.Items.Count > 0 Then
            lstAvailable.SelectedIndex = 0
        End If
    End Sub

    Private Sub btnUnselectOne_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles btnUnselectOne.Click
        If lstSelected.Items.Count = 0 Then Exit Sub
        ' When nothing is highlighted, the first selected item is moved.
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

    Private Sub lstAvailable_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles lstAvailable.DoubleClick
        Call btnSelectOne_Click(sender, e)
    End Sub

    Private Sub lstSelected_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles lstSelected.DoubleClick
        Call btnUnselectOne_Click(sender, e)
    End Sub

    Private Sub InitListbox()
        Dim m As Integer

        ' initialize listboxes
        If MyHeader.VariableCount > 0 Then
            For m = 0 To MyHeader.VariableCount - 1
                lstAvailable.Items.Add(MyHeader.VariableInfo(m).Name)
            Next
            ' Highlighting the first item lets a single Select click work without a click in the
            ' list first.
            lstAvailable.SelectedIndex = 0
        End If

    End Sub


    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub btnCalc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles btnCalc.Click
        Try

            ' The test needs exactly two groups, so any other count stops before reading data.
            If lstSelected.Items.Count <> 2 Then
                MessageBox.Show("You must select two variables.", "Input Error")
                Exit Sub
            End If

            ' Indices are looked up by the displayed name, so list order decides which variable is
            ' group 1.
            index1 = MyHeader.GetVariableIndex(lstSelected.Items.Item(0).ToString)
            index2 = MyHeader.GetVariableIndex(lstSelected.Items.Item(1).ToString)

            n1 = MyHeader.VariableInfo(index1).TotalCases
            n2 = MyHeader.VariableInfo(index2).TotalCases
            ReDim x1(n1), x2(n2), r1(n1), r2(n2)
            ' raw pools both samples: x1 fills 0 to n1-1 and x2 follows from n1.
            ReDim raw(n1 + n2 - 1)
            ReDim combo(n1 + n2 - 1, 1) ' 1 = columns of data and rank

            For i = 0 To n1 - 1
                x1(i) = MyData.ReadOneValue(index1, i, EXCLUDEMISSINGDATA)
                raw(i) = x1(i)
            Next
            For i = 0 To n2 - 1
                x2(i) = MyData.ReadOneValue(index2, i, EXCLUDEMISSINGDATA)
                raw(i + n1) = x2(i)
            Next
            ' The ascending sort puts equal values next to each other before DoRank fills column
            ' 1.
            Array.Sort(raw)
            For i = 0 To n1 + n2 - 1
                combo(i, 0) = raw(i)
            Next
            DoRank(combo, n1 + n2)
            ' Ranks are mapped back by matching values. Each x1(j) equal to a row value takes that
            ' row's rank, and a later equal row overwrites it, so equal values end with one shared
            ' rank. For example, with x1={3,5} and x2={4}, if DoRank ranks the sorted rows 1,2,3,
            ' then r1={1,3}, r2={2}, sum1=4 and sum2=2.
            For i = 0 To n1 + n2 - 1
                For j = 0 To n1 - 1
                    If x1(j) = combo(i, 0) Then r1(j) = combo(i, 1)
                Next
                For j = 0 To n2 - 1
                    If x2(j) = combo(i, 0) Then r2(j) = combo(i, 1)
                Next
            Next
            ' The sums are class fields that persist between clicks, so they are reset here.
            sum1 = 0
            sum2 = 0
            For i = 0 To n1 - 1
                sum1 = sum1 + r1(i)
            Next
            For i = 0 To n2 - 1
                sum2 = sum2 + r2(i)
            Next
            ShowResults()

        Catch ex As Exception
            ' The message is shown and also logged with the file name; the form stays open.
            Dim LogBuilder As New clsErrorLog
            MessageBox.Show("Error: " & ex.Message, "Process Error")

            ' Write error information to errorlog file
            LogBuilder.WriteLogFile(ex.Message & " Wilcoxon (two sample) error, file = " _
                                     & CurrentFile)
        End Try

    End Sub

    Private Sub ShowResults()

        Dim maxu, u, minu As Double
        Dim mean, sdev As Double
        Dim z As Double
        Dim p1 As Double

        ' U for each group is n1*n2 plus that group's n(n+1)/2 minus its rank sum. With n1=2,
        ' n2=1, sum1=4 and sum2=2, temp=2, maxu=2+3-4=1 and u=2+1-2=1, so minu=1.
        temp = CDbl(n1 * n2)
        maxu = temp + (n1 * (n1 + 1)) / 2 - sum1
        u = temp + (n2 * (n2 + 1)) / 2 - sum2
        If maxu > u Then
            minu = u
        Else : minu = maxu
        End If
        ' Counts are right-aligned in a 9-character field.
        txtN1.Text = String.Format("{0,  9}", Format(n1, "#####"))
        txtN2.Text = String.Format("{0, 9}", Format(n2, "#####"))
        lblVar1.Text = lstSelected.Items.Item(0).ToString
        lblVar2.Text = lstSelected.Items.Item(1).ToString
        txtRankSum1.Text = String.Format("{0, 12}", Format(sum1, "#.00000"))
        txtRankSum2.Text = String.Format("{0, 12}", Format(sum2, "#.00000"))

        ' calculate z
        mean = n1 * (n1 + n2 + 1.0) / 2
        ' The 1.0 forces floating-point arithmetic. z uses group 1's rank sum only. With n1=2 and
        ' n2=1, mean=2*4/2=4, sdev=sqrt(2*1*4/12)≈0.8165, and z=(4-4)/0.8165=0.
        sdev = Math.Sqrt(n1 * n2 * (n1 + n2 + 1.0) / 12)
        z = (sum1 - mean) / sdev
        ' A negative z takes gauss(z) directly; otherwise the complement 1-gauss(z) is used. The
        ' two-tailed value shown below is twice this.
        If z < 0 Then
            p1 = gauss(z)
        Else
            p1 = 1 - gauss(z)
        End If
        txtMean.Text = String.Format("{0, 12}", Format(mean, "#.000000"))
        txtSD.Text = String.Format("{0, 12}", Format(sdev, "#.000000"))
        txtZ.Text = String.Format("{0, 12}", Format(z, "#.000000"))
        txtProb1.Text = String.Format("{0, 12}", Format(p1, "#.000000"))
        txtProb2.Text = String.Format("{0, 12}", Format(2 * p1, "#.000000"))

    End Sub

    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles btnPrint.Click
        Dim reportline As String
        Dim mydocument As New clsPrint
        Dim m As Integer

        ' Fewer than two selections leave nothing to report, so printing is skipped.
        If lstSelected.Items.Count < 2 Then Exit Sub
        ' Build report lines below, monitor page breaks, then call Print routine
        reportline = "Variables: "
        ' The loop stops one short, leaving m = Count-1, so the next line appends the last name
        ' without a trailing comma.
        For m = 0 To lstSelected.Items.Count - 2
            reportline = reportline & lstSelected.Items.Item(m).ToString & ", "
        Next
        reportline = reportline & lstSelected.Items.Item(m).ToString & vbCrLf & vbCrLf
        reportline = reportline & String.Format("{0,29}{1,12}", "N", "Rank Sum") & vbCrLf
        ' Counts and sums come from the text boxes rather than the fields, so an uncalculated form
        ' prints empty values.
        reportline = reportline & String.Format("{0,20}{1,9}{2,12}", lstSelected.Items.Item(0), _
                         txtN1.Text, txtRankSum1.Text) & vbCrLf
        reportline = reportline & String.Format("{0,20}{1,9}{2,12}", lstSelected.Items.Item(1), _
                         txtN2.Text, txtRankSum2.Text) & vbCrLf & vbCrLf

        reportline = reportline & String.Format("{0,25}{1,10}", "Mean:", txtMean.Text) & vbCrLf
        reportline = reportline & String.Format("{0,25}{1,10}", "Standard Deviation:", txtSD.Text) & vbCrLf
        reportline = reportline & String.Format("{0,25}{1,10}", "Z:", txtZ.Text) & vbCrLf
        reportline = reportline & String.Format("{0,25}{1,10}", "Probability (1-tail):", txtProb1.Text) & vbCrLf
        reportline = reportline & String.Format("{0,25}{1,10}", "Probability (2-tail):", txtProb2.Text) & vbCrLf & vbCrLf

        ' Send formatted line to print subroutine for word wrap and proof printing
        Call mydocument.PrintReport("Wilcoxon two Sample test, File: " & CurrentFile, PrintDialog1, _
            reportline)

    End Sub


End Class
