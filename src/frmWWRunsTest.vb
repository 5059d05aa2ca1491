' Runs a small-sample runs test on one variable of the current file, which must hold exactly two
' distinct values. On load the form reads the file header and fills the variable list. The
' Calculate button reopens the data, counts the runs and the cases of each value, calls RunsTest
' for the critical limits and fills the text boxes. Print builds its report only from those text
' boxes, so Calculate must run first for the report to show results. Value 1 and Value 2 are the
' header's minimum and maximum for the variable.
Option Strict On
Option Explicit On 
Imports System.Data
Imports System.Drawing.Printing
Public Class frmWWRunsTest
    'Performs small sample runs test on binary data
    Private MyHeader As New clsFileHeader
    Private MyDataTable As New DataTable("Aliases")
    Private MyDataset As DataSet
    Private VarData As New VariableData
    Private MyData As New clsFileData(MyHeader)
    Private mean As Double
    Private x() As Double

    Private Sub frmWWRunsTest_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The file name is added to the title even when it is empty, before the empty check below.
        Me.Text = Me.Text & CurrentFile
        If CurrentFile = "" Then
            MessageBox.Show("No file is currently open. Use File-Open menu options")
            Exit Sub
        End If
        ' A nonzero result closes the form, so the combo box is never filled for a file this form
        ' cannot handle.
        ErrorFlag = MyHeader.ReadHeaderFile(CurrentFile)
        If ErrorFlag <> 0 Then
            MessageBox.Show("Too many cases/variables for this version", "Version Limitation")
            Me.Close()
            Exit Sub
        End If
        InitVariableList(cmbVariables, MyHeader)
        ' The selected index is later used directly as the index into VariableInfo, so the list
        ' order must match the header's variable order.
        cmbVariables.SelectedIndex = 0
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles btnClose.Click
        Me.Close()
    End Sub


    Private Sub btnCalc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCalc.Click
        Dim Ncount1, Ncount2, Ncount, LowG, HighG, i, Nruns As Integer
        Dim holdval1, holdval2 As Double
        Dim Atest, Btest As String
        Dim VarNum As Integer
        Dim x As Double
        Dim holdx As Double
        Dim ix As Integer
        Dim TotCases As Integer

        'read data in, assume one has already been read in and close
        Try
            MyHeader.FileName = CurrentFile
            MyData.OpenDataFile()
            VarNum = cmbVariables.SelectedIndex
            TotCases = MyHeader.VariableInfo(VarNum).TotalCases
            ' Exactly 20 cases is still accepted; only 21 or more are turned away.
            If TotCases > 20 Then
                MessageBox.Show("There are greater than 20 observations. Use large-sample test.", "Data Error")
                MyData.CloseData()
                Exit Sub
            End If

            holdval1 = MyHeader.VariableInfo(VarNum).MinValue
            holdval2 = MyHeader.VariableInfo(VarNum).MaxValue
            ' Because the seed matches no data value, the first case always opens run 1. For
            ' example, 1,1,2,1,2,2 gives new runs at the first, third, fourth and fifth cases, so
            ' Nruns is 4.
            holdx = 1.0E-308 'any small number different from value 1 or 2
            Nruns = 0
            For ix = 0 To TotCases - 1
                x = MyData.ReadOneValue(VarNum, ix, EXCLUDEMISSINGDATA)

                'try accumulating a runs count
                If x <> holdx Then
                    Nruns = Nruns + 1
                    holdx = x
                End If

                ' Every case must equal the header minimum or maximum, and any third value aborts
                ' with the file closed. If the minimum equals the maximum, all cases go to
                ' Ncount1.
                If x = holdval1 Then
                    Ncount1 = Ncount1 + 1
                ElseIf x = holdval2 Then
                    Ncount2 = Ncount2 + 1
                Else
                    MessageBox.Show("Runs test file must have only two unique values.", "Data Error")
                    MyData.CloseData()
                    Exit Sub
                End If
            Next ix
            MyData.CloseData()
        Catch excep As Exception
            Dim ErrLog As New clsErrorLog
            MessageBox.Show("Error: " & excep.Message, "Process Error")
            ErrLog.WriteLogFile(excep.Message & " WW Runs test error, file = " & CurrentFile)
            MyData.CloseData()
            Exit Sub
        End Try
        ' LowG and HighG are shown below as the lower and upper limits, and they stay zero unless
        ' RunsTest sets them.
        RunsTest(Ncount1, Ncount2, LowG, HighG)

        'determine what values were input by user
        Atest = ""
        Btest = ""
        'see if there are aliases
        ErrorFlag = 1 'starts out with found tag
        Try
            ' The alias whose value matches the minimum goes in Value 1, so the names line up with
            ' the counts. Without two aliases the numbers are shown.
            If MyHeader.VariableInfo(VarNum).AliasCount < 2 Then
                ErrorFlag = 0
            ElseIf holdval1 = MyHeader.VariableInfo(VarNum).ThisAlias(0).Value Then
                Atest = MyHeader.VariableInfo(VarNum).ThisAlias(0).Name
                Btest = MyHeader.VariableInfo(VarNum).ThisAlias(1).Name
            Else
                Atest = MyHeader.VariableInfo(VarNum).ThisAlias(1).Name
                Btest = MyHeader.VariableInfo(VarNum).ThisAlias(0).Name
            End If

        Catch excep As Exception
            Dim ErrLog As New clsErrorLog
            MessageBox.Show("Error: " & excep.Message, "Process Error")
            ErrLog.WriteLogFile(excep.Message & " WW Runs test (alias) error, file = " & CurrentFile)
            ' A failure while reading aliases falls back to showing the numeric values rather than
            ' stopping.
            ErrorFlag = 0
        End Try

        'show calculated values
        txtRuns.Text = String.Format("{0,9}", Format(Nruns, "######"))
        If ErrorFlag = 1 Then
            txtVal1.Text = String.Format("{0,12}", Atest)
            txtVal2.Text = String.Format("{0,12}", Btest)
        Else
            ' The "######" pattern prints nothing for zero, so a zero value is written out as "0"
            ' directly.
            If holdval1 = 0 Then
                txtVal1.Text = String.Format("{0,10}", "0")
            Else
                txtVal1.Text = String.Format("{0,10}", Format(holdval1, "######"))
            End If
            If holdval2 = 0 Then
                txtVal2.Text = String.Format("{0,10}", "0")
            Else
                txtVal2.Text = String.Format("{0,10}", Format(holdval2, "######"))
            End If
        End If
        txtCount1.Text = String.Format("{0,12}", Format(Ncount1, "######"))
        txtCount2.Text = String.Format("{0,12}", Format(Ncount2, "######"))
        txtLowCritical.Text = String.Format("{0,9}", Format(LowG, "######"))
        txtHighCritical.Text = String.Format("{0,9}", Format(HighG, "######"))

    End Sub

    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        Dim sMatrix As String 'build report string here
        Dim PrintMe As New clsPrint
        'print text to text object
        sMatrix = "Variable: "
        ' The report names the variable currently selected, which may differ from the one last
        ' calculated if the selection changed.
        sMatrix = sMatrix & cmbVariables.Items(cmbVariables.SelectedIndex).ToString & ControlChars.NewLine & ControlChars.NewLine

        ' Each label is right-aligned in 35 or 20 characters, and each value in 9, so the lines
        ' form columns.
        sMatrix = sMatrix & String.Format("{0,35}{1,9}{2,20}{3,9}", "Value 1:", txtVal1.Text, _
                            "Count for Value 1:", txtCount1.Text) & ControlChars.NewLine
        sMatrix = sMatrix & String.Format("{0,35}{1,9}{2,20}{3,9}", "Value 2:", txtVal2.Text, _
                            "Count for Value 2:", txtCount2.Text) & ControlChars.NewLine & ControlChars.NewLine

        sMatrix = sMatrix & String.Format("{0,35}{1,9}", "Actual number of runs:", txtRuns.Text) & ControlChars.NewLine

        sMatrix = sMatrix & String.Format("{0,35}{1,9}{2,20}{3,9}", "Lower limit:", txtLowCritical.Text, _
                            "Upper limit:", txtHighCritical.Text) & ControlChars.NewLine

        'send text to window for print
        PrintMe.PrintReport("Wald-Wolfowitz Runs test (small sample), File: " & CurrentFile, PrintDialog1, sMatrix)
    End Sub
End Class
