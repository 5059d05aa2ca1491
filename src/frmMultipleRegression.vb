Imports System.Windows.Forms.DataGridTableStyle
Imports System.Data.DataRelation
Imports System.IO.File
''' <summary>
''' Stepwise multiple regression window. Variable numbers go through three schemes: file column
''' numbers (SelectedVars values), 1-based matrix positions (1..NumVar, with the dependent variable
''' last), and step positions (the order variables entered, mapped back through l() and VarOrder()).
''' </summary>
Public Class frmMultipleRegression

    Private MyHeader As New clsFileHeader
    Private MyDataset, MyDatasetr As DataSet
    Private VarData As VariableData
    Dim MyData As New clsFileData(MyHeader)
    Private MyDataTable, MyDataTableR, MyDataTableCorr As DataTable
    Private beenHere As Integer, SelectedVars() As Integer, IndVarCount As Integer
    Private NoMemory, FirstCase, FirstVar, DODtdRes As Integer
    Private VarBase() As Integer

    Private x(,) As Double 'The constants and the data matrix 
    Private cases As Double
    Private MyStep, CurStep, WorkStep, LastStep, MaxStep, DepVar, DepIndex, HitTest, l() As Integer
    Private NumberForced, StepFlag, ForwardBackward, NumberShown As Integer
    Private VarOrder(), VarIndex(), StepOrder() As Integer
    Private NumVar, PrintFlag As Integer
    Private b(), beta() As Double
    Private pct As Double
    Private std() As Double
    Private s() As Double
    Private BasePtr() As Double
    Private RegrPtr() As Double
    Private Residuals() As Double
    Private Xbar() As Double
    Private Mat() As Double
    ''' <summary>
    ''' Result slots filled by StepReg: 1 SS reduced this step, 2 proportion reduced this step, 3
    ''' cumulative SS reduced, 4 R^2, 5 total SS of the dependent variable, 6 multiple R, 7 F, 8
    ''' standard error of estimate, 9 intercept, 10 adjusted R^2, 11 standard error adjusted for
    ''' DOF. Slot 0 is never used.
    ''' </summary>
    Private ans(11) As Double
    Private Coef(), Means(), StdError(), Tvals(), TProbs(), BetaCoef(), cases_1 As Double
    Private Support(), Betas(), Result() As Double

    'from REGRESS Program
    Dim TestF, MaxF As Double
    Dim r(,), rx(,) As Double
    Dim StdDev(), DepSD As Double

    'From REGRESS Program
    Private Do_F_In, Do_F_Out, DoTolerance, Proportion, Tolerance, FIn, FOut, ReducedSums, ReducedPro, CumSums, CumPro, DependentSum, max_f, MultCorCoef, FRatio As Double
    Private MaxSteps, InVars, NextVar, LastVar, NumberForeced, NumberIncluded As Integer
    Private reg_mat_vars, NumberPriority, Variables, IndexDep, SaveBack As Integer
    Private CalcDist As Distribution
    Private RepAdjust() As Group 'used to hold specific replication information 
    Private hold() As Summary
    Dim StdRegErr, Intercept, MultCorCoefDF, StdRegErrDf, Cases1, Reduction As Double

#Region " Windows Form Designer generated code "

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call 

    End Sub

#End Region

#Region "methods"

    Private Sub frmMultipleRegression_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Text &= ":   " & CurrentFile
        If CurrentFile = "" Then
            MessageBox.Show("No file is currently open." & vbCrLf & _
                  "Double-click background for file-variable list." & vbCrLf & _
                  "Use File-Open menu options or Ctrl-O")
            Close()
            Exit Sub
        End If

        HitTest = 0 : CurStep = 0

        ErrorFlag = MyHeader.ReadHeaderFile(CurrentFile)
        If ErrorFlag Then
            MessageBox.Show("Too many cases/variables for this version", "Version Limitation")
            Me.Close()
            Exit Sub
        End If

        MyData.OpenDataFile()

        'initialize the Data and the Data Grid 
        MyDataTable = New DataTable("FileData")
        MyDataTableR = New DataTable("Residuals")
        MyDataTableCorr = New DataTable("Corr")
        InitListbox()
        InitGridCoeff()
        InitGridResid()
        ForwardBackward = 0 : NumberShown = 0
        Do_F_Out = 0.0 : Proportion = 0.0
        Do_F_In = 3.0
        Do_F_Out = 3.0
        Tolerance = 0.001

    End Sub

#Region " a.  Variable selection methods"

    Private Sub InitListbox()
        If MyHeader.VariableCount > 0 Then
            For VarNum As Integer = 0 To MyHeader.VariableCount - 1
                lstAvailable.Items.Add(MyHeader.VariableInfo(VarNum).Name)
            Next
            lstAvailable.SelectedIndex = 0
        End If
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Close()
    End Sub

    Private Sub btnControlUnselect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnControlUnselect.Click
        If txtDependentVariable.Text = "" Then Exit Sub
        lstAvailable.Items.Add(txtDependentVariable.Text)
        txtDependentVariable.Text = "" 'clear it out 
        If lstAvailable.Items.Count > 0 Then lstAvailable.SelectedIndex = 0
    End Sub

    Private Sub btnControlSelect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnControlSelect.Click
        If lstAvailable.Text = "" Then Exit Sub
        ' The dependent variable is kept only as text and is taken out of the available list, so
        ' it cannot also be picked as an independent.
        txtDependentVariable.Text = lstAvailable.Text
        ' Remove matches by value, so with two variables of the same name, the first one in the
        ' list is taken out.
        lstAvailable.Items.Remove(lstAvailable.Text)
        If lstAvailable.Items.Count > 0 Then lstAvailable.SelectedIndex = 0
    End Sub

    Private Sub btnSelectAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelectAll.Click
        For i As Integer = 0 To lstAvailable.Items.Count - 1
            lstSelected.Items.Add(lstAvailable.Items(i))
        Next i
        lstAvailable.Items.Clear()
    End Sub

    Private Sub btnSelectOne_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelectOne.Click
        If lstAvailable.Text = "" Then Exit Sub
        lstSelected.Items.Add(lstAvailable.Text)
        lstAvailable.Items.Remove(lstAvailable.Text)
        If lstAvailable.Items.Count > 0 Then lstAvailable.SelectedIndex = 0
    End Sub

    Private Sub btnUnselecteAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUnselecteAll.Click
        For i As Integer = 0 To lstSelected.Items.Count - 1
            lstAvailable.Items.Add(lstSelected.Items(i))
        Next i
        lstSelected.Items.Clear()
        If lstAvailable.Items.Count > 0 Then lstAvailable.SelectedIndex = 0
    End Sub

    Private Sub btnUnselectOne_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUnselectOne.Click
        If lstSelected.Text = "" Then Exit Sub
        lstAvailable.Items.Add(lstSelected.Text)
        lstSelected.Items.Remove(lstSelected.Text)
        If lstAvailable.Items.Count > 0 Then lstAvailable.SelectedIndex = 0

    End Sub

#End Region

#Region "b. Initialization"
    Private Sub InitGridCoeff()

        Try

            'Create a dataColumn object. 
            Dim column As DataColumn

            'col1 = IndVari As String 
            'add column to data table 
            column = New DataColumn
            column.DataType = System.Type.GetType("System.String")
            column.ColumnName = "Ind. Variable"
            column.Unique = False 'can be repeats 
            'Add the column to the table. 
            MyDataTable.Columns.Add(column)

            'col2 = EstiCoef As String 
            column = New DataColumn
            column.DataType = System.Type.GetType("System.String")
            column.ColumnName = "Est. Coef."
            column.Unique = False 'can be repeats 
            MyDataTable.Columns.Add(column)

            'col3 = StdError As String 
            column = New DataColumn
            column.DataType = System.Type.GetType("System.String")
            column.ColumnName = "Std. Error"
            column.Unique = False 'can be repeats 
            MyDataTable.Columns.Add(column)


            'col4 = Beta As String 
            column = New DataColumn
            column.DataType = System.Type.GetType("System.String")
            column.ColumnName = "Beta"
            column.Unique = False 'can be repeats 
            MyDataTable.Columns.Add(column)

            'col5 = TValue As String 
            column = New DataColumn
            column.DataType = System.Type.GetType("System.String")
            column.ColumnName = "T Value"
            column.Unique = False 'can be repeats 
            MyDataTable.Columns.Add(column)

            'col6 = Probability As String 
            column = New DataColumn
            column.DataType = System.Type.GetType("System.String")
            column.ColumnName = "Probability"
            column.Unique = False 'can be repeats 
            MyDataTable.Columns.Add(column)

            'set MyDataset 
            MyDataset = New DataSet
            MyDataset.Tables.Add(MyDataTable)

        Catch exc As Exception
            Dim errlog As New clsErrorLog
            MessageBox.Show("Error: " & exc.Message, "Process Error")
            errlog.WriteLogFile(exc.Message & " Multiple regression init grid error, file = " & CurrentFile)
        End Try

    End Sub

    Private Sub InitGridResid()

        Try


            'Create a dataColumn object. 
            Dim column As DataColumn

            'col1 = Case As String 
            'add column to data table 
            column = New DataColumn
            column.DataType = System.Type.GetType("System.String")
            column.ColumnName = "Case"
            column.Unique = False 'can be repeats 
            'Add the column to the table. 
            MyDataTableR.Columns.Add(column)

            'col2 = Observed As String 
            column = New DataColumn
            column.DataType = System.Type.GetType("System.String")
            column.ColumnName = "Observed"
            column.Unique = False 'can be repeats 
            MyDataTableR.Columns.Add(column)

            'col3 = Predicted As String 
            column = New DataColumn
            column.DataType = System.Type.GetType("System.String")
            column.ColumnName = "Predicted"
            column.Unique = False 'can be repeats 
            MyDataTableR.Columns.Add(column)


            'col4 = Residual As String 
            column = New DataColumn
            column.DataType = System.Type.GetType("System.String")
            column.ColumnName = "Residual"
            column.Unique = False 'can be repeats 
            MyDataTableR.Columns.Add(column)


            'set MyDataset 
            MyDatasetr = New DataSet
            MyDatasetr.Tables.Add(MyDataTableR)

            ' Set datagrid to the dataset 
            DGCorr.SetDataBinding(MyDatasetr, "Residuals")

        Catch exc As Exception
            Dim errlog As New clsErrorLog
            MessageBox.Show("Error: " & exc.Message, "Process Error")
            errlog.WriteLogFile(exc.Message & " Multiple regression init grid (residuals) error, file = " & CurrentFile)
        End Try

    End Sub
    Private Sub InitCorrMatrix()
        Dim Value As String
        Dim colcount, i, MaxCases, ColMaxCases As Integer
        Dim column As DataColumn
        Dim MyRow As DataRow
        Dim TheName() As String

        Try
            ' A second run without Clear would add the same column names to MyDataTableCorr again,
            ' and DataTable rejects duplicate column names.
            If beenHere = 1 Then
                MsgBox("You must click Clear before running another regression")
                Exit Sub
            End If

            ReDim TheName(lstSelected.Items.Count + 1)
            ColMaxCases = 0
            column = Nothing : MyRow = Nothing
            'add column to data table 
            'Add the variable column containing the variable names
            column = New DataColumn
            column.DataType = System.Type.GetType("System.String")
            column.ColumnName = " "
            MyDataTableCorr.Columns.Add(column)

            'then add all the variables
            For colcount = 1 To lstSelected.Items.Count
                column = New DataColumn
                column.DataType = System.Type.GetType("System.String")
                column.ColumnName = lstSelected.Items(colcount - 1).ToString
                TheName(colcount - 1) = column.ColumnName
                VarData = MyHeader.VariableInfo(colcount - 1)
                MaxCases = VarData.TotalCases + VarData.TotalMissing
                If MaxCases > ColMaxCases Then ColMaxCases = MaxCases
                column.Unique = False 'can be repeats 
                'Add the column to the table. 
                MyDataTableCorr.Columns.Add(column)
            Next
            'add dependent variable column 
            column = New DataColumn
            column.DataType = System.Type.GetType("System.String")
            column.ColumnName = txtDependentVariable.Text
            ' The dependent variable's name goes in the last slot, matching its position as matrix
            ' column NumVar.
            TheName(NumVar - 1) = column.ColumnName
            VarData = MyHeader.VariableInfo(colcount)
            column.Unique = False 'can be repeats 
            'Add the column to the table. 
            MyDataTableCorr.Columns.Add(column)

            'set MyDataset 
            MyDataset = New DataSet
            MyDataset.Tables.Add(MyDataTableCorr)

            ' Set datagrid to the dataset
            DGCorr.SetDataBinding(MyDataset, "Corr")

            'Now we have the variables, but we need to create the rows 
            For colcount = 0 To NumVar - 1
                MyRow = MyDataTableCorr.NewRow
                MyDataTableCorr.Rows.Add(MyRow)
            Next
            'Set the data for the Correlation matrix 
            For colcount = 0 To NumVar - 1
                For i = 1 To NumVar
                    ' Only the lower triangle and the diagonal are shown. The matrix is symmetric,
                    ' so the upper cells are blank.
                    If i > colcount + 1 Then
                        Value = ""
                    Else
                        Value = Format(r(colcount + 1, i), "#.00000000")
                    End If
                    ' Grid column i (1..NumVar) matches matrix column i. Column 0 holds the row's
                    ' variable name.
                    MyDataTableCorr.Rows(colcount).Item(i) = Value
                    If colcount >= 0 And i = 1 Then
                        MyDataTableCorr.Rows(colcount).Item(0) = TheName(colcount)
                    End If
                Next
            Next

            beenHere = 1
        Catch exc As Exception
            Dim errlog As New clsErrorLog
            MessageBox.Show("Error: " & exc.Message, "Process Error")
            errlog.WriteLogFile(exc.Message & " Multiple regression corr matrix error, file = " & CurrentFile)
        End Try

    End Sub

    ''' <summary>
    ''' Maps the selected names to file column numbers in SelectedVars. After the first loop item
    ''' equals the number of independents, so the dependent variable lands in the slot right after
    ''' them. The first name match wins.
    ''' </summary>
    Private Function SetVariableIndexes() As Integer
        Dim Var, item As Integer
        Dim name As String
        'set the extra indexes to adjust varindex 
        ReDim VarIndex(NumVar)
        For item = 0 To lstSelected.Items.Count - 1
            name = lstSelected.Items(item).ToString
            'find the name in the array variable
            For Var = 0 To MyHeader.VariableCount - 1
                If MyHeader.VariableInfo(Var).Name = name Then
                    SelectedVars(item) = Var
                    'set the value in varindex for stepreg 
                    VarIndex(item) = 0
                    Exit For
                End If
            Next
        Next

        name = txtDependentVariable.Text
        For Var = 0 To MyHeader.VariableCount - 1
            If MyHeader.VariableInfo(Var).Name = name Then
                SelectedVars(item) = Var
                'set the value in varindex for stepreg 
                VarIndex(item) = 4
                DepVar = Var
                Exit For
            End If
        Next
    End Function
