' Runs a one-sample Wilcoxon signed-rank test on one variable of the currently open data file and
' shows the results in the form's text boxes, which the print routine later reads back. Loading
' reads the file header, opens the data and fills the available list, while the select and
' unselect buttons and double-clicks move names between the two lists. Calculate reads the chosen
' variable's values and takes the test median either from the text box or from the sample itself.
' It then drops zero differences, ranks the absolute differences and splits the signed ranks into
' positive and negative sums. The smaller of the two sums is turned into a z score. The form-level
' fields carry the arrays, the sums and the last computed median between these steps and across
' repeated calculations.
Option Strict Off
Option Explicit On 
Imports System.Data.OleDb
Imports System.Math

Public Class frmWilcoxonOneSample

    Dim MyHeader As New clsFileHeader()
    Dim MyDataset As DataSet
    Dim MyDatasetr As DataSet
    Dim VarData As Globals.VariableData
    ''' <summary>
    ''' MyData is built over MyHeader, so the header has to be read in Load before the data file is
    ''' opened.
    ''' </summary>
    Dim MyData As New clsFileData(MyHeader)
    Dim SelectedVars() As Integer
    Dim i, j, k, index1, index2, n1, n2 As Integer
    Dim hypoMedian As Double
    ''' <summary>
    ''' Holds the median text that Calculate last wrote into the box, so a later run can tell a
    ''' typed value from its own earlier output.
    ''' </summary>
    Dim calculatedMedian As String
    Dim x1(), x2(), r1(), r2(), combo(,) As Double
    Dim mean, rank, sd, sum1, sum2, temp, W As Double
    Private Sub frmWilcoxonOneSample_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.Text = Me.Text & ":   " & Globals.CurrentFile
        If Globals.CurrentFile = "" Then
            MessageBox.Show("No file is currently open." & vbCrLf & "Double-click background for file-variable list." & vbCrLf & "Use File-Open menu options or Ctrl-O")
            Me.Close()
            Exit Sub
        End If
        ' A nonzero result closes the form before any list is filled or any data opened.
        Globals.ErrorFlag = MyHeader.ReadHeaderFile(Globals.CurrentFile)
        If Globals.ErrorFlag <> 0 Then
            MessageBox.Show("Too many cases/variables for this version", "Version Limitation")
            Me.Close()
            Exit Sub
        End If
        MyData.OpenDataFile()
        InitListbox()
        Dim index As Integer
        ' With only one variable in the file, it is moved straight into the selected list; index
        ' is still 0, the only item.
        If MyHeader.VariableCount = 1 Then
            Dim temp = lstAvailable.Items.Count
            lstSelected.Items.Add(lstAvailable.Items(index))
            lstAvailable.Items.Clear()
            lstSelected.SelectedIndex = 0

        End If


    End Sub

    Private Sub InitListbox()

        If MyHeader.VariableCount > 0 Then
            For i = 0 To MyHeader.VariableCount - 1
                lstAvailable.Items.Add(MyHeader.VariableInfo(i).Name)
            Next
            lstAvailable.SelectedIndex = 0
        End If

    End Sub

    Private Sub btnSelectOne_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelectOne.Click
        ' Text is empty when no item is highlighted, so nothing moves.
        If lstAvailable.Text = "" Then Exit Sub
        lstSelected.Items.Add(lstAvailable.Text)
        lstAvailable.Items.Remove(lstAvailable.Text)
        If lstAvailable.Items.Count > 0 Then lstAvailable.SelectedIndex = 0
    End Sub

    Private Sub btnUnselectOne_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUnselectOne.Click
        If lstSelected.Items.Count = 0 Then Exit Sub
        ' If nothing is highlighted, the first selected name is taken so the click always moves
        ' one name back.
        If lstSelected.Text = "" Then lstSelected.SelectedIndex = 0
        lstAvailable.Items.Add(lstSelected.Text)
        lstSelected.Items.Remove(lstSelected.Text)
        If lstAvailable.Items.Count > 0 Then lstAvailable.SelectedIndex = 0
        If lstSelected.Items.Count > 0 Then lstSelected.SelectedIndex = 0

    End Sub

    Private Sub lstAvailable_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstAvailable.DoubleClick
        btnSelectOne_Click(sender, e)
    End Sub

    Private Sub lstSelected_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstSelected.DoubleClick
        btnUnselectOne_Click(sender, e)
    End Sub

    Private Sub btnCalc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCalc.Click

        Dim nn, total, temp1, Prob As Double
        Dim sign As Integer
        sum1 = 0
        sum2 = 0
        lblEqual.Visible = False
        txtEqual.Visible = False

        Try
            ' The test needs exactly one variable; zero or several selected names stop here
            ' without computing anything.
            If lstSelected.Items.Count <> 1 Then
                MessageBox.Show("Must select one variable.", "Input Error")
                Exit Sub
            End If

            index1 = MyHeader.GetVariableIndex(lstSelected.Items.Item(0).ToString)
            Dim totalCases As Integer = MyHeader.VariableInfo(index1).TotalCases
            total = totalCases
            ReDim x1(totalCases), r1(totalCases)
            Dim a(totalCases) As Double
            ' Column 0 of combo will hold sorted absolute differences and column 1 the rank that
            ' goes with each.
            ReDim combo(total - 1, 1)

            For i = 0 To totalCases - 1
                x1(i) = MyData.ReadOneValue(index1, i, EXCLUDEMISSINGDATA)
                a(i) = x1(i)
            Next

            If txtHypoMedian.Text.Length <> 0 And txtHypoMedian.Text <> calculatedMedian Then
                hypoMedian = txtHypoMedian.Text
            Else
                ' Only the first totalCases entries are sorted; for 4 cases index2 is 2 and the
                ' median is the mean of a(1) and a(2), while for 5 cases index2 is 2 and the
                ' median is a(2).
                Array.Sort(a, 0, totalCases)
                If totalCases Mod 2 = 0 Then
                    index2 = CInt(totalCases / 2)
                    hypoMedian = (a(index2 - 1) + a(index2)) / 2
                Else
                    index2 = CInt((totalCases - 1) / 2)
                    hypoMedian = a(index2)
                End If
                lblHypoMedian.Text = "Calculated Median:"
                ' The median written back is remembered, so the next Calculate works it out again
                ' for the variable it tests unless the box is changed.
                txtHypoMedian.Text = String.Format("{0,1}", Format(hypoMedian, "###.000000"))
                calculatedMedian = txtHypoMedian.Text
            End If

            ' The cleared array is reused to hold the nonzero differences in their original order,
            ' with k counting them.
            Array.Clear(a, 0, a.Length)
            k = 0

            Dim x(totalCases - 1) As Double
            For i = 0 To totalCases - 1
                temp1 = x1(i) - hypoMedian
                If temp1 <> 0 Then
                    a(k) = temp1
                    k = k + 1
                End If
            Next
            ReDim x(k - 1), combo(k - 1, 1)

            For i = 0 To k - 1
                x(i) = Abs(a(i))
            Next

            ' The magnitudes are sorted before going into column 0, and column 1 is read afterward
            ' as the rank of each magnitude.
            Array.Sort(x)

            For i = 0 To k - 1
                combo(i, 0) = x(i)
            Next

            DoRank(combo, k)
            sum1 = 0
            sum2 = 0
            nn = k - 1
            ' For each ranked magnitude, the first difference with the same absolute value
            ' supplies the sign. Later entries are shifted left over it, so the next equal
            ' magnitude meets the following entry first.
            For i = 0 To k - 1
                For j = 0 To nn
                    If combo(i, 0) = Abs(a(j)) Then
                        If a(j) < 0 Then
                            sign = -1
                        Else
                            sign = 1
                        End If
                        For m = j To nn - 1
                            a(m) = a(m + 1)
                        Next
                        ' Ranks from negative differences become negative, so sum2 is the negative
                        ' rank sum and sum1 the positive one.
                        combo(i, 1) = combo(i, 1) * sign
                        If sign > 0 Then
                            sum1 = sum1 + combo(i, 1)
                        Else
                            sum2 = sum2 + combo(i, 1)
                        End If
                        Exit For
                    End If
                Next
            Next

            total = k
            ' Normal approximation for k nonzero differences, for example k = 10 gives mean
            ' 10*11/4 = 27.5 and sd sqrt(10*11*21/24) = sqrt(96.25), about 9.81.
            mean = (total * (total + 1)) / 4
            sd = (total * (total + 1) * (2 * total + 1)) / 24
            sd = Sqrt(sd)
            Dim sum3 As Double

            ' The sum with the smaller magnitude is the one tested, and its magnitude minus the
            ' mean, divided by sd, gives W.
            If Math.Abs(sum1) > Math.Abs(sum2) Then
                sum3 = sum2
            Else
                sum3 = sum1
            End If
            W = (Math.Abs(sum3) - mean) / sd

            Dim temp As Integer

            k = CInt(total)
            ' Row into the critical value table: k = 5 maps to row 0, and a k of 5 to 20 stays
            ' within the 16 rows.
            temp = k - 5

            If totalCases <> k Then
                lblEqual.Visible = True
                txtEqual.Visible = True
                ' Shown as, for example, 3 of 20 when three values equal the median.
                txtEqual.Text = totalCases - k & " of " & totalCases.ToString
            End If

            txtRankSum1.Text = String.Format("{0, 12}", Format(sum1, "#.000000"))
            txtUntied.Text = String.Format("{0, 12}", Format(sum2, "#.000000"))
            txtMean.Text = String.Format("{0, 12}", Format(mean, "#.000000"))
            txtSD.Text = String.Format("{0, 12}", Format(sd, "#.000000"))
            txtZ.Text = String.Format("{0, 12}", Format(W, "#.000000"))

            Prob = gauss(W)
            ' For positive W the complement of gauss(W) is reported instead.
            If W > 0 Then
                Prob = 1 - Prob
            End If

            txtProb.Text = String.Format("{0, 12}", Format(Prob, "#.000000"))
            ' Rows 0 to 15 give the one-tail value and the same row plus 16 the two-tail value;
            ' outside that range both boxes are left blank.
            txtCrit1.Text = If(temp < 0 Or temp > 15, "", String.Format("{0, 8}", Format(WilcoxonCriticalValues(temp, 0), "##")))
            txtCrit2.Text = If(temp < 0 Or temp > 15, "", String.Format("{0, 8}", Format(WilcoxonCriticalValues(temp + 16, 0), "##")))

        Catch ex As Exception
            Dim ErrorLog As New clsErrorLog
            MessageBox.Show("Error: " & ex.Message, "Process Error")
            ErrorLog.WriteLogFile(ex.Message & " Wilcoxon (one sample) error, file = " & Globals.CurrentFile)
        End Try

    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        Dim i As Integer
        Dim MyPrint As New clsPrint
        Dim rptString As String
        If lstSelected.Items.Count = 0 Then Exit Sub
        rptString = "Variables: "

        ' After this loop i equals Count - 1, so the last name is appended without a trailing
        ' comma; with one name the loop does not run and i is 0.
        For i = 0 To lstSelected.Items.Count - 2
            rptString = rptString & lstSelected.Items.Item(i).ToString & ", "
        Next

        rptString = rptString & lstSelected.Items.Item(i).ToString & vbCrLf & vbCrLf


        ' The report copies the text boxes, so it reflects the most recent Calculate rather than
        ' recomputing anything.
        rptString = rptString & String.Format("{0,35}{1,10}", "Sum of positive ranks:", txtRankSum1.Text) & vbCrLf
        rptString = rptString & String.Format("{0,35}{1,10}", "United ranks:", txtUntied.Text) & vbCrLf
        rptString = rptString & String.Format("{0,35}{1,10}", "Mean:", txtMean.Text) & vbCrLf
        rptString = rptString & String.Format("{0,35}{1,10}", "Standard Deviation:", txtSD.Text) & vbCrLf
        rptString = rptString & String.Format("{0,35}{1,10}", "Z:", txtZ.Text) & vbCrLf
        rptString = rptString & String.Format("{0,35}{1,10}", "Probability (1-tail):", txtProb.Text) & vbCrLf & vbCrLf

        rptString = rptString & "Critical Rank Sum Values (alpha = .05):" & vbCrLf
        rptString = rptString & String.Format("{0,10}{1,10}", "1-tail:", txtCrit1.Text) & vbCrLf
        rptString = rptString & String.Format("{0,10}{1,10}{2,10}", "2-tail:", txtCrit2.Text, txtCrit3.Text) & vbCrLf

        MyPrint.PrintReport("Wilcoxon One Sample test, File: " & Globals.CurrentFile, PrintDialog1, rptString)
    End Sub
End Class
