Option Strict Off
Option Explicit On

Public Class frmCoxStuart

        Dim MyHeader As New clsFileHeader           'Holds file's header information
        Dim VarData As Globals.VariableData   'structure for variable information
        Dim MyData As New clsFileData(MyHeader)              'Holds file's data information
        Dim MyData2 As New clsFileData(MyHeader)              'Holds file's data information
        Dim RowValues() As Double             'Array to store values of x variable
        Dim ColValues() As Double             'Array to store values of y variable
        Dim Matrix(,) As Double               'Matrix for table values
        Dim Expected() As Double              'Matrix for expected values
        Dim RawRowData() As Double            'Holds data for each row
        Dim RawColData() As Double            'Holds data for each column
        Dim RowCounts() As Integer            'Cases in each row
        Dim ColCounts() As Integer            'Cases in each column
        Dim rowcount As Integer               'Count variable for rows
        Dim rows As Integer                   'Number of table rows
        Dim cols As Integer                   'Number of table columns
        Dim grandtotal As Double              'Overall sum of all table values
        Dim coltotal As Double                'Column sum, use for totals at end of table totals
        Dim CalcDist As Globals.Distribution   'Calculation values and probabilities
        Dim cases As Integer                  'Cases for variable, other than missing
        Dim MissingData As Integer            'Variable containing # of missing cases for a specific variable.
        Dim VariableIndexes() As Integer      'Array for holding variables Column Numbers from original dataset
        Dim MyDataTable As New DataTable("FileData")          'Datatable to hold the data
        Dim MyDataset As DataSet             'Dataset to hold the data
        Dim ProbList() As Globals.DistributionList

    Private Sub frmCoxStuart_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If CurrentFile <> Nothing Then
            ErrorFlag = MyHeader.ReadHeaderFile(CurrentFile)
            If ErrorFlag <> 0 Then
                MessageBox.Show("Too many cases/variables for this version", "Version Limitation")
                Me.Close()
            Else
                MyData.OpenDataFile()
                InitVariableList(cmbVariable, MyHeader)  'Initialize variable list
            End If
        End If
    End Sub

    ''' <summary>
    ''' Runs the test on the selected variable and fills in the result boxes.
    ''' </summary>
    Private Sub btnCalc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCalc.Click
        Dim Prob As Double
        Dim x As Integer
        Dim Nd As Integer
        Dim Nu As Integer
        Dim n As Integer
        Dim Nz As Integer
        Dim z As Double
        Dim VariableColumn As Integer
        Dim Group1() As Double
        Dim Group2() As Double
        Try
            'Clear and load variables
            VariableColumn = cmbVariable.SelectedIndex
            cases = MyHeader.GetCases(VariableColumn)                   'Load variable list

            'Load the two groups
            ReDim Group1(cases)
            ReDim Group2(cases)
            ' Nu is at most cases \ 2, so an array sized to cases always has room for index n.
            ReDim ProbList(cases)

            ' x is the number of pairs and n is the offset of the second half. For odd counts the
            ' middle value is left out: with cases = 7, x = 3 and n = 4, so the pairs are (0,4),
            ' (1,5) and (2,6), and index 3 is never read.
            n = cases \ 2
            If cases Mod 2 = 1 Then
                n = n + 1
            End If
            x = cases \ 2
            Nz = 0
            Nd = 0
            For i As Integer = 0 To x - 1
                Group1(i) = MyData.ReadOneValue(VariableColumn, i, EXCLUDEMISSINGDATA)
                Group2(i) = MyData.ReadOneValue(VariableColumn, i + n, EXCLUDEMISSINGDATA)
                ' A pair where either value equals 1.0E-308, or a tied pair, is skipped and is not
                ' counted in Nu, Nz or Nd.
                If Group1(i) = MISSING Or Group2(i) = MISSING Or Group2(i) = Group1(i) Then Continue For
                Nu = Nu + 1
                If Group2(i) > Group1(i) Then
                    Nz = Nz + 1
                Else
                    Nd = Nd + 1
                End If
            Next i
            txtUntied.Text = String.Format("{0,12}", Format(Nu, "######"))
            txtIncreased.Text = String.Format("{0,12}", Format(Nz, "######"))
            txtDecrease.Text = String.Format("{0,12}", Format(Nd, "######"))
            txtExpected.Text = String.Format("{0,12}", Format(Nu * 0.5, "######"))
            txtSD.Text = String.Format("{0,12}", Format(Math.Sqrt(Nu * 0.25), "###.00000000"))

            ' With Nu = 10 and Nz = 8, z = (8 - 5) / Sqrt(2.5) = 1.897. When Nu is 0 this is 0 /
            ' 0, which gives NaN in Double arithmetic rather than an error.
            z = (Nz - 0.5 * Nu) / Math.Sqrt(0.25 * Nu)

            Prob = Binomial(Nu, 0.5, ProbList)
            ' n no longer holds the half size here. It now holds the smaller of the increased and
            ' decreased counts, and the binomial lookup uses it as the lower tail.
            If Nz > Nd Then
                n = Nd
            Else
                n = Nz
            End If
            Prob = ProbList(Math.Abs(n)).CumProb
            lblProb.Text = "P(K <= " & n.ToString & " | " & Nu.ToString & ", 0.50):"
            txtZ.Text = String.Format("{0,12}", Format(z, "###.00000000"))
            txtZProb.Text = String.Format("{0,12}", Format(1 - gauss(z), "###.00000000"))
            txtProb.Text = String.Format("{0,12}", Format(Prob, "#.00000000"))

            ' The data file is closed and opened again, so it is left open for the next Calculate
            ' click.
            MyData.CloseData()
            MyData.OpenDataFile()

        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message, "Data Error")
        End Try
    End Sub

    ''' <summary>
    ''' The report is built from the text boxes, so it shows whatever the last calculation
    ''' displayed. With no variable selected, SelectedItem is Nothing and the error is caught below.
    ''' </summary>
    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        Dim Prt As New clsPrint                 'Printing object
        Dim tempstring As String

        Try
            tempstring = "Cox-Stuart on variable: " & cmbVariable.SelectedItem.ToString & vbCrLf & vbCrLf
            tempstring = tempstring & String.Format("{0,30}{1,15}{2,30}{3,15}", "Untied pairs:", txtUntied.Text, _
            "Standard Deviation:", txtSD.Text) & vbCrLf
            tempstring = tempstring & String.Format("{0,30}{1,15}{2,30}{3,15}", "Increased pairs:", txtIncreased.Text, _
            "Z:", txtZ.Text) & vbCrLf
            tempstring = tempstring & String.Format("{0,30}{1,15}{2,30}{3,15}", "Decreased pairs:", txtDecrease.Text, _
            "Probability (1-Tail):", txtZProb.Text) & vbCrLf
            tempstring = tempstring & String.Format("{0,30}{1,15}{2,30}{3,15}", "Expected value:", txtExpected.Text, _
            lblProb.Text, txtProb.Text) & vbCrLf & vbCrLf
            Prt.PrintReport("Cox-Stuart, File: " & CurrentFile, PrintDialog1, tempstring)
        Catch ex As Exception
            MessageBox.Show("Print error: " & ex.Message, "Process Error")
        End Try

    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Close()
    End Sub

End Class
