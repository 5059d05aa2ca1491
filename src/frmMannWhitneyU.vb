''' <summary>
''' Runs a Mann-Whitney rank test on two chosen variables of the currently open data file. On load
''' it reads the file header, opens the data file and lists the variable names; the user moves names
''' between the available and selected lists, and Calculate needs exactly two selected names.
''' btnCalc_Click reads both columns, pools and sorts them, ranks them through DoRank and leaves
''' sample sizes and rank sums in class-level fields, which ShowResults turns into U, a normal
''' approximation and, for small samples, critical values from MannWhitneyU. Printing reuses the
''' text already on the form, so it reports the last calculation.
''' </summary>
Public Class frmMannWhitneyU
    Dim MyHeader As New clsFileHeader
    Dim MyDataset As DataSet
    Dim MyDatasetr As DataSet
    Dim VarData As New VariableData
    ''' <summary>
    ''' MyData is built around MyHeader, so the header must be read in the Load handler before
    ''' OpenDataFile and any value reads.
    ''' </summary>
    Dim MyData As New clsFileData(MyHeader)

    '== Arrays for selected variable indexes
    Dim SelectedVars() As Integer

    Dim i As Integer
    Dim j As Integer
    Dim k As Integer
    Dim index1 As Integer
    Dim index2 As Integer
    ''' <summary>
    ''' n1, n2, sum1, sum2 and temp are filled by btnCalc_Click and read later by ShowResults and
    ''' btnPrint_Click, so they hold the last run's values.
    ''' </summary>
    Dim n1 As Integer
    Dim n2 As Integer
    Dim x1() As Double
    Dim x2() As Double
    Dim r1() As Double
    Dim r2() As Double
    Dim combo(,) As Double
    Dim rank As Double
    Dim raw() As Double
    Dim sum1 As Double
    Dim sum2 As Double
    Dim temp As Double

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    Private Sub frmMannWhitneyU_Load(ByVal sender As System.Object, _
    ByVal e As System.EventArgs) Handles MyBase.Load
        '== File already opened
        Me.Text = Me.Text + ":   " + CurrentFile
        If CurrentFile = "" Then
            MessageBox.Show("No file is currently open." + vbCrLf + _
            "Double-click background for file-variable list." + vbCrLf + _
            "Use File-Open menu options or Ctrl-O")
            Close()
            Exit Sub
        End If
        gbSmallSample.Visible = False
        '== Read header file into memory
        ErrorFlag = MyHeader.ReadHeaderFile(CurrentFile)
        ' Any nonzero result from ReadHeaderFile closes the form before the data file is opened.
        If ErrorFlag <> 0 Then
            MessageBox.Show("Too many cases/variables for this version", "Version Limitation")
            Me.Close()
            Exit Sub
        End If
        '== Open file for data reading
        MyData.OpenDataFile()

        '== Initialize Listbox w/variable names
        InitListbox()

        '== For 2 variables only, auto-select both variables
        If MyHeader.VariableCount = 2 Then
            Call btnSelectAll_Click(sender, e)
            lstSelected.SelectedIndex = 0
        End If

    End Sub

    Private Sub btnSelectAll_Click(ByVal sender As System.Object, _
        ByVal e As System.EventArgs)
        Dim count As Integer
        Dim i As Integer

        count = lstAvailable.Items.Count
        For i = 0 To count - 1
            lstSelected.Items.Add(lstAvailable.Items.Item(i))
        Next i
        lstAvailable.Items.Clear()
    End Sub

    Private Sub btnSelectOne_Click(ByVal sender As System.Object, _
        ByVal e As System.EventArgs) Handles btnSelectOne.Click
        ' The list's Text is the selected item's text; an empty value means nothing is selected
        ' and nothing moves.
        If lstAvailable.Text = "" Then Exit Sub

        lstSelected.Items.Add(lstAvailable.Text)
        lstAvailable.Items.Remove(lstAvailable.Text)

        If lstAvailable.Items.Count > 0 Then _
            lstAvailable.SelectedIndex = 0
    End Sub

    Private Sub btnUnselecteAll_Click(ByVal sender As System.Object, _
        ByVal e As System.EventArgs)
        Dim count As Integer
        Dim i As Integer

        count = lstSelected.Items.Count
        For i = 0 To count - 1
            lstAvailable.Items.Add(lstSelected.Items.Item(i))
        Next i
        lstSelected.Items.Clear()

        If lstAvailable.Items.Count > 0 Then _
            lstAvailable.SelectedIndex = 0
    End Sub

    Private Sub btnUnselectOne_Click(ByVal sender As System.Object, _
        ByVal e As System.EventArgs) Handles btnUnselectOne.Click
        If lstSelected.Items.Count = 0 Then Exit Sub
        ' When no item is highlighted the first one is taken, so the button still moves one name
        ' back.
        If lstSelected.Text = "" Then
            lstSelected.SelectedIndex = 0
        End If
        lstAvailable.Items.Add(lstSelected.Text)
        lstSelected.Items.Remove(lstSelected.Text)

        If lstAvailable.Items.Count > 0 Then _
            lstAvailable.SelectedIndex = 0
        If lstSelected.Items.Count > 0 Then
            lstSelected.SelectedIndex = 0
        End If
    End Sub

    Private Sub lstAvailable_DoubleClick(ByVal sender As System.Object, _
        ByVal e As System.EventArgs) Handles lstAvailable.DoubleClick
        Call btnSelectOne_Click(sender, e)
    End Sub

    Private Sub lstSelected_DoubleClick(ByVal sender As System.Object, _
        ByVal e As System.EventArgs) Handles lstSelected.DoubleClick
        Call btnUnselectOne_Click(sender, e)
    End Sub

    Private Sub InitListbox()
        Dim i As Integer
        If MyHeader.VariableCount > 0 Then
            For i = 0 To MyHeader.VariableCount - 1
                lstAvailable.Items.Add(MyHeader.VariableInfo(i).Name)
            Next i
            lstAvailable.SelectedIndex = 0
        End If

    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, _
    ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub btnCalc_Click(ByVal sender As System.Object, _
    ByVal e As System.EventArgs) Handles btnCalc.Click
        Dim ErrLog As clsErrorLog

        Try
            ' The order of the two selected names fixes which variable is group 1 and which is
            ' group 2.
            If lstSelected.Items.Count <> 2 Then
                MessageBox.Show("You must select two variables.", "Input Error")
                Exit Sub
            End If
            gbSmallSample.Visible = False
            index1 = MyHeader.GetVariableIndex(lstSelected.Items(0).ToString())
            index2 = MyHeader.GetVariableIndex(lstSelected.Items(1).ToString())
            ' Each sample's size is its own variable's TotalCases, so the two groups may differ in
            ' size.
            n1 = MyHeader.VariableInfo(index1).TotalCases
            n2 = MyHeader.VariableInfo(index2).TotalCases

            ' VB array bounds are inclusive, so x1, x2, r1 and r2 get one spare slot that is never
            ' used; raw is sized to exactly n1+n2 so Array.Sort sees only data values.
            ReDim x1(n1)
            ReDim x2(n2)
            ReDim r1(n1)
            ReDim r2(n2)
            ReDim raw(n1 + n2 - 1)
            ' Column 0 of combo holds the sorted pooled values and column 1 the rank DoRank
            ' assigns to each row.
            ReDim combo(n1 + n2 - 1, 1)

            For i = 0 To n1 - 1
                x1(i) = MyData.ReadOneValue(index1, i, EXCLUDEMISSINGDATA)
                raw(i) = x1(i)
            Next i

            For i = 0 To n2 - 1
                x2(i) = MyData.ReadOneValue(index2, i, EXCLUDEMISSINGDATA)
                raw(i + n1) = x2(i)
            Next i

            Array.Sort(raw)
            For i = 0 To n1 + n2 - 1
                combo(i, 0) = raw(i)
            Next i
            ' Example: x1 = {3, 5}, x2 = {4} sort to 3, 4, 5 with ranks 1, 2, 3.
            Call DoRank(combo, n1 + n2)
            ' Every original value is matched against every sorted row, taking (n1+n2) times
            ' (n1+n2) comparisons; where a value repeats, the rank from the last matching row is
            ' kept. In the example r1 = {1, 3} and r2 = {2}, giving sum1 = 4 and sum2 = 2.
            For i = 0 To n1 + n2 - 1
                For j = 0 To n1 - 1
                    If x1(j) = combo(i, 0) Then r1(j) = combo(i, 1)
                Next j
                For j = 0 To n2 - 1
                    If x2(j) = combo(i, 0) Then r2(j) = combo(i, 1)
                Next j
            Next i
            sum1 = 0
            sum2 = 0
            For i = 0 To n1 - 1
                sum1 = sum1 + r1(i)
            Next i
            For i = 0 To n2 - 1
                sum2 = sum2 + r2(i)
            Next i

            Call ShowResults()
        Catch ex As Exception
            ErrLog = New clsErrorLog
            MessageBox.Show("Error: " + ex.Message, "Process Error")
            ErrLog.WriteLogFile(ex.Message + " Mann-Whitney error, file = " + _
            CurrentFile)
        End Try
    End Sub

    Private Sub ShowResults()
        Dim sd As Double
        Dim Z As Double
        Dim m As Double
        Dim u1 As Double
        Dim u2 As Double

        ' temp is n1 times n2; half of it is the mean of U under the null hypothesis.
        temp = n1 * n2
        ' U for each group is n1*n2 plus n(n+1)/2 minus that group's rank sum, so u1 + u2 always
        ' equals n1*n2. In the example u1 = 2 + 3 - 4 = 1 and u2 = 2 + 1 - 2 = 1.
        u1 = temp + n1 * (n1 + 1) / 2 - sum1
        u2 = temp + n2 * (n2 + 1) / 2 - sum2

        ' The smaller U is tested, so Z below is never positive.
        If u1 > u2 Then m = u2 Else m = u1

        txtN1.Text = String.Format("{0, 12}", Format(n1, "#######"))
        txtN2.Text = String.Format("{0, 12}", Format(n2, "#######"))
        lblVar1.Text = lstSelected.Items(0).ToString()
        lblVar2.Text = lstSelected.Items(1).ToString()

        txtRankSum1.Text = String.Format("{0, 22}", Format(sum1, "#.00"))
        txtRankSum2.Text = String.Format("{0, 22}", Format(sum2, "#.00"))
        txtMean.Text = String.Format("{0, 22}", Format(temp / 2, "#.000000"))
        ' sd = sqrt(n1*n2*(n1+n2+1)/12) with no adjustment for ties; in the example sqrt(2*4/12)
        ' is about 0.8165, and Z = (1 - 1)/0.8165 = 0.
        sd = Math.Sqrt(temp * (n1 + n2 + 1) / 12)
        txtSD.Text = String.Format("{0, 22}", Format(sd, "#.000000"))
        Z = (m - temp / 2) / sd
        txtZ.Text = String.Format("{0, 22}", Format(Z, "#.000000"))
        ' The value from gauss(Z) is shown as the probability; the printed report labels it
        ' one-tailed.
        txtProb.Text = String.Format("{0, 22}", Format(gauss(Z), "#.000000"))
        ' Critical values are shown only when both groups have at most 10 cases; l01 and l05 are
        ' read back after the call as the lower bounds for alpha .01 and .05.
        If n1 <= 10 And n2 <= 10 Then
            Dim l05 As Integer
            Dim l01 As Integer
            Dim u As Integer
            Call MannWhitneyU(n1, n2, l01, l05)
            ' The upper bound mirrors the lower one about n1*(n1+n2+1); with n1 = n2 = 5 that
            ' total is 55, so a lower bound of 19 gives 36.
            u = (n1 * (n1 + n2 + 1)) - l01
            txt01N1.Text = l01.ToString()
            txt01N2.Text = u.ToString()
            txt05N1.Text = l05.ToString()
            u = (n1 * (n1 + n2 + 1)) - l05
            txt05N2.Text = u.ToString()
            gbSmallSample.Visible = True
        End If

    End Sub

    Private Sub btnPrint_Click(ByVal sender As System.Object, _
    ByVal e As System.EventArgs) Handles btnPrint.Click
        Dim MyPrint As New clsPrint
        Dim total As Integer
        Dim report As String

        If lstSelected.Items.Count = 0 Then Exit Sub
        '== Listbox of variable names used
        report = "Variables: "
        ' After this loop total equals Count - 1 (or 0 with one name), so the line below appends
        ' the last name without a trailing comma.
        For total = 0 To lstSelected.Items.Count - 2
            report += lstSelected.Items(total).ToString + ", "
        Next total
        report += lstSelected.Items(total).ToString + vbCrLf + vbCrLf

        report += String.Format("{0,37}{1,24}", "n value", "Rank Sum") + vbCrLf
        report += String.Format("{0,25}{1,12}{2,12}", lblVar1.Text, txtN1.Text, _
        txtRankSum1.Text) + vbCrLf
        report += String.Format("{0,25}{1,12}{2,12}", lblVar2.Text, txtN2.Text, _
        txtRankSum2.Text) + vbCrLf + vbCrLf
        report += String.Format("{0,25}{1,12}", "Mean:", txtMean.Text) + vbCrLf
        report += String.Format("{0,25}{1,12}", "Standard Deviation:", txtSD.Text) + vbCrLf
        report += String.Format("{0,25}{1,12}", "Z:", txtZ.Text) + vbCrLf
        report += String.Format("{0,25}{1,12}", "Probability (1-tail):", txtProb.Text) + vbCrLf
        ' Uses n1 and n2 from the last calculation; before any calculation both are 0, so this
        ' section is added with empty values.
        If n1 <= 10 And n2 <= 10 Then
            report += "Sample size too small for reliable Z:" + vbCrLf + vbCrLf
            report += String.Format("{0,25}{1,12}{2,25}", "alpha = .01", txt01N1.Text, _
            txt01N2.Text) + vbCrLf
            report += String.Format("{0,25}{1,12}{2,25}", "alpha = .05", txt05N1.Text, _
            txt05N2.Text) + vbCrLf + vbCrLf
        End If
        ' The report title, print dialog and assembled text are handed to clsPrint, which does the
        ' printing.
        MyPrint.PrintReport("Mann-Whitney test, File: " + CurrentFile, PrintDialog1, _
        report)

    End Sub

End Class
