''' <summary>
''' Runs a small-sample sign test on one variable of the currently open data file. Load reads the
''' file header, opens the data file and fills the available list, and the button and double-click
''' handlers move names between the available and selected lists. Calculate looks up the highlighted
''' selected name in the header and splits its cases into positive and negative signs. It then
''' compares the negative count with a binomial table built from the case total and the probability
''' typed in txtProb. Print copies the names and the result boxes into a report, so it shows
''' whatever Calculate last wrote.
''' </summary>
Public Class frmSignsTest
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

#End Region

#Region " LOCAL VARIABLES "

#Region " LOCAL VARIABLES "

    'Delcare constants, enums,
    'shared and non-shared class level variables

    Dim MyHeader As New clsFileHeader           ' file information
    Dim MyDataset As DataSet           ' dataset
    Dim MyDatasetr As DataSet           ' dataset

    Dim VarData As VariableData        ' Information created about each variable
    ''' <summary>
    ''' Built during field initialization with the same header object that Load later fills, so
    ''' ReadHeaderFile must run before OpenDataFile or ReadOneValue is used.
    ''' </summary>
    Dim MyData As New clsFileData(MyHeader) ' object that reads the data
    ''' <summary>
    ''' Calculate sizes this to total + 2 entries and reads Prob and CumProb from entries 0 to
    ''' total.
    ''' </summary>
    Dim ProbList() As DistributionList     ' probability distribution information

    Dim SelectedVars() As Integer      ' the user selection (from listbox) of variables
    ''' <summary>
    ''' btnCalc_Click declares its own i, index1 and temp, and btnPrint_Click its own i, which hide
    ''' these fields, so those handlers leave the class-level copies unchanged.
    ''' </summary>
    Dim i As Integer                   ' Temporary working integers  
    Dim j As Integer
    Dim k As Integer
    Dim index1 As Integer
    Dim index2 As Integer
    Dim n1 As Integer
    Dim n2 As Integer
    Dim x1() As Double
    Dim x2() As Double
    Dim r1() As Double
    Dim r2() As Double
    Dim combo(,) As Double
    Dim rank As Double
    Dim raw() As Double
    Dim sum1, sum2 As Double
    Dim temp As Double

    '-----------------------------------------------------------------------------

#End Region


#End Region

#Region " LOCAL PROCEDURES "

    ''' <summary>
    ''' The header must be read before the data file is opened and before InitListbox uses
    ''' VariableCount and VariableInfo. A nonzero ErrorFlag closes the form before either happens.
    ''' With exactly two variables both names are moved to the selected list and the first is
    ''' highlighted, so Calculate can run at once.
    ''' </summary>
    Private Sub frmSignsTest_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Text = Text + ":   " + CurrentFile
        If (CurrentFile = "") Then
            MessageBox.Show("No file is currently open." & Chr(13) & Chr(10) & _
                            "Double-click background for file-variable list." & Chr(13) & Chr(10) & _
                            "Use File-Open menu options or Ctrl-O")
            Me.Close()
            Return
        End If
        ErrorFlag = MyHeader.ReadHeaderFile(CurrentFile)
        If ErrorFlag <> 0 Then
            MessageBox.Show("Too many cases/variables for this version", _
                  "Version Limitation")
            Me.Close()
            Return
        End If
        MyData.OpenDataFile()
        Call InitListbox()
        If MyHeader.VariableCount = 2 Then
            Call btnSelectAll_Click(sender, e)
            lstSelected.SelectedIndex = 0
        End If
    End Sub

#Region "FILE SELECTION (listboxes)"
    ''' <summary>
    ''' Copies every available name, in order, to the selected list, then empties the available
    ''' list. Load calls it when the file has exactly two variables.
    ''' </summary>
    Private Sub btnSelectAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim VarSelected As Integer
        Dim numb As Integer

        numb = lstAvailable.Items.Count
        For VarSelected = 0 To numb - 1
            lstSelected.Items.Add(lstAvailable.Items.Item(VarSelected))
        Next
        lstAvailable.Items.Clear()
    End Sub

    ''' <summary>
    ''' Nothing happens when no available name is highlighted. Re-highlighting the first remaining
    ''' name lets repeated clicks keep moving names.
    ''' </summary>
    Private Sub btnSelectOne_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelectOne.Click
        If lstAvailable.Text = "" Then
            Return
        End If
        lstSelected.Items.Add(lstAvailable.Text)
        lstAvailable.Items.Remove(lstAvailable.Text)
        If lstAvailable.Items.Count > 0 Then
            lstAvailable.SelectedIndex = 0
        End If
    End Sub

    ''' <summary>
    ''' Appends every selected name back to the available list, clears the selected list and
    ''' highlights the first available name.
    ''' </summary>
    Private Sub btnUnselecteAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim VarSelected As Integer
        Dim numb As Integer

        numb = lstSelected.Items.Count
        For VarSelected = 0 To numb - 1
            lstAvailable.Items.Add(lstSelected.Items.Item(VarSelected))
        Next
        lstSelected.Items.Clear()
        If lstAvailable.Items.Count > 0 Then
            lstAvailable.SelectedIndex = 0
        End If
    End Sub

    ''' <summary>
    ''' With nothing highlighted, the first selected name is taken, so each click moves one name
    ''' while any remain.
    ''' </summary>
    Private Sub btnUnselectOne_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUnselectOne.Click
        If lstSelected.Items.Count = 0 Then
            Return
        End If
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
    Private Sub lstAvailable_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstAvailable.DoubleClick
        btnSelectOne_Click(sender, e)
    End Sub

    Private Sub lstSelected_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstSelected.DoubleClick
        btnUnselectOne_Click(sender, e)
    End Sub

    ''' <summary>
    ''' Names go in header order, so list position i starts out matching VariableInfo(i).
    ''' Highlighting item 0 gives lstAvailable.Text a value, so select-one works without a click.
    ''' </summary>
    Private Sub InitListbox()
        Dim i As Integer
        If MyHeader.VariableCount > 0 Then
            For i = 0 To MyHeader.VariableCount - 1
                lstAvailable.Items.Add(MyHeader.VariableInfo(i).Name)
            Next
            lstAvailable.SelectedIndex = 0
        End If
    End Sub


#End Region

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub
    Private Sub btnCalc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCalc.Click
        Try
            If lstSelected.Items.Count = 0 Then
                MessageBox.Show("You must select a variable with two values in it.", "Input Error")
                Return
            End If
            Dim prob As Double
            Dim i, index1, total, test1, test2 As Integer
            Dim maxval, minv, temp As Double
            ' Declared inside the procedure, so neg1v and pos1v restart at zero on each click and
            ' counts never carry over between runs.
            Dim neg1v, upper2Tail, pos1v, lower2Tail As Integer

            ' With nothing highlighted (as after >) the first selected name is taken. With
            ' duplicate names the last match wins.
            If lstSelected.Text = "" Then lstSelected.SelectedIndex = 0
            For i = 0 To MyHeader.VariableCount - 1
                If MyHeader.VariableInfo(i).Name = lstSelected.Text Then
                    index1 = i
                End If
            Next
            ' If no header name matches, index1 keeps its starting value 0 and the first variable
            ' is used.
            total = MyHeader.VariableInfo(index1).TotalCases
            ReDim ProbList(total + 1)
            maxval = MyHeader.VariableInfo(index1).MaxValue
            minv = MyHeader.VariableInfo(index1).MinValue
            For i = 0 To total - 1
                temp = MyData.ReadOneValue(index1, i, EXCLUDEMISSINGDATA)
                ' A case counts as positive only when it equals the variable's recorded maximum.
                ' Every other value counts as negative, so the variable is expected to hold two
                ' values.
                If temp = maxval Then
                    pos1v += 1
                Else
                    neg1v += 1
                End If
            Next
            ' CDbl throws on non-numeric text, and the Catch below shows and logs the message.
            prob = CDbl(txtProb.Text)
            ' The return value is not used. The lines below read each count's Prob and CumProb
            ' from ProbList after this call.
            temp = Binomial(total, prob, ProbList)

            ' maxval is reused as the running sum of Prob(0) through Prob(neg1v - 1), the chance
            ' of fewer than neg1v negatives, and 1 - maxval is the one-tail value. Example with
            ' total 10, p .5 and neg1v 2: maxval = (1 + 10)/1024 ≈ .0107, so the one-tail value is
            ' about .9893. With neg1v 0 the sum is empty and the one-tail value is 1.
            maxval = 0
            For i = 0 To neg1v - 1
                maxval += ProbList(i).Prob
            Next
            ' The limits depend on n and p alone: walking down, each keeps the first index whose
            ' cumulative is above .05 or reaches .95 (1-tail row), or .025 and .975 (2-tail row).
            For i = total To 0 Step -1
                If ProbList(i).CumProb > 0.05 Then test1 = i
                If ProbList(i).CumProb >= 0.95 Then test2 = i
                If ProbList(i).CumProb > 0.025 Then lower2Tail = i
                If ProbList(i).CumProb >= 0.975 Then upper2Tail = i
            Next

            ' Fixed right-aligned widths let Print copy these boxes straight into its columns.
            txtN.Text = String.Format("{0, 8}", total)
            txtPositiveN.Text = String.Format("{0, 8}", pos1v)
            txtNegativeN.Text = String.Format("{0, 8}", neg1v)
            ' The two-tail value is twice the smaller tail, P(K >= neg) or P(K <= neg), at most 1.
            txtProb1.Text = String.Format("{0, 10}", Format(1 - maxval, ".0000000"))
            ' Continuing the example, P(K <= 2) = .0107 + 45/1024 ≈ .0547, so the two-tail value
            ' is 2 × .0547 ≈ .1094. neg1v never exceeds total, so ProbList(neg1v) is always
            ' filled.
            txtProb2.Text = String.Format("{0, 10}", Format(Math.Min(1, 2 * Math.Min(1 - maxval, maxval + ProbList(neg1v).Prob)), ".0000000"))
            txt1.Text = String.Format("{0, 6}", Format(test1, "####"))
            txt2.Text = String.Format("{0, 6}", Format(test2, "####"))
            txt3.Text = String.Format("{0, 6}", Format(lower2Tail, "####"))
            txt4.Text = String.Format("{0, 6}", Format(upper2Tail, "####"))
        Catch ex As Exception
            Dim logfile As New clsErrorLog
            MessageBox.Show("Error: " & ex.Message, "Process Error")
            ' The log line records the exception message together with the current file name.
            logfile.WriteLogFile(ex.Message & " Sings test (calc) error, file = " & CurrentFile)
        End Try
    End Sub
    ''' <summary>
    ''' Reads only the selected names and the result boxes, so the report reflects the last
    ''' Calculate output.
    ''' </summary>
    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        Dim report As New clsPrint
        Dim reportstr As String
        Dim i As Integer

        If lstSelected.Items.Count = 0 Then Exit Sub
        reportstr = "Variables: "
        ' Joins all but the last name with commas. After the loop i equals Count - 1, so the next
        ' line appends the last name. With one name the loop body never runs and i stays 0.
        For i = 0 To lstSelected.Items.Count - 2
            reportstr = reportstr + lstSelected.Items(i).ToString + ", "
        Next i
        reportstr = reportstr + lstSelected.Items(i).ToString + Chr(13) + Chr(10) + Chr(13) + Chr(10)
        reportstr = reportstr + String.Format("{0,100}", "Intervals (alpha = .05)") + Chr(13) + Chr(10)

        ' Widths 20 + 8 + 54 put "<" ending at column 82 and ">" at 94. The rows below reach 70
        ' after the probability, so their two 12-wide limit fields end at 82 and 94, right under
        ' these headings.
        reportstr = reportstr + String.Format("{0,20}{1,8}{2,54}{3,12}", "Cases", txtN.Text, "<", ">") + Chr(13) + Chr(10)
        reportstr = reportstr + String.Format("{0,20}{1,8}{2,30}{3,12}{4,12}{5,12}", "Positive Signs", _
                    txtPositiveN.Text, "Test Probability (1-tail)", txtProb1.Text, txt1.Text, txt2.Text) + Chr(13) + Chr(10)
        reportstr = reportstr + String.Format("{0,20}{1,8}{2,30}{3,12}{4,12}{5,12}", "Negative Signs", _
                   txtNegativeN.Text, "Test Probability (2-tail)", txtProb2.Text, txt3.Text, txt4.Text) + Chr(13) + Chr(10)
   
        report.PrintReport("Sign test, small sample, File: " + CurrentFile, PrintDialog1, reportstr)
    End Sub

#End Region

End Class
