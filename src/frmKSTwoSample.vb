''' <summary>
''' Runs a two-sample Kolmogorov-Smirnov comparison on two variables of the open data file, which
''' the user picks by moving names between an available list and a selected list. On load the header
''' is read and the available list is filled from it. Calculate reads both variables, merges and
''' sorts their values, builds each sample's step sums of 1/N along the merged order, and takes the
''' largest gap as dMax. It shows dMax beside the result of SmirnovTwoSample. The class-level n1 and
''' n2 stay set after Calculate, so Print repeats the last results shown on the form.
''' </summary>
Public Class frmKSTwoSample
    Dim MyHeader As New clsFileHeader
    Dim MyDataset As DataSet, MyDatasetr As DataSet
    Dim VarData As New VariableData
    ''' <summary>
    ''' Built on the same MyHeader object, so it is used only after ReadHeaderFile has filled that
    ''' header in Load.
    ''' </summary>
    Dim MyData As New clsFileData(MyHeader)

    ''' <summary>
    ''' Class-level counters and sizes; n1 and n2 must outlive btnCalc_Click because btnPrint_Click
    ''' reads them.
    ''' </summary>
    Dim SelectedVars() As Integer, i As Integer, j As Integer, k As Integer, index1 As Integer, index2 As Integer, n1 As Integer, n2 As Integer
    Dim x1() As Double, x2() As Double, r1() As Double, r2() As Double, combo(,) As Double, dMax As Double, rank As Double, raw() As Double
    Dim sum1 As Double, sum2 As Double, temp As Double

    Private Sub frmKSTwoSample_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = Me.Text + ":   " + CurrentFile
        If CurrentFile = "" Then
            MessageBox.Show("No file is currently open." + vbCrLf + _
            "Double-click background for file-variable list." + vbCrLf + _
            "Use File-Open menu options or Ctrl-O")
            Me.Close()
            Exit Sub
        End If
        lblWarning.Visible = False
        ' A nonzero result closes the form before the data file is opened or the list is filled.
        ErrorFlag = MyHeader.ReadHeaderFile(CurrentFile)
        If ErrorFlag <> 0 Then
            MessageBox.Show("Too many cases/variables for this version", "Version Limitation")
            Me.Close()
            Exit Sub
        End If
        MyData.OpenDataFile()
        InitListbox()
        ' With exactly two variables both are moved to the selected list, so Calculate can run at
        ' once.
        If MyHeader.VariableCount = 2 Then 'Automatically select 2-variables if the file is dedicated to Smirnov
            btnSelectAll_Click(sender, e)
            lstSelected.SelectedIndex = 0
        End If
    End Sub
    ''' <summary>
    ''' Moves every available name across in list order, which decides which variable becomes sample
    ''' 1.
    ''' </summary>
    Private Sub btnSelectAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim i As Integer
        For i = 0 To lstAvailable.Items.Count - 1
            lstSelected.Items.Add(lstAvailable.Items(i))
        Next
        lstAvailable.Items.Clear()
    End Sub
    Private Sub btnSelectOne_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelectOne.Click
        ' Text is the selected item's name; Remove drops the first item with that name.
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
        ' With nothing selected the first selected name is the one moved back.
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
    Private Sub InitListbox()
        Dim i As Integer
        If MyHeader.VariableCount > 0 Then 'load head field items into listbox
            For i = 0 To MyHeader.VariableCount - 1
                lstAvailable.Items.Add(MyHeader.VariableInfo(i).Name)
            Next
            lstAvailable.SelectedIndex = 0
        End If
    End Sub
    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub
    Private Sub btnCalc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCalc.Click
        ' These locals hide the class-level index1 and index2; the class-level i is still the loop
        ' counter below.
        Dim index1 As Integer, index2 As Integer 'for user selected variable numbers
        Dim inc1 As Double, inc2 As Double, s1 As Double, s2 As Double
        Try
            ' Exactly two are required; the first selected name is sample 1 and the second is
            ' sample 2.
            If lstSelected.Items.Count <> 2 Then
                MessageBox.Show("You must select two variables.", "Input Error")
                Exit Sub
            End If
            index1 = MyHeader.GetVariableIndex(lstSelected.Items(0).ToString())
            index2 = MyHeader.GetVariableIndex(lstSelected.Items(1).ToString())
            lblVar1.Text = lstSelected.Items(0).ToString
            lblVar2.Text = lstSelected.Items(1).ToString
            n1 = MyHeader.VariableInfo(index1).TotalCases
            n2 = MyHeader.VariableInfo(index2).TotalCases
            ' ReDim takes the upper bound, so x1, x2 hold exactly n1, n2 values and raw and combo
            ' have exactly n1 + n2 rows. Combo columns hold the value (0), the sample 1 and sample
            ' 2 step sums (1, 2) and their gap (3).
            ReDim x1(n1 - 1), x2(n2 - 1), r1(n1), r2(n2), raw(n1 + n2 - 1), combo(n1 + n2 - 1, 3)
            For i = 0 To n1 - 1
                x1(i) = MyData.ReadOneValue(index1, i, EXCLUDEMISSINGDATA)
                raw(i) = x1(i)
            Next i
            For i = 0 To n2 - 1
                x2(i) = MyData.ReadOneValue(index2, i, EXCLUDEMISSINGDATA)
                raw(i + n1) = x2(i)
            Next i
            ' Sorting x1 and x2 lets each matching pointer below only step forward while raw is
            ' walked in ascending order.
            System.Array.Sort(x1) 'sort each array
            System.Array.Sort(x2)
            System.Array.Sort(raw) 'sort raw Combo
            inc1 = 1 / n1
            inc2 = 1 / n2
            index1 = 0
            index2 = 0
            ' Each sum starts at 1/N, so the first value credited to a sample records 1/N and a
            ' credited entry is never zero.
            s1 = inc1
            s2 = inc2
            ' The merged values are walked in order. Only the sample with more cases, or sample 1
            ' when the sizes are equal, is matched against its own sorted array. Any value that
            ' does not match it, or comes after all of its values, is credited to the other sample.
            For i = 0 To n1 + n2 - 1 'Do the cumulative sums for each N
                ' Example: x1 = {1,3,5}, x2 = {2,4} gives raw = {1,2,3,4,5}; rows 0, 2 and 4 match
                ' x1 and get 1/3, 2/3, 1, while rows 1 and 3 get 0.5 and 1 for sample 2.
                combo(i, 0) = raw(i)
                If n1 >= n2 Then
                    If index1 < n1 AndAlso raw(i) = x1(index1) Then
                        combo(i, 1) = s1
                        s1 = s1 + inc1
                        index1 = index1 + 1
                    Else
                        combo(i, 2) = s2
                        s2 = s2 + inc2
                    End If
                Else
                    If index2 < n2 AndAlso raw(i) = x2(index2) Then
                        combo(i, 2) = s2
                        s2 = s2 + inc2
                        index2 = index2 + 1
                    Else
                        combo(i, 1) = s1
                        s1 = s1 + inc1
                    End If
                End If
            Next i
            For i = 1 To n1 + n2 - 1 'Fill in empty entries for Sums
                ' Zero marks a row where that sample was not credited, so it inherits the previous
                ' row's sum; in the example row 1 takes 1/3 and row 2 takes 0.5. A zero left at
                ' row 0 is the correct starting sum.
                If combo(i, 1) = 0.0 Then combo(i, 1) = combo(i - 1, 1)
                If combo(i, 2) = 0.0 Then combo(i, 2) = combo(i - 1, 2)
            Next i
            dMax = 0.0
            For i = 0 To n1 + n2 - 1 'get dMax (like Kolmogorov diff, at each sample's raw data value)
                ' For the example the gaps are 1/3, 1/6, 1/6, 1/3 and 0, so dMax is 1/3.
                combo(i, 3) = Math.Abs(combo(i, 1) - combo(i, 2))
                ' Because of >=, dMax stays at zero or above. The gap counts only at the last row
                ' of a run of equal values, where both sums have taken all of them.
                If (i = n1 + n2 - 1 OrElse raw(i + 1) <> raw(i)) AndAlso combo(i, 3) >= dMax Then dMax = combo(i, 3)
            Next i
            ' Held in temp and shown in txtZ only when the sizes are equal or both are at least
            ' 40.
            temp = SmirnovTwoSample(n1, n2)
            txtN1.Text = String.Format("{0,5}", n1)
            txtN2.Text = String.Format("{0,5}", n2)
            ' The RankSum boxes hold 1/N, not rank sums, right-aligned in twelve characters with
            ' eight decimals; txtMean holds dMax.
            txtRankSum1.Text = String.Format("{0,12}", Format(1 / n1, "0.00000000"))
            txtRankSum2.Text = String.Format("{0,12}", Format(1 / n2, "0.00000000"))
            txtMean.Text = String.Format("{0,12}", Format(dMax, "0.00000000"))
            ' Unequal sizes always show the warning label, whatever the sizes are.
            If n1 <> n2 Then
                lblWarning.Visible = True
                If n1 >= 40 And n2 >= 40 Then
                    txtZ.Text = String.Format("{0,12}", Format(temp, "0.00000000"))
                Else
                    txtZ.Text = String.Format("{0,12}", "N/A")
                End If
            Else
                txtZ.Text = String.Format("{0,12}", Format(temp, "0.00000000"))
            End If
        Catch ex As Exception
            ' Any failure during reading or calculation is shown to the user and logged with the
            ' current file name.
            Dim objErr As New clsErrorLog
            MessageBox.Show("Error: " + ex.Message(), "Process Error")
            objErr.WriteLogFile(ex.Message + " KS (two sample) error, file = " + CurrentFile)
        End Try
    End Sub
    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        Dim Output As String
        Dim objPrint As New clsPrint

        ' The report is built from the text boxes and the class-level n1 and n2, so it repeats the
        ' last Calculate rather than recomputing.
        If lstSelected.Items.Count < 2 Then Exit Sub
        Output = "Variable: " + lstSelected.Items(0).ToString + ", " + lstSelected.Items(1).ToString + vbCrLf + vbCrLf
        Output = Output + String.Format("{0,20}{1,15}{2,15}", "Variable", "N", " 1 / N") + vbCrLf
        Output = Output + String.Format("{0,20}{1,15}{2,15}", lstSelected.Items(0).ToString, txtN1.Text, txtRankSum1.Text) + vbCrLf
        Output = Output + String.Format("{0,20}{1,15}{2,15}", lstSelected.Items(1).ToString, txtN2.Text, txtRankSum2.Text) + vbCrLf + vbCrLf
        Output = Output + String.Format("{0,35}{1,15}", "dMax:", txtMean.Text) + vbCrLf
        Output = Output + String.Format("{0,35}{1,15}", "Smirnov (.95 2-tail, .975 1-tail):", txtZ.Text)
        ' The note is added only when the sizes differ and both are below 40.
        If n1 <> n2 Then If (n1 < 40 And n2 < 40) Then Output = Output + "  (Unequal N's < 40 do not yield Smirnov estimate)" + vbCrLf
        Output = Output + vbCrLf
        objPrint.PrintReport("Kolmogorov-Smirnov Two Sample test, File: " + CurrentFile, PrintDialog1, Output)
    End Sub
End Class