#End Region

#Region " c.  Corr and regression calculations"
    Public Function prelim0() As Integer
        'this step normally done in Run 
        Dim err, cur, casescur As Integer
        Try
            ReDim x(casescur, NumVar)
            NoMemory = 0
        Catch e As Exception
            NoMemory = 1
        End Try
        IndVarCount = lstSelected.Items.Count 'of independent variables 
        ' The dependent variable is placed after all the independents, so it is matrix column
        ' NumVar.
        NumVar = IndVarCount + 1 'add the dependent variable 
        cur = NumVar  'dependent variable is last variable
        casescur = CInt(cases)

        'set up dimension variables here 
        ReDim StdError(NumVar), rx(NumVar, NumVar), Tvals(NumVar), TProbs(NumVar), VarBase(NumVar), Means(NumVar), Coef(NumVar)
        ' rx is sized cases x NumVar because Corr first stores the data in it, then the NumVar x
        ' NumVar cross-product matrix that StepReg sweeps.
        ReDim Support(23), StdError(NumVar), Betas(NumVar), VarOrder(NumVar), StepOrder(NumVar + 2), r(NumVar, NumVar), rx(casescur, NumVar)
        ReDim x(casescur, NumVar)
        ReDim b(NumVar), Xbar(NumVar + 1), StdDev(NumVar + 1)

        ' rx and r come back filled through the array references. InitCorrMatrix then reads r.
        err = Corr(casescur, NumVar, 0, x, rx, r, b)
        'print the result to the datagrid
        Call InitCorrMatrix()

        cases_1 = cases - 1
    End Function

    ''' <summary>
    ''' Returns 0 when there are too few cases (message already shown) and 2 when a variable has
    ''' zero deviation. That variable then correlates 0 and the remaining pairs are still computed.
    ''' </summary>
    Function Corr(ByVal n As Integer, ByVal m As Integer, ByVal io As Integer, _
        ByVal x(,) As Double, ByVal rx(,) As Double, ByVal r(,) As Double, ByVal b() As Double) As Integer

        'correlation and regression matrices module 
        'join base data with regression data 
        'n=number of data vectors (# rows in x) 
        'm=number of indep variables + the dep. variable ( size of each vector system dimension) 
        'io=location of constant vector(if inc. in x) 

        Dim i, k, o, p, lowi As Integer
        Dim ait, tp As Double
        Dim ot, rtp As Double
        Dim delx(), sumork() As Double

        Try
            'Some initial checks. 
            ReDim delx(m), sumork(m)
            If n < m Or n <= 0 Or m <= 0 Then
                MessageBox.Show("Too few variables relative to case count.")
                Corr = 0
                Exit Function
            End If
            tp = n
            If CInt(tp) < m Then
                MessageBox.Show("Too few cases.")
                Corr = 0
                Exit Function
            End If

            'Get the means from the file header 
            For i = 1 To m
                ' Means come from the file header, not from the rows read below. The b(i) * b(o) /
                ' tp correction later removes any gap between the header mean and the sample mean.
                Means(i) = MyHeader.GetMean(SelectedVars(i - 1))
                Xbar(i) = Means(i)
            Next

            If n < m Then
                lowi = n
            Else
                lowi = m
            End If

            'Compute dot products 
            tp = n
            lowi = n
            'Format the array with data from the file 
            For i = 1 To n
                For o = 1 To m
                    ' rx receives a full copy of the data. Its rows 1..m are overwritten by
                    ' cross-products later, so the data that survives is only in x, and only when
                    ' NoMemory = 0.
                    rtp = MyData.ReadOneValue(SelectedVars(o - 1), i - 1, EXCLUDEMISSINGDATA)
                    If NoMemory = 0 Then x(i, o) = rtp
                    rx(i, o) = rtp
                    sumork(o) += rtp
                Next
            Next
            For i = 1 To n
                For o = 1 To m
                    'x is the array of data taken from the data file
                    'xbar is the average of the variable
                    delx(o) = rx(i, o) - Xbar(o)
                Next

                ' b and r accumulate, so they must be zero on entry. The ReDim in prelim0 just
                ' before the call does that.
                For o = 1 To m
                    'b = array of VARIABLE SUM of data
                    b(o) = b(o) + delx(o)
                    For p = o To m
                        'delx is a temp array with a line of data
                        'for variable o - variable mean from files
                        'r is the array of degrees of co-correlation between the variables
                        'this operations adds the products of the variable deviations
                        'from the mean RECURSIVELY for each row
                        r(o, p) = r(o, p) + delx(o) * delx(p)
                    Next
                Next
            Next

            'Convert cross-product sums to covariances 
            For i = 1 To m
                ' Corrected cross-product: sum of d_i * d_o - (sum of d_i) * (sum of d_o) / n. For
                ' values 2, 4, 6 with a header mean of 3: deviations -1, 1, 3, so 11 - 9/3 = 8,
                ' the same as with the true mean 4.
                For o = i To m
                    'r contains the mean products
                    'b(i) contains the variable x from 1 - n
                    'b(o) contians the variable y from 1 - n
                    'this operations adds up the deviations of the two variables
                    'means from files
                    rx(i, o) = r(i, o) - b(i) * b(o) / tp
                    ' Kept symmetric because StepReg reads both d(i,k) and d(k,i).
                    rx(o, i) = rx(i, o)
                Next
                'stddev is the univariate deviation average squared
                'rx contains the sum of the deviations from the mean
                'so this math computes the average from the covariance(dot product) divided by n
                StdDev(i) = Math.Sqrt(Math.Abs(rx(i, i)))
                'b contains the deviations
                b(i) = rx(i, i)
            Next

            'Compute correlation matrix 
            For i = 1 To m
                ' Dividing the corrected cross-products by the root sums of squares gives the
                ' correlation. The n - 1 factors cancel, so r is correct before StdDev is
                ' rescaled.
                For o = i To m
                    ait = StdDev(i) * StdDev(o)
                    ' A constant variable has zero sum of squares, and dividing by it is
                    ' undefined.
                    If ait = 0.0 Then
                        r(i, o) = 0.0
                        r(o, i) = 0.0
                        Corr = 2  '#2 degenerate dist
                        Continue For
                    End If
                    'r contains the dot products for all the variables
                    'STD contains the deviations SQ ROOTED
                    'so this operation divides all the variables by their
                    'average univariate deviations
                    r(i, o) = rx(i, o) / ait
                    r(o, i) = r(i, o)
                Next
            Next

            'Compute the regression matrix 
            ait = Math.Sqrt(tp - 1)
            ' Turns the root sum of squares into a sample standard deviation. For example, sqrt(8)
            ' / sqrt(3 - 1) = 2 for values 2, 4, 6.
            For i = 1 To m
                StdDev(i) = StdDev(i) / ait
            Next
        Catch exc As Exception
            Dim errlog As New clsErrorLog
            MessageBox.Show("Error: " & exc.Message, "Process Error")
            errlog.WriteLogFile(exc.Message & " Multiple regression (calc corr) error, file = " & CurrentFile)
        End Try

    End Function

