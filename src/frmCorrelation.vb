''' <summary>
''' Screen for one open file. Calculate fills r, rx and sscp through prelim0 and Corr, and both the
''' grid and the printout read from those, so Print needs a Calculate first.
''' </summary>
Public Class frmCorrelation

    ' Correlation Matrix Formulas

    ' Xbar(j) = Sum(i=1 to n: X(i, j))/n
    ' Xd(i, j) = X(i, j) - Xbar(j)
    ' C(j, k) = Sum(i=1 to n: Xd(i, j) * Xd(i, k))
    ' R(j, k) = C(j, k) / (s(j) * s(k))
    ' Where: Xbar(j) is the mean of column j of X,
    ' s(j) is the square root of C(j, j).

    Private MyHeader As New clsFileHeader
    Private MyDataset As DataSet
    Private MyDatasetr As DataSet
    Private VarData As New VariableData
    Private MyData As New clsFileData(MyHeader)
    Private MyDataTableCorr As DataTable
    Private MyDataTable As New DataTable("FileData")
    Private backwards, SelectedVars() As Integer, IndVarCount As Integer, VarBase() As Integer
    Private MyStep, CurStep, WorkStep, LastStep, MaxStep, DepVar, DepIndex, HitTest As Integer
    Private InitFlag, l(), NoMemory, NumberForced, NumVar, ForwardBackward As Integer
    Private NumberShown As Integer, VarOrder() As Integer, VarIndex() As Integer, StepOrder() As Integer
    Private b() As Double, beta() As Double, pct As Double, std() As Double, sscp(,) As Double
    Private s() As Double, BasePtr() As Double, RegrPtr() As Double
    Private cases As Double, Residuals() As Double, Xbar() As Double, Mat() As Double
    Private ans(11) As Double, Coef() As Double, Means() As Double, StdError() As Double
    Private Tvals() As Double, TProbs() As Double, BetaCoef() As Double, cases_1 As Double
    Private Support() As Double, Betas() As Double, Result() As Double
    Private TestF, MaxF As Double, r(,) As Double, rx(,) As Double, StdDev() As Double, DepSD As Double
    Dim Do_F_In, Do_F_Out, DoTolerance, Proportion, Tolerance, FIn, FOut, ReducedSums, ReducedPro As Double
    Dim CumSums, CumPro, DependentSum, max_f As Double, MultCorCoef, FRatio As Double
    Dim x(,) As Double, StdRegErr, Intercept, MultCorCoefDF, StdRegErrDf, Cases1, Reduction As Double
    Dim MaxSteps, InVars, NextVar, LastVar As Integer
    Dim NumberForeced, NumberIncluded, reg_mat_vars As Integer
    Dim NumberPriority, Variables, IndexDep, SaveBack As Integer
    Private CalcDist As Distribution
    Private RepAdjust() As Group
    Private hold() As Summary

    Private Sub frmCorrelation_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = Me.Text + ":   " + CurrentFile
        If CurrentFile = "" Then
            MessageBox.Show("No file is currently open." + ControlChars.CrLf + "Double-click background for file-variable list." + ControlChars.CrLf + "Use File-Open menu options or Ctrl-O")
            ' Close closes the form during Load; Exit Sub keeps the rest from running without an open file.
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

        MyDataTableCorr = New DataTable("Corr")

        InitListbox()
        InitFlag = 0
        cmbSelect.SelectedIndex = 0
        NumVar = cmbSelect.Items.Count

    End Sub

    ''' <summary>
    ''' All arrays are used from index 1, and slot 0 is never read. rx must have at least m rows,
    ''' since it first holds the raw data and later the m-by-m adjusted sums.
    ''' </summary>
    Public Function Corr(ByVal n As Integer, ByVal m As Integer, ByVal io As Integer, ByVal x(,) As Double, ByVal rx(,) As Double, ByVal r(,) As Double, ByVal b() As Double) As Integer

        ' Corr calculates correlation coefficients for m variables, m >= 1.

        ' Method and notes
        ' The means are taken from the file header; the deviations from
        ' the means are summed, and the sums of products of the deviations
        ' are accumulated and then corrected by the sums of the deviations.

        ' Input values are n, m, x(n, m),and IO.
        ' Where n = number of cases.
        ' m = number of variables.
        ' x(n, m) = data matrix.
        ' Variables
        ' r(i, j) = correlation matrix.
        ' rx(i, j) = adjusted sums of products.
        ' xd(j)   = deviation of a value from its mean.
        ' sx(j)   = sum of variable.
        ' b(j)    = adjusted sum of squares of variable j.
        ' xbar(j) = mean.
        ' StdDev(j) = square root of the adjusted sum of squares.
        ' sscp(i, j) = cross-product matrix.
        ' Returns 2 when a variable has no spread, else 0.

        Dim xd(m) As Double
        Dim nd, fn As Double
        Dim i, j, k, nq As Integer
        Dim sx(m) As Double
        ReDim sscp(m, m)
        Dim v As Double

        Try
            ' n >= m is required because rx(n, m) is reused below for the m-by-m adjusted sums.
            If n < m Or n <= 0 Or m <= 0 Then
                MessageBox.Show("Too few variables relative to case count.")
                Return 0
            End If

            fn = n
            If CInt(fn) < m Then
                MessageBox.Show("Too few cases.")
                Return 0
            End If

            ' Deviations are taken from the header means, not from the means of the values read.
            ' The b() correction below makes the result independent of that choice.
            For i = 1 To m
                Means(i) = MyHeader.GetMean(i - 1)
                Xbar(i) = Means(i)
            Next

            If n < m Then
                nq = n
            Else
                nq = m
            End If
            nd = n
            nq = n

            'read the data
            For i = 1 To n
                For j = 1 To m
                    v = MyData.ReadOneValue(j - 1, i - 1, EXCLUDEMISSINGDATA)
                    If NoMemory = 0 Then
                        x(i, j) = v
                    End If
                    ' rx holds the raw values here. They must all be turned into deviations before
                    ' the adjusted-sums loop overwrites its first m rows.
                    rx(i, j) = v
                    sx(j) += v
                Next
            Next

            'sums of deviations and of their products
            For i = 1 To n
                For j = 1 To m
                    xd(j) = rx(i, j) - Xbar(j)
                Next
                For j = 1 To m
                    ' b(j) sums the deviations from the header mean. It is zero only when the
                    ' header mean equals the actual mean.
                    b(j) += xd(j)
                    ' Only the upper triangle (k >= j) is accumulated here, and the correlation
                    ' step mirrors it.
                    For k = j To m
                        r(j, k) += xd(j) * xd(k)
                    Next
                Next
            Next

            'raw cross products
            For i = 1 To n
                For j = 1 To m
                    For k = 1 To m
                        ' Both triangles are filled, so ShowSSCP can read sscp(j, k) and sscp(k,
                        ' j) interchangeably.
                        sscp(j, k) += x(i, j) * x(i, k)
                    Next
                Next
            Next

            'adjusted sums of products
            For i = 1 To m
                For j = i To m
                    ' Corrects for the header mean differing from the data mean. Example: values 2
                    ' and 4 with a header mean of 2 give r = 4 and b = 2, so rx = 4 - 2*2/2 = 2.
                    ' That is the sum of squares about the true mean of 3.
                    rx(i, j) = r(i, j) - b(i) * b(j) / fn
                    rx(j, i) = rx(i, j)
                Next
                ' Abs keeps Sqrt from returning NaN when rounding leaves a slightly negative sum.
                StdDev(i) = Math.Sqrt(Math.Abs(rx(i, i)))
                b(i) = rx(i, i)
            Next

            'correlations
            For j = 1 To m
                For k = j To m
                    v = StdDev(j) * StdDev(k)
                    ' A variable with no spread gets a correlation of 0 and makes the method return 2;
                    ' the remaining pairs are still computed.
                    If v = 0 Then
                        r(j, k) = 0
                        r(k, j) = 0
                        Corr = 2
                        Continue For
                    End If
                    r(j, k) = rx(j, k) / v
                    r(k, j) = r(j, k)
                Next
            Next

        Catch exErr As Exception
            MessageBox.Show("Error: " + exErr.Message, "Process Error")
        End Try

        Return Corr

    End Function

    Private Sub InitListbox()
        Dim i As Integer
        'After file read, use header table to populate the variable list
        If MyHeader.VariableCount > 0 Then
            With MyHeader
                For i = 0 To .VariableCount - 1
                    cmbSelect.Items.Add(MyHeader.VariableInfo(i).Name)
                Next
            End With

            cmbSelect.SelectedIndex = 0
        End If
    End Sub

    Private Sub InitCorrMatrix()
        Dim s As String
        Dim j As Integer
        Dim iColumnCount As Integer
        Dim n As Integer
        Dim Cases As Integer

        Dim col As DataColumn
        Dim row As DataRow

        Dim MyVarNames(cmbSelect.Items.Count + 1) As String

        Try
            MyDataTableCorr = New DataTable("Corr")

            Cases = 0

            col = Nothing
            row = Nothing

            'first column is blank for variable name
            col = New DataColumn
            col.DataType = System.Type.GetType("System.String")
            col.ColumnName = " "

            MyDataTableCorr.Columns.Add(col)

            'then one column for each variable
            For j = 1 To cmbSelect.Items.Count
                col = New DataColumn
                col.DataType = System.Type.GetType("System.String")
                col.ColumnName = cmbSelect.Items.Item(j - 1).ToString
                MyVarNames(j - 1) = col.ColumnName
                VarData = MyHeader.VariableInfo(j - 1)
                n = VarData.TotalCases + VarData.TotalMissing

                If n > Cases Then Cases = n
                col.Unique = False

                MyDataTableCorr.Columns.Add(col)
            Next

            'point the table to the datasource
            MyDataset = New DataSet
            MyDataset.Tables.Add(MyDataTableCorr)

            DGCorr.SetDataBinding(MyDataset, "Corr")

            'bulk up rows for table
            For j = 0 To NumVar - 1
                row = MyDataTableCorr.NewRow
                MyDataTableCorr.Rows.Add(row)
            Next

            'now load the data table manually each row, one cell at a time
            For j = 0 To NumVar - 1
                For iColumnCount = 1 To NumVar

                    ' Only the lower triangle and the diagonal are shown, and cells above the
                    ' diagonal are blank.
                    If iColumnCount > j + 1 Then
                        s = ""
                    Else
                        ' "#.00000000" prints no leading zero, so 0.5 shows as ".50000000",
                        ' right-aligned in 15 characters.
                        s = String.Format("{0,15}", Format(r(j + 1, iColumnCount), "#.00000000"))
                    End If

                    MyDataTableCorr.Rows(j).Item(iColumnCount) = s

                    'first column is the variable name
                    If j >= 0 And iColumnCount = 1 Then MyDataTableCorr.Rows(j).Item(0) = MyVarNames(j)
                Next
            Next

        Catch exErr As Exception
            MessageBox.Show("Matrix error: " + exErr.Message, "Process Error")
        End Try

    End Sub

    Public Function prelim0() As Integer
        Dim ifail, n, vars, status As Integer

        ' Prelim0 begins with cases in memory, NUMVAR = number of variables.
        'the dynamic allocation method for x matrix should be tried if permitted.

        'Try dynamic allocation of x matix
        Try
            ReDim x(n, NumVar)
            NoMemory = 0
        Catch exError As Exception
            NoMemory = 1
        End Try


        Try
            NumVar = cmbSelect.Items.Count
            vars = NumVar

            ' number of cases
            n = cases

            ' Arrays are sized NumVar so that indices 1 to NumVar are valid.
            ReDim r(NumVar, NumVar)
            ReDim rx(n, NumVar)

            ReDim x(n, NumVar)
            ReDim Means(NumVar)
            ReDim b(NumVar)
            ReDim Xbar(NumVar + 1)
            ReDim StdDev(NumVar + 1)

            ' Calculate simple correlation matrix; put in array r.
            ' Calculate standard deviation (StdDev) and mean (Xbar) by corr.

            'get data and place into r() and rx() matrices
            'and b() sum array

            status = Corr(n, NumVar, 0, x, rx, r, b)

            'correlation matrix
            InitCorrMatrix()

            InitFlag = 1

        Catch exError As Exception
            MessageBox.Show("Matrix init error: " + exError.Message, "Process Error")
        End Try


        Return (ifail)

    End Function


    ''' <summary>
    ''' cases comes from the selected variable, so that variable's count is used as the case count
    ''' for every variable.
    ''' </summary>
    Private Sub btnCalc_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCalc.Click

        cases = MyHeader.GetCases(cmbSelect.SelectedIndex)
        lstSSCP.Items.Clear()

        prelim0()

        'sscp
        ShowSSCP()

    End Sub

    Private Sub ShowSSCP()
        Dim j, x, m As Integer
        Dim s As String

        Try
            x = cmbSelect.SelectedIndex + 1
            ' m is the selected variable's own case count and is the divisor for
            ' variance-covariance.
            m = MyHeader.VariableInfo(x - 1).TotalCases

            'output sscp of x and y
            s = String.Format("{0,-19} {1, 20} {2, 20} {3, 20}     {4, 11}", MyHeader.VariableInfo(x - 1).Name, Format(sscp(x, x), "#,###,###,###,###.00000"), Format(rx(x, x), "#,###,###,###,###.00000"), Format(rx(x, x) / (m - 1), "#,###,###,###,###.00000"), Format(r(x, x), "#.000000"))
            ' The first row is the selected variable against itself. Its variance is rx / (m - 1),
            ' so an adjusted sum of 2 over 3 cases gives 1. With m = 1, the Double division gives
            ' infinity or NaN instead of an error.
            lstSSCP.Items.Add(s)

            'output sscp of x and y
            For j = 0 To (NumVar - 1)
                ' The selected variable is skipped here because it already heads the list, which
                ' leaves NumVar rows in all.
                If j <> x - 1 Then
                    s = String.Format("{0,-19} {1, 20} {2, 20} {3, 20}     {4, 11}", MyHeader.VariableInfo(j).Name, Format(sscp(j + 1, x), "#,###,###,###,###.00000"), Format(rx(j + 1, x), "#,###,###,###,###.00000"), Format(rx(j + 1, x) / (m - 1), "#,###,###,###,###.00000"), Format(r(j + 1, x), "#.000000"))
                    lstSSCP.Items.Add(s)
                End If
            Next

        Catch exErr As Exception
            MessageBox.Show("SSCP error: " + exErr.Message, "Process Error")
        End Try

    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        Dim i, j As Integer
        Dim MyPrint As New clsPrint
        Dim ReportText As String

        Try
            ReportText = "Variable: " + cmbSelect.SelectedItem.ToString + ControlChars.CrLf + ControlChars.CrLf

            ReportText += "Correlation Matrix: " & vbNewLine
            For i = 0 To NumVar - 1
                ReportText += String.Format("{0,15}", MyDataTableCorr.Rows(i).Item(0))
                For j = 1 To NumVar
                    ReportText += MyDataTableCorr.Rows(i).Item(j).ToString
                Next
                ReportText += vbNewLine
            Next
            ReportText += vbNewLine

            ReportText += "Cross Products: " & vbNewLine & vbNewLine
            ReportText += String.Format("{0,-19} {1, 20} {2, 20} {3, 20}     {4, 11}", "Variable", "SSCP", "Adj. SSCP", "Var.Co-Var.", "Correlation") + vbNewLine

            ' Selecting each row changes the list box selection as a side effect. The loop expects
            ' exactly the NumVar rows written by ShowSSCP.
            For i = 0 To NumVar - 1
                lstSSCP.SelectedIndex = i
                ReportText += lstSSCP.Text & vbNewLine
            Next
            ReportText += vbNewLine

            MyPrint.PrintReport("Correlation, File: " + CurrentFile, PrintDialog1, ReportText)

        Catch exErr As Exception
            MessageBox.Show("Printing error: " + exErr.Message, "Process Error")
        End Try

    End Sub
End Class
