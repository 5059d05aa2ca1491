Imports System.Math
Imports System.Array
Public Class frmSignTestLarge
    Dim MyHeader As New clsFileHeader
    Dim MyDataset As DataSet
    Dim MyDatasetr As DataSet
    Dim VarData As VariableData
    Dim MyData As New clsFileData(MyHeader)
    Dim ProbList() As DistributionList
    Dim SelectedVars() As Integer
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


    Private Sub frmSignTestLarge_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Me.Text = Me.Text + ":   " + CurrentFile
        If CurrentFile = "" Then
            MessageBox.Show("No file is currently open." + vbCrLf + "Double-click background for file-variable list." + vbCrLf + "Use File-Open menu options or Ctrl-O")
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
        ' Checking this button fires rbFile_CheckedChanged, which hides the manual-entry boxes.
        rbFile.Checked = True
        ' With exactly two variables, every name is moved to the selected list and the first one
        ' is highlighted, so Calculate can run without any picking.
        If MyHeader.VariableCount = 2 Then
            Call btnSelectAll_Click(sender, e)
            lstSelected.SelectedIndex = 0
        End If

    End Sub

    Private Sub btnSelectAll_Click(sender As System.Object, e As System.EventArgs)
        'When the selectAll Button is pressed all items in the Available box are switched to bieng displayed in the selected box
        Dim i As Integer
        For i = 0 To lstAvailable.Items.Count - 1
            lstSelected.Items.Add(lstAvailable.Items(i))
        Next
        lstAvailable.Items.Clear()
    End Sub

    Private Sub btnSelectOne_Click(sender As System.Object, e As System.EventArgs) Handles btnSelectOne.Click
        'When the selectOne Button is pressed the highlighted item in the available box is switched to bieng displayed in the selected box.
        'If nothing is highlighted then nothing happens
        If lstAvailable.Text = "" Then
            Exit Sub
        End If
        lstSelected.Items.Add(lstAvailable.Text)
        ' Items are moved by their text, and Remove takes out the first item with that text.
        lstAvailable.Items.Remove(lstAvailable.Text)
        If lstAvailable.Items.Count > 0 Then
            lstAvailable.SelectedIndex = 0
        End If
    End Sub

    Private Sub btnUnselecteAll_Click(sender As System.Object, e As System.EventArgs)
        'When the unselectAll button is pressed all items in the selected box are switched to being displayed in the available box
        Dim i As Integer
        For i = 0 To lstSelected.Items.Count - 1
            lstAvailable.Items.Add(lstSelected.Items(i))
        Next
        lstSelected.Items.Clear()
        If lstAvailable.Items.Count > 0 Then
            lstAvailable.SelectedIndex = 0
        End If
    End Sub

    Private Sub btnUnselectOne_Click(sender As System.Object, e As System.EventArgs) Handles btnUnselectOne.Click
        'When the unselectOne button is pressed the currently selected itme in the selected box is moved to the available box.
        'if no items in the seleted box are selected then the first item is selcted
        'If nothing is highlighted in selected box then first item is selected
        If lstSelected.Items.Count = 0 Then
            Exit Sub
        End If
        ' If nothing is highlighted, the first selected item is the one moved back.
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

    Private Sub lstAvailable_DoubleClick(sender As System.Object, e As System.EventArgs) Handles lstAvailable.DoubleClick
        'Double click has same function as single click
        Call btnSelectOne_Click(sender, e)
    End Sub

    Private Sub lstSelected_DoubleClick(sender As System.Object, e As System.EventArgs) Handles lstSelected.DoubleClick
        'Double click has same function as single click
        Call btnUnselectOne_Click(sender, e)
    End Sub

    Private Sub InitListbox()

        'Poplulates the list boxes with the column names
        Dim i As Integer
        If MyHeader.VariableCount > 0 Then
            For i = 0 To MyHeader.VariableCount - 1
                lstAvailable.Items.Add(MyHeader.VariableInfo(i).Name)
            Next
            lstAvailable.SelectedIndex = 0
        End If

    End Sub

    Private Sub btnClose_Click(sender As System.Object, e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub rbManual_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles rbManual.CheckedChanged
        If rbManual.Checked = True Then
            lblSize.Visible = True
            txtSize.Visible = True
            lblTestValue.Visible = True
            txtTestValue.Visible = True

            lblAvailable.Visible = False
            lblSelected.Visible = False
            lstAvailable.Visible = False
            lstSelected.Visible = False
            btnSelectOne.Visible = False
            btnUnselectOne.Visible = False
        End If
    End Sub

    Private Sub rbFile_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles rbFile.CheckedChanged
        If rbFile.Checked = True Then
            lblSize.Visible = False
            txtSize.Visible = False
            lblTestValue.Visible = False
            txtTestValue.Visible = False

            lblAvailable.Visible = True
            lblSelected.Visible = True
            lstAvailable.Visible = True
            lstSelected.Visible = True
            btnSelectOne.Visible = True
            btnUnselectOne.Visible = True
        End If
    End Sub

    Private Sub ClearFields()
        txtN.Text = ""
        txtPositiveN.Text = ""
        txtNegativeN.Text = ""
        txtZ.Text = ""
        txtProb1.Text = ""
        txtProb2.Text = ""
    End Sub

    ''' <summary>
    ''' Fields are cleared first, so a run that exits early or fails leaves no results from an
    ''' earlier run on screen. Bad text in any input box raises an error that the Catch below shows
    ''' and logs.
    ''' </summary>
    Private Sub btnCalc_Click(sender As System.Object, e As System.EventArgs) Handles btnCalc.Click
        Dim p0 As Double
        Dim i As Integer
        Dim val1 As Double
        Dim val2 As Double
        Dim cases As Integer
        Dim positiveCount As Double
        Dim sampleN As Double
        Dim positive_N As Integer
        Dim negative_N As Integer
        Dim maxval As Double
        Dim minval As Double
        Dim cutval As Double
        Dim low_N As Integer
        Dim high_N As Integer
        Dim number As Double
        Dim position As Integer
        Dim z As Double
        Dim prob1 As Double
        Dim prob2 As Double


        Try
            ClearFields()
            p0 = CDbl(txtProb.Text)
            If rbFile.Checked = True Then
                If lstSelected.Items.Count = 0 Then
                    MessageBox.Show("You must select a single variable.", "Input Error")
                    Exit Sub
                End If
                ' The variable is found by matching the highlighted name in the selected list, the
                ' first one when nothing is highlighted (as after >). If names repeat, the last
                ' match is used.
                If lstSelected.Text = "" Then lstSelected.SelectedIndex = 0
                For i = 0 To MyHeader.VariableCount - 1
                    If MyHeader.VariableInfo(i).Name = lstSelected.Text Then
                        position = i
                    End If
                Next
                cases = MyHeader.VariableInfo(position).TotalCases
                ' Fewer than 20 cases are refused, because this window only runs the large-sample
                ' test.
                If cases < 20 Then
                    MessageBox.Show("Sample size: " + cases.ToString + " is too small for large sample test. Use small sample.", "Input Data Error")
                    Exit Sub
                End If
                ReDim ProbList(cases + 1)
                ReDim x1(cases - 1)
                maxval = MyHeader.VariableInfo(position).MaxValue
                minval = MyHeader.VariableInfo(position).MinValue
                ' The cut point is the midpoint of the variable's range, not its median. With min
                ' 2 and max 10 it is 6: values above count as positive signs, values below as
                ' negative.
                cutval = (maxval + minval) / 2
                MyData.CloseData()
                MyData.ReadOneVariable(x1, position, EXCLUDEMISSINGDATA)
                Array.Sort(x1)
                position = CInt(cases / 2)
                For i = 0 To cases - 1
                    number = x1(i)

                    If number > cutval Then
                        high_N += 1
                    ElseIf number < cutval Then
                        low_N += 1
                    ElseIf number = cutval Then
                        ' Values equal to the cut point carry no sign, so they are dropped from
                        ' the sample size used in the test.
                        cases = cases - 1
                    End If

                Next
                ' From here on sampleN holds the sample size n and positiveCount the count of
                ' positive signs, in both the file and manual paths.
                sampleN = cases
                positiveCount = high_N
            Else
                sampleN = CDbl(txtSize.Text)
                positiveCount = CDbl(txtTestValue.Text)
                low_N = CInt(sampleN - positiveCount)
            End If
            ' p0 is the probability of a negative sign. Worked example with n = 100, 60 positives
            ' and p0 = .50: val1 = 50, val2 = Sqrt(25) = 5, so z = (40 - 50) / 5 = -2.
            val1 = p0 * sampleN
            val2 = Sqrt(p0 * (1 - p0) * sampleN)
            z = (sampleN - positiveCount - val1) / val2
            prob1 = Functions.gauss(z)
            cases = CInt(sampleN)
            positive_N = CInt(positiveCount)
            ' Negative signs are taken as n minus positives. Values that were dropped at the cut
            ' point are not in either count.
            negative_N = CInt(sampleN - positiveCount)
            txtN.Text = String.Format("{0, 9}", cases)
            txtPositiveN.Text = String.Format("{0, 9}", positive_N)
            txtNegativeN.Text = String.Format("{0, 9}", negative_N)
            txtZ.Text = String.Format("{0, 12}", Format(z, "#.00000000"))

            ' The one-tailed value is gauss(z) when z is zero or less and 1 - gauss(z) when z is
            ' above zero. The two-tailed value is twice that figure.
            If z > 0 Then prob1 = 1 - prob1
            txtProb1.Text = String.Format("{0, 12}", Format(prob1, "#.00000000"))
            txtProb2.Text = String.Format("{0, 12}", Format(2 * prob1, "#.00000000"))
        Catch Excep As Exception
            Dim MyError As New clsErrorLog
            MessageBox.Show("Error: " + Excep.Message, "Process Error")
            MyError.WriteLogFile(Excep.Message + " Large sample signs test(calc) error, file = " + CurrentFile)
        End Try

    End Sub

    Private Sub btnPrint_Click(sender As System.Object, e As System.EventArgs) Handles btnPrint.Click
        Dim output As String
        Dim variables As String
        Dim i As Integer
        Dim MyPrint As New clsPrint
        'load variable names if variables have been selected from file
        If rbFile.Checked = True Then
            variables = "Variables: "
            For i = 0 To lstSelected.Items.Count - 2

                variables = variables & lstSelected.Items(i).ToString & ", "
            Next i
            ' After the loop i equals Count - 1, so the last name is added without a trailing
            ' comma. With three names the loop covers 0 to 1, and item 2 ends the line.
            If lstSelected.Items.Count > 0 Then
                variables = variables & lstSelected.Items(i).ToString
            End If
        Else
            variables = "(Manual entry) "
        End If

        'assemble output
        output = variables & vbCrLf & vbCrLf & String.Format("{0,20}{1,8}{2,30}{3,12}", _
                 "Cases", txtN.Text, "Z:", txtZ.Text) + vbCrLf
        output = output & String.Format("{0,20}{1,8}{2,30}{3,12}", _
                 "Positive Signs", txtPositiveN.Text, "Test Probability (1-tail)", txtProb1.Text) + vbCrLf
        output = output & String.Format("{0,20}{1,8}{2,30}{3,12}", _
                 "Negative Signs", txtNegativeN.Text, "Test Probability (2-tail)", txtProb2.Text) + vbCrLf

        MyPrint.PrintReport("Sign test, large sample, File: " + CurrentFile, PrintDialog1, output)

    End Sub
End Class