#End Region

#Region " d. Remaining calculation"
    Private Sub btnCalc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCalc.Click
        Dim item, index, item2, Var As Integer, textline As String
        ' These locals hide the fields of the same names. The VarIndex passed to StepReg is this
        ' one, not the one SetVariableIndexes fills.
        Dim VarIndex(), StepOrder() As Integer
        Dim Support(), CovMatrix(,) As Double
        Dim LastVar, MaxStep, maxstepdf, TestCorr As Integer

        Dim holdvarindex(5) As Integer  'changed from 6 to 5 because varindex was added for the dependent variable
        Dim TempB(LastVar) As Double
        'setup dimension variables 


        Try
            'for stepreg program 
            Do_F_In = 0.0 : Do_F_Out = 0.0 : DoTolerance = 0.0
            CurStep = 0 : LastStep = 0 : pct = 0.0 : TestCorr = 0 : item2 = 0
            If txtDependentVariable.Text.Length = 0 Then
                MessageBox.Show("You must select a dependent variable")
                Exit Sub
            End If
            NumVar = lstSelected.Items.Count + 1
            LastVar = NumVar
            PrintFlag = 0
            MaxStep = MyHeader.VariableCount + 1
            ReDim SelectedVars(LastVar)
            ReDim VarIndex(MaxStep), b(MaxStep), std(MaxStep), StepOrder(MaxStep)
            ReDim l(MaxStep)
            ReDim s(MaxStep)
            ReDim TempB(MaxStep)
            ReDim beta(MaxStep)
            ReDim Support(MaxStep)
            ReDim CovMatrix(MaxStep + 1, MaxStep)

            'set up needed dimension variables 
            Variables = NumVar
            Call SetVariableIndexes()
            DepIndex = lstSelected.Items.Count + 1 'dep variable index 

            'reset all the indexes in ordering array 
            'the index array is used to keep track of what stuff goes where 
            For index = 1 To LastVar
                VarIndex(index) = 0
            Next
            ' Code 3 makes StepReg treat the last column as the dependent variable. All other
            ' entries stay 0, so every independent variable is a free candidate.
            VarIndex(NumVar) = 3 'end of the x-matrix-those remaining are in the 'outvarindex' - not the anova table
            holdvarindex(1) = DepVar + 1 'set position of dependent variable - index variable

            ' The case count is taken from the first selected independent variable.
            cases = MyHeader.CaseCount(SelectedVars(0))
            'the last variable is on the bottom of the matrix
            item = CInt(cases)
            ' Needs more cases than variables + 1. For example, 3 independents (LastVar 4) require
            ' at least 6 cases. pct is 0 here, so its part of the test never stops a run.
            If LastVar < 1 Or item <= LastVar + 1 Or pct >= 1.0 Then
                MessageBox.Show("Too few variables and/or cases or percent reduced = 1.0")
                Exit Sub
            End If

            'get all the variance and cov matrices for corr and regression 
            Call prelim0()
            'saves the means and standard deviations for the output
            For index = 1 To LastVar
                Support(index) = Xbar(index)
                std(index) = StdDev(index)
            Next

            index = 1  'set so it does all of the data by start with first var
            maxstepdf = lstSelected.Items.Count
            'now do the stepwise things 
            'Call stepreg with the following data structures 
            'Input variables:lastvar,item,rx,varindex,pct 
            'output variables:nstep,ans,l,b,std,t,beta 
            Call StepReg(LastVar, item, rx, VarIndex, pct, holdvarindex, ans, l, b)
            Call DoNewResiduals()
            Call DoGraphResiduals(item)
            For index = 0 To lstSelected.Items.Count - 1
                'get the variable name 
                lstSelected.SelectedIndex = index
                textline = String.Format("{0, -25} {1, 20} {2, 20}", lstSelected.Text, Format(Support(index + 1), "0.00000000"), _
                                         Format(std(index + 1), "0.00000000"))
                txtMeansSD.Text &= textline & vbNewLine
            Next
            'get the dependent variable name 
            For Var = 0 To MyHeader.VariableCount - 1
                If txtDependentVariable.Text = MyHeader.VariableInfo(Var).Name Then
                    Exit For
                End If
            Next
            ' After the loop, index equals the number of independents, so index + 1 is the
            ' dependent variable's matrix column.
            textline = String.Format("{0, -25} {1, 20} {2, 20}", txtDependentVariable.Text & " *", Format(Support(index + 1), "0.00000000"), _
                                     Format(std(index + 1), "0.00000000"))
            txtMeansSD.Text &= textline & vbNewLine
        Catch exc As Exception
            Dim errlog As New clsErrorLog
            MessageBox.Show("Error: " & exc.Message, "Process Error")
            errlog.WriteLogFile(exc.Message & " Multiple regression calc error, file = " & CurrentFile)
        End Try
    End Sub

    Public Sub OutputResults(ByVal nstep() As Integer, ByVal ans() As Double, ByVal l() As Integer, _
            ByVal b() As Double, ByVal s() As Double, ByVal t() As Double, ByVal beta() As Double)


        Dim item As Integer, txtline, proby As String, ErrorSS, tProb, CalcDf, MaxDf As Double
        'setup dimensions 

        'for stepreg program 
        VarOrder(nstep(4)) = nstep(5)
        ' VarOrder maps each step number to the matrix column entered at that step.
        CurStep += 1

        ' With CurrentChoice 20, only the step where the count reaches IndVarCount is printed. The
        ' line that follows replaces ans(10) with 1 - (1 - R^2)(n - 1)/(n - k - 1) using the k
        ' variables entered so far. For example, R^2 0.6, n 20, k 3 gives 0.525.
        If CurrentChoice = 20 And CurStep < IndVarCount Then Exit Sub

        'adjust for degrees of freedom 
        ans(10) = 1.0 - (1.0 - ans(4)) * (cases - 1) / (cases - nstep(4) - 1)

        'if currentchoice = stepwise regression then we add extra 
        'information into the database 

        If nstep(4) <= nstep(2) Then
            ' Steps up to nstep(2), the forced count, entered because they were forced, not
            ' because they were chosen.
            txtResult.Text &= "(Variable forced)" & vbCrLf
        End If

        If CurrentChoice = 21 Then
            'step 
            txtline = String.Format("{0, 40} {1,-8}", "Step:", nstep(4))
            txtResult.Text &= "       Sum of Squares Reduced this step: " & _
                    String.Format("{0, 20}", Format(ans(1), "###########.00000000")) & txtline & vbCrLf
            'proportion reduced 
            txtResult.Text &= "           Proportion Reduced this step: " & _
                    String.Format("{0, 20}", Format(ans(2), "###########.00000000")) & vbCrLf
            'cumulative reduced 
            txtResult.Text &= "      Cumulative Sum of Squares Reduced: " & _
                    String.Format("{0, 20}", Format(ans(3), "###########.00000000")) & vbCrLf

            txtResult.Text &= vbCrLf

            'rsquared 
            txtResult.Text &= "                                    R^2: " & _
                    String.Format("{0, 20}", Format(ans(4), "###########.00000000")) & vbCrLf

            'rsquared adjusted for degree of freedom 
            txtResult.Text &= "                 R^2 (adjusted for DOF): " & _
                    String.Format("{0, 20}", Format(ans(10), "###########.00000000")) & vbCrLf

            txtResult.Text &= vbCrLf

            'proportion reduced 
            txtResult.Text &= "Cumulative Proportion Reduced this step: " & _
                    Format(ans(4), "#.########") & "   of   " & Format(ans(5), "#.########") & vbCrLf

            txtResult.Text &= vbCrLf
            If nstep(4) = 1 Then
                txtResult.Text &= "For " & nstep(4) & " variable entered:" & vbCrLf
            Else
                txtResult.Text &= "For " & nstep(4) & " variables entered:" & vbCrLf
            End If

            'this is what happens on stepwise regressions
            txtline = String.Format("{0, -20} {1, 15} {2, 15} {3, 15} {4, 15} {5,15}", "Variable", "Coef.", "Std. Error", "Beta", "t-value", "Prob.")
            txtResult.Text &= txtline & vbCrLf
            'do the data from each variable 
            For item = 1 To nstep(4)
                tProb = TTest(t(item), cases - nstep(4) - 1)
                If tProb < 1.0E-07 Then
                    proby = "<0.000001"
                Else
                    proby = Format(tProb, "#.0000000")
                End If
                ' VarOrder holds 1-based matrix columns, and SelectedVars is 0-based, hence the -
                ' 1.
                txtline = String.Format("{0, -20} {1, 15} {2, 15} {3, 15} {4, 15} {5,15}", _
                            MyHeader.VariableInfo(SelectedVars(VarOrder(item) - 1)).Name, _
                            Format(b(item), "#.00000000"), _
                            Format(s(item), "#.00000000"), _
                            Format(beta(item), "##.00000000"), _
                            Format(t(item), "#.0000000"), _
                            proby)
                txtResult.Text &= txtline & vbCrLf

            Next

            'print the constant
            txtline = String.Format("{0, -15} {1, 20}", "Intercept:", Format(ans(9), "#.00000000"))
            txtResult.Text &= txtline & vbCrLf
            txtResult.Text &= "______________________________________________________________________________________" & vbCrLf
            txtResult.Text &= vbCrLf

        Else
            'final step 
            txtResult.Text &= "              Sum of Squares: " & _
                                String.Format("{0, 20}", Format(ans(3), "###########.00000000")) & vbCrLf
            txtResult.Text &= vbCrLf
            'rsquared 
            txtResult.Text &= "                         R^2: " & _
                    String.Format("{0, 20}", Format(ans(4), "###########.00000000")) & vbCrLf

            'rsquared adjusted for degree of freedom 
            txtResult.Text &= "      R^2 (adjusted for DOF): " & _
                    String.Format("{0, 20}", Format(ans(10), "###########.00000000")) & vbCrLf
            txtResult.Text &= vbCrLf

            'this is what happens only on last step of stepwise regressions
            txtline = String.Format("{0, -20} {1, 15} {2, 15} {3, 15} {4, 15} {5,15}", "Variable", "Coef.", "Std. Error", "Beta", "t-value", "Prob.")
            txtResult.Text &= txtline & vbCrLf
            'do the data from each variable 
            For item = 1 To nstep(4)
                tProb = TTest(t(item), cases - nstep(4) - 1)
                If tProb < 1.0E-07 Then
                    proby = "<0.000001"
                Else
                    proby = Format(tProb, "#.0000000")
                End If
                txtline = String.Format("{0, -20} {1, 15} {2, 15} {3, 15} {4, 15} {5,15}", _
                  MyHeader.VariableInfo(SelectedVars(VarOrder(item) - 1)).Name, _
                                                           Format(b(item), "#.00000000"), _
                                                           Format(s(item), "#.00000000"), _
                                                           Format(beta(item), "##.00000000"), _
                                                           Format(t(item), "#.0000000"), _
                                                           proby)
                txtResult.Text &= txtline & vbCrLf
            Next
            'print the constant
            txtline = String.Format("{0, -15} {1, 20}", "Intercept:", Format(ans(9), "#.00000000"))
            txtResult.Text &= txtline & vbCrLf

            txtResult.Text &= vbCrLf

        End If

        'display afresh with every loop 
        'assign the statistics to the proper textboxes 
        txtProporReduced.Text = Format(ans(2), "#.0000000000")
        txtR2.Text = Format(ans(4), "#.0000000000")
        txtF.Text = Format(ans(7), "#.0000000000")
        txtSE.Text = Format(ans(8), "#.0000000000")
        txtSEDOF.Text = Format(ans(11), "#.0000000000")
        txtIntercept.Text = Format(ans(9), "#.0000000")
        txtR2DOF.Text = Format(ans(10), "#.0000000000")
        txtDOF.Text = cases
        'do the anova table 
        CalcDf = nstep(4)
        ' ANOVA df: regression p, residual cases - p - 1, total cases - 1. For example, 20 cases
        ' and 2 variables give 2, 17 and 19. txtDOF finally shows the residual df, not cases.
        MaxDf = cases - nstep(4) - 1
        'treatment 
        txtTreatmentDOF.Text = Format(CalcDf, "######")
        'error 
        txtErrorDOF.Text = Format(MaxDf, "######")
        'total 
        txtDOF.Text = Format(MaxDf, "######")
        'total 
        txtTotalDOF.Text = Format(cases - 1, "######")
        'treatment 
        'redo the sum of squares from the regression 
        ErrorSS = ans(5) - ans(3)
        ' Residual SS is total SS minus cumulative regression SS, so the three rows always add up.
        txtTreatmentSS.Text = Format(ans(3), "########.000000")
        'error 
        txtErrorSS.Text = Format(ErrorSS, "########.000000")
        'total 
        txtTotalSS.Text = Format(ans(5), "########.000000")
        'treatment 
        txtTreatmentMS.Text = Format(ans(3) / nstep(4), "########.000000")
        'error 
        txtErrorMS.Text = Format(ErrorSS / (cases - nstep(4) - 1), "########.000000")

        'get the probabilities 
        CalcDist.Stat = ans(7)
        CalcDist.DF1 = CalcDf
        CalcDist.DF2 = MaxDf
        Call F_Distribution(CalcDist)
        txtAnovaF.Text = Format(ans(7), "#.0000000000") 'anova
        txtProb.Text = Format(CalcDist.Prob1, "#.0000000000")
    End Sub

    ''' <summary>
    ''' Forward stepwise entry by sweeping the corrected cross-product matrix d. The arrays are
    ''' ByVal references, so writes to d, l, b, nstep and ans reach the caller's arrays.
    ''' DoNewResiduals and OutputResults depend on this, and d (the form's rx) is destroyed by the
    ''' sweep, so a later run needs prelim0 to rebuild it.
    ''' </summary>
    Private Sub StepReg(ByVal m As Integer, ByVal n As Integer, _
                        ByVal d(,) As Double, ByVal idx() As Integer, _
                        ByVal pct As Double, ByVal nstep() As Integer, ByVal ans() As Double, _
                        ByVal l() As Integer, ByVal b() As Double)

        Dim i, j, k, m1, outvarsize, l1, s1, s2, istep, j1, k1, k2, l2, kk2, kk As Integer, level() As Integer
        Dim msq, vrank, vsur, den As Double, std() As Double
        Dim s(), beta(), bx() As Double, t(m) As Double

        'm is the number of variables 
        'n is the number of cases 
        'd is covariance table 
        'idx is the list of variable numbers 
        'pct is the minimum proportion of variance for which entry is considered 
        'nstep contains information on up to 7 stopping rules. 
        '  nstep(4)   step number 
        '  nstep(5)    variable most recently entered 
        'ans(0-10) contains statistical descriptors and results of arithmetic operations. 

        'for stepwise regression program 
        Try
            ReDim level(m), s(m), t(m), beta(m), bx(m), std(m)

            'set mean of y, StdDev array for member 
            For i = 1 To m
                bx(i) = Xbar(i)
                std(i) = StdDev(i)
            Next

            'the dependent variable is the last column in the matrix
            msq = cases - 1.0
            j = 0
            nstep(3) = 0
            ans(3) = 0.0
            ans(4) = 0.0
            m1 = 1

            ' idx codes: 0 means a free candidate (level 1), 1 means forced and entered first
            ' (packed into idx(1..j)), 2 means excluded (level -1, never touched again), and 3
            ' marks the dependent column m1, whose diagonal is the total SS.
            For i = 1 To m   '# command line variables
                ' level: 1 means still a candidate, 0 means entered, -1 means excluded.
                level(i) = 1
                If idx(i) > 0 Then
                    If idx(i) < 2 Then
                        j += 1
                        'copies the order in the file of the independent variable
                        idx(j) = i
                    ElseIf idx(i) = 2 Then
                        'Case 21, 22 stepwise or backward stepwise
                        'if variable is included
                        nstep(3) += 1
                        level(i) = -1
                    Else
                        'when the index = 3
                        m1 = i  'integer
                        nstep(1) = m1
                        'dependent variable is d(myheadervar, myheadervar)
                        ans(5) = d(m1, m1)
                    End If
                End If
            Next

            'set step index 
            nstep(2) = j
            ' Number of steps is every variable except the excluded ones and the dependent. For
            ' example, 4 columns with none excluded gives 3 steps.
            outvarsize = m - nstep(3) - 1

            For istep = 1 To outvarsize
                ' At least one residual degree of freedom must remain after this step, so n -
                ' istep - 1 must be positive.
                If n - istep - 1 <= 0 Then
                    MessageBox.Show("Too few variables and/or cases")
                    Exit Sub
                End If
                den = 0.0  'maximum sum of squares 'initial value 
                ' The first j steps choose only among the forced variables. After that, every
                ' non-dependent candidate competes.
                If istep <= j Then
                    'check the variables that are in
                    'this loop seems slow -- n^n when it only has to be ~n
                    For k = 1 To j  '  # independent variables
                        s1 = idx(k) 'matched by the file matrix numbers
                        If level(s1) > 0 Then
                            ' d(k,m1)^2 / d(k,k) is the drop in residual SS if k entered now. For
                            ' example, a cross-product of 6 with y and a swept diagonal of 4 gives
                            ' 36 / 4 = 9.
                            vrank = d(s1, m1) ^ 2 / d(s1, s1)
                            If den < vrank Then
                                den = vrank
                                s2 = s1  'integer 
                            End If
                        End If
                    Next
                Else

                    'variables left to enter
                    'this is where the algorithm determines the maximum reduction in error
                    'sum of squares
                    For k = 1 To m
                        If k <> m1 Then
                            If level(k) > 0 Then
                                'match var 3 = the dep variable with k
                                vrank = d(k, m1) * d(k, m1) / d(k, k)
                                If den < vrank Then
                                    den = vrank 'maximum sum of squares
                                    's2 is the maximum variable entered
                                    s2 = k 's2 = integer
                                End If
                            End If
                        End If
                    Next
                End If

                ' Stop when nothing reduces the SS, or when the cumulative reduction would reach
                ' the total SS, which would leave no residual and a zero mean square below.
                If (den <= 0.0) Or (ans(5) <= ans(3) + den) Then
                    MessageBox.Show("Ill-formed sum of squares matrix")
                    Exit Sub
                End If
                'vsur proportion reduced this particular step
                'ans[5] cumulative sums for the if-loop
                vsur = den / ans(5)
                ' pct is the smallest proportion of total SS a step must remove. At 0 every
                ' positive reduction enters.
                If vsur < pct Then
                    Exit Sub
                End If
                'set new pivot row and column 
                level(s2) = 0
                l(istep) = s2
                ans(1) = den
                ans(2) = vsur
                'cumulative reduced sums of squares
                ans(3) += den
                'proportion reduced 
                ans(4) += vsur
                nstep(4) = istep
                nstep(5) = s2

                ans(6) = Math.Sqrt(ans(4))
                ' p = istep. Residual df = (cases - 1) - p, MSE = (total SS - regression SS) / df,
                ' F = (SSR / p) / MSE. With a total of 100, SSR of 60, 20 cases and p = 2: df =
                ' 17, MSE = 2.353, F = 30 / 2.353 = 12.75, SE = sqrt(MSE) = 1.534.
                den = istep
                vsur = msq - den
                'standard error
                vsur = (ans(5) - ans(3)) / vsur
                'F=treatment / error in 'Fratio' on screen
                ans(7) = ans(3) / den / vsur
                ans(8) = Math.Sqrt(vsur) 'standard error

                'compute partial correlation coefficients pivot row
                den = d(s2, s2)
                ' Sweep on pivot s2. Excluded columns (level -1) are skipped entirely. Entered
                ' columns get their diagonal updated, and the pivot diagonal becomes 1/den, which
                ' later feeds the coefficient standard errors. The pivot row is divided by den for
                ' every non-excluded column except the pivot itself.
                For k = 1 To m
                    If level(k) >= 0 Then
                        If level(k) <= 0 Then
                            ' Continue For skips the d(s2,k) division below, so the pivot diagonal
                            ' keeps exactly 1/den.
                            If k = s2 Then
                                d(s2, s2) = 1.0 / den
                                Continue For
                            End If
                            'the covariance matrix is stored in (,)
                            'the variables' current dot product plus ...
                            d(k, k) += d(s2, k) * d(s2, k) / den
                        End If
                        'add the product of the dp of the current variable with the 
                        'current dp
                        d(s2, k) = d(s2, k) / den
                    End If
                Next
                'back solve for the regression coefficients
                'set most recent var in file numbering
                b(istep) = d(s2, m1)
                ' Back-substitution runs from the newest step down to step 1. Each b(l1) subtracts
                ' terms for later steps only, so those must already be final, and the loop order
                ' must not be reversed.
                If istep > 1 Then
                    j1 = istep - 1
                    For k = 1 To j1
                        l1 = istep - k
                        k1 = l(l1)
                        b(l1) = d(k1, m1)
                        For k2 = 1 To k
                            l2 = istep - k2 + 1
                            kk2 = l(l2)
                            b(l1) -= d(k1, kk2) * b(l2)
                        Next
                    Next
                End If
                ' Intercept = mean of y minus sum of b(k) * mean of x(l(k)). For example, 10 - 2 *
                ' 3 = 4 with one variable of slope 2 and mean 3.
                ans(9) = bx(m1)
                ' b, s, t and beta are indexed by step position, not by variable. l(k) gives the
                ' matrix column for step k. d(kk,kk) now holds the inverse diagonal, so s(k) = SE
                ' * sqrt(d(kk,kk)).
                For k = 1 To istep
                    kk = l(k)
                    'Regression constant 
                    ans(9) -= b(k) * bx(kk)

                    'standard error of b() 
                    'kk = variable being looked at
                    s(k) = ans(8) * Math.Sqrt(d(kk, kk))
                    't() is a t-test? asking is the coefficient
                    't() signif from 0?
                    't() = b()/ standard error
                    t(k) = b(k) / s(k)
                    'beta(k) = b(k) * std dev. of var being looked at/
                    'std dev. dependent var

                    'This is the beta for the current k
                    'but, it seems redundant since it can be calculated
                    'after the process has finished

                    beta(k) = b(k) * std(kk) / std(m1)
                Next
                'update the variance-covariance matrix prepare to add another row
                'and column next step
                For i = 1 To m
                    ' Only candidate rows are updated. Rows already entered or excluded keep their
                    ' values. Column s2 is changed last, because the inner loop still reads
                    ' d(i,s2).
                    If level(i) > 0 Then

                        For k = 1 To m
                            If level(k) >= 0 Then
                                If k <> s2 Then
                                    'variance-covariance matrix
                                    d(i, k) = d(i, k) - d(i, s2) * d(s2, k)
                                End If
                            End If
                        Next
                        'variance-covariance matrix
                        d(i, s2) = d(i, s2) / -den
                    End If
                Next

                'correction for degrees of freedom
                vsur = n - nstep(4)
                ' vsur = (cases - 1) / (n - p). ans(10) here is the square root of the adjusted
                ' R^2, and OutputResults replaces it before display. ans(11) scales SE by the same
                ' ratio.
                vsur = msq / vsur
                ans(10) = Math.Sqrt(1.0 - (1.0 - ans(6) ^ 2) * vsur)
                ans(11) = ans(8) * Math.Sqrt(vsur)

                ' Called once per step, so every step can be printed.
                OutputResults(nstep, ans, l, b, s, t, beta)  'printout results subroutine

                If istep = outvarsize Then
                    Exit Sub
                End If

            Next
        Catch exc As Exception
            Dim errlog As New clsErrorLog
            MessageBox.Show("Error: " & exc.Message, "Process Error")
            errlog.WriteLogFile(exc.Message & " Multiple regression (stepwise) error, file = " & CurrentFile)
        End Try

    End Sub

    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        MyDataTable = Nothing : MyDataTableR = Nothing : MyDataTableCorr = Nothing
        CurStep = 0
        ' Resetting beenHere and building new tables lets InitCorrMatrix run again. A DataTable
        ' already held by a DataSet cannot be added to the new one, hence the fresh tables.
        beenHere = 0
        MyDataTable = New DataTable("FileData")
        MyDataTableR = New DataTable("Residuals")
        MyDataTableCorr = New DataTable("Corr")

        'select all the variables
        'put them in the available variables listbox
        Call btnUnselecteAll_Click(sender, e)
        If txtDependentVariable.Text <> "" Then lstAvailable.Items.Add(txtDependentVariable.Text)
        txtDependentVariable.Text = ""
        txtMeansSD.Text = ""
        txtResult.Text = ""
        txtProporReduced.Text = ""
        txtR2.Text = ""
        txtF.Text = ""
        txtSE.Text = ""
        txtSEDOF.Text = ""
        txtIntercept.Text = ""
        txtR2DOF.Text = ""
        txtDOF.Text = ""
        txtTreatmentDOF.Text = ""
        txtErrorDOF.Text = ""
        txtTotalDOF.Text = ""
        txtTreatmentSS.Text = ""
        txtErrorSS.Text = ""
        txtTotalSS.Text = ""
        txtTreatmentMS.Text = ""
        txtErrorMS.Text = ""
        txtAnovaF.Text = ""
        txtProb.Text = ""
        lstResiduals.Items.Clear()

    End Sub

    Private Sub DoGraphResiduals(ByVal n As Integer)
        Dim i As Integer

        Try
            'initialize pro-essentials properties
            Pesgo1.PeData.Subsets = 1
            Pesgo1.PeData.Points = n
            Pesgo1.PeData.UsingXDataii = True
            Pesgo1.PeData.UsingYDataii = True
            For i = 1 To n
                ' x is the case number and y is that case's residual. Residuals is 1-based, like
                ' the loop; chart points are 0-based.
                Pesgo1.PeData.Xii(0, i - 1) = i
                Pesgo1.PeData.Yii(0, i - 1) = Residuals(i)
            Next
            Pesgo1.PeColor.BitmapGradientMode = True
            Pesgo1.PeColor.QuickStyle = Gigasoft.ProEssentials.Enums.QuickStyle.LightNoBorder
            Pesgo1.PeGrid.LineControl = Gigasoft.ProEssentials.Enums.GridLineControl.Both
            Pesgo1.PeGrid.Option.YAxisLongTicks = True
            Pesgo1.PePlot.Option.BestFitDegree = CType(2, Gigasoft.ProEssentials.Enums.BestFitDegree)
            Pesgo1.PePlot.Method = CType(10, Gigasoft.ProEssentials.Enums.SGraphPlottingMethod)
            Pesgo1.PeUserInterface.Allow.ZoomStyle = CType(1, Gigasoft.ProEssentials.Enums.ZoomStyle)
            Pesgo1.PeString.MainTitle = "Residuals"
            Pesgo1.PeString.SubTitle = ""
            Pesgo1.PeString.XAxisLabel = "Cases"
            Pesgo1.PeString.YAxisLabel = "Residual"
            Pesgo1.PeColor.SubsetColors(0) = Color.White
            Pesgo1.PeColor.AxisBackColor = Color.Green
            Pesgo1.PePlot.MarkDataPoints = True
            'translucent bars, shadows and antialiasing can cause problems when
            'making metafiles for reports.
            'Many reports will not accept translucent colors or even solid colors
            'if they have translucent data superimposed over them.
            Pesgo1.PeConfigure.PrepareImages = True
            Pesgo1.PeConfigure.CacheBmp = True
            Pesgo1.PeUserInterface.Allow.FocalRect = False
            Pesgo1.PeFont.Fixed = True
            Pesgo1.PePlot.Option.GradientBars = 8
            Pesgo1.PeConfigure.TextShadows = CType(1, Gigasoft.ProEssentials.Enums.TextShadows)
            Pesgo1.PeFont.MainTitle.Bold = True
            Pesgo1.PeFont.SubTitle.Bold = True
            Pesgo1.PeFont.Label.Bold = True
            Pesgo1.PePlot.Option.LineShadows = True
            Pesgo1.PeFont.FontSize = Gigasoft.ProEssentials.Enums.FontSize.Large
            Pesgo1.PeUserInterface.Scrollbar.ScrollingHorzZoom = True
            Pesgo1.PeConfigure.RenderEngine = Gigasoft.ProEssentials.Enums.RenderEngine.GdiPlus
            Pesgo1.PeConfigure.AntiAliasGraphics = True
            Pesgo1.PeConfigure.AntiAliasText = True
            Pesgo1.Refresh()
        Catch exc As Exception
            Dim errlog As New clsErrorLog
            MessageBox.Show("Error: " & exc.Message, "Process Error")
            errlog.WriteLogFile(exc.Message & " Multiple regression (graph residuals) error, file = " & CurrentFile)
        End Try

    End Sub

    ''' <summary>
    ''' Predictions use intercept + sum of b(i) * x(l(i)) in step order. The loop covers every
    ''' selected variable, so it expects the stepwise pass to have entered all of them.
    ''' </summary>
    Private Function DoNewResiduals() As Integer
        Dim item As Integer, yvar As Double
        Dim DepTotal, msm, ot, tp As Double
        Dim MaxVar As Integer, DepMean As Double, TsqBeta(), TsqStd() As Double
        Dim reg_vect() As Double, Predict() As Double, testxr As String
        Dim DWSum1, DWSum2, TempVal, TestDW As Double, i, nd, RegSize As Integer
        Dim DependY() As Double
        Dim ResultFlag As Integer


        Try
            MaxVar = lstSelected.Items.Count
            RegSize = 2 + 2 * (NumVar + 2) + (NumVar + 2) * (NumVar + 2)
            ReDim reg_vect(RegSize)
            'set predicted y for zvar = intercept 
            DepMean = ans(9)
            ReDim TsqBeta(MaxVar + 1), TsqStd(MaxVar + 1)
            ReDim Residuals(CInt(cases + 1))
            ReDim DependY(CInt(cases + 1)), Predict(CInt(cases + 1))
            For item = 0 To MaxVar
                TsqStd(item) = MISSING  'Z in DBase
            Next

            DepTotal = 0.0
            tp = 0.0
            ot = 0.0
            'set the predicted values in ytest 
            nd = CInt(cases)
            RegSize = nd

            For item = 1 To RegSize
                If NoMemory = 1 Then
                    DependY(item) = MyData.ReadOneValue(DepVar + 1, item - 1, INCLUDEMISSINGDATA)
                Else
                    ' DepIndex is the last matrix column, where prelim0 placed the dependent
                    ' variable.
                    DependY(item) = x(item, DepIndex)
                End If
            Next

            For item = 1 To RegSize

                msm = 0.0
                For i = 1 To MaxVar
                    'if variables are not missing 
                    If NoMemory = 1 Then
                        yvar = MyData.ReadOneValue(l(i) - 1, item - 1, INCLUDEMISSINGDATA)
                    Else
                        yvar = x(item, l(i))
                    End If
                    ' A value of 1.0E-308 stops the sum, so that case's prediction falls back to
                    ' about the intercept.
                    If yvar = MISSING Then
                        msm = MISSING
                        Exit For
                    Else
                        yvar = b(i) * yvar
                        msm += yvar  'sums minus mean
                    End If
                Next
                Predict(item) = msm + DepMean

                'set the residual values in zfinal 
                Residuals(item) = DependY(item) - Predict(item)
                'You can do calculations on DependY(), Predict() and Residual() arrays to get R^2 or others
                testxr = String.Format("{0, 5}  {1, 13}  {2, 13}  {3, 13}", item, Format(DependY(item), "#####.00000"), _
                                       Format(Predict(item), "#####.00000"), Format(Residuals(item), "#####.00000"))
                lstResiduals.Items.Add(testxr)
            Next
            'Durbin-Watson
            DWSum1 = 0.0
            DWSum2 = 0.0
            ' Durbin-Watson = sum of (e_t - e_t-1)^2 / sum of e_t^2. The loop starts at 2, so
            ' e_1^2 is added to the denominator afterwards. For residuals 1, -1, 1: 8 / 3 = 2.667.
            For item = 2 To nd
                TempVal = Residuals(item) - Residuals(item - 1)
                DWSum1 = DWSum1 + TempVal * TempVal
                DWSum2 = DWSum2 + Residuals(item) * Residuals(item)
            Next
            DWSum2 = DWSum2 + Residuals(1) * Residuals(1)

            ' If every residual is zero, both sums are 0 and the Double division yields NaN rather
            ' than an exception.
            TestDW = DWSum1 / DWSum2
            txtDW.Text = Format(TestDW, "###.#####")

            'added in to pass back a value -- could stop a run
            ResultFlag = 1
        Catch exc As Exception
            Dim errlog As New clsErrorLog
            MessageBox.Show("Error: " & exc.Message, "Process Error")
            errlog.WriteLogFile(exc.Message & " Multiple regression (calc resid) error, file = " & CurrentFile)
        End Try
        Return (ResultFlag)

    End Function


#End Region

#End Region

#Region " Event handlers"
    Private Sub lstAvailable_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstAvailable.DoubleClick
        If lstAvailable.Text = "" Then Exit Sub
        lstSelected.Items.Add(lstAvailable.Text)
        lstAvailable.Items.Remove(lstAvailable.Text)
        If lstAvailable.Items.Count > 0 Then lstAvailable.SelectedIndex = 0
    End Sub

    Private Sub lstSelected_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstSelected.DoubleClick
        If lstSelected.Text = "" Then Exit Sub
        lstAvailable.Items.Add(lstSelected.Text)
        lstSelected.Items.Remove(lstSelected.Text)
        If lstAvailable.Items.Count > 0 Then lstAvailable.SelectedIndex = 0
    End Sub

    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        Dim PrintChoice As Integer
        Dim MyPrint As New clsPrint
        Dim r As Integer
        Dim TempResults As String
        Dim Printoptions As New frmMultipleRegressionPrintOptions
        Printoptions.ShowDialog()
        ' The options dialog leaves its choices in PrinterOptions. Nothing is printed unless at
        ' least one slot is nonzero.
        For r = 0 To 4
            PrintChoice = PrinterOptions(r)
            If PrintChoice <> 0 Then Exit For
        Next
        If PrintChoice = 0 Then Exit Sub

        TempResults = "Stepwise Multiple Regression: " & CurrentFile & vbCrLf
        'Results
        If PrinterOptions(0) = 1 Then TempResults &= txtResult.Text & vbCrLf
        'Anova
        If PrinterOptions(1) = 1 Then
            Dim RegTxt As String
            RegTxt = String.Format("{0, 15} {1, 18} {2, 10} {3, 18} {4, 18} {5, 18}", " ", "Sum of Squares", "DOF", "Mean Squares", "F Ratio", "Probability")
            TempResults &= RegTxt & vbCrLf
            RegTxt = String.Format("{0, -15} {1, 18} {2, 10} {3, 18} {4, 18} {5, 18}", "Regression:", _
                                    txtTreatmentSS.Text, txtTreatmentDOF.Text, txtTreatmentMS.Text, txtAnovaF.Text, txtProb.Text) & vbCrLf
            RegTxt &= String.Format("{0, -15} {1, 18} {2, 10} {3, 18}", "Residual:", _
                                    txtErrorSS.Text, txtErrorDOF.Text, txtErrorMS.Text) & vbCrLf
            RegTxt &= String.Format("{0, -15} {1, 18} {2, 10}", "total:", txtTotalSS.Text, txtTotalDOF.Text) & vbCrLf
            TempResults &= RegTxt & vbCrLf
        End If
        'Correlation
        If PrinterOptions(2) = 1 Then
            Dim RegTxt, RowTxt As String
            RegTxt = vbCrLf & "Correlation Matrix" & vbCrLf & vbCrLf
            RowTxt = ""
            ' Reads rows from MyDataTableCorr, so a Calculate since the last Clear must have
            ' filled it.
            For r = 0 To NumVar - 1
                For c As Integer = 0 To NumVar
                    RegTxt &= String.Format("{0,-13}", MyDataTableCorr.Rows(r)(c))
                Next
                RegTxt &= vbCrLf
            Next
            TempResults &= RegTxt & vbCrLf
        End If
        'Residuals
        If PrinterOptions(3) = 1 Then
            TempResults &= "Residuals" & vbCrLf
            Dim RegTxt As String
            ' The same column widths as the residual rows built in DoNewResiduals, so the header
            ' lines up with them.
            RegTxt = String.Format("{0, 5}  {1, 13}  {2, 13}  {3, 13}", "Case", "Observed", "Predicted", "Residual") & vbCrLf
            TempResults &= RegTxt
            For r = 0 To lstResiduals.Items.Count - 1
                TempResults &= lstResiduals.Items(r).ToString & vbCrLf
            Next
        End If
        MyPrint.PrintReport("Stepwise Multiple Regression: " & CurrentFile, PrintDialog1, TempResults)

    End Sub
#End Region

End Class
