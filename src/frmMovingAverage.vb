' Computes a moving average for one variable of the open data file, lists it case by case, and
' plots it against the raw values. On load, the header of CurrentFile is read and the variable
' combo is filled. The Calc button reads the chosen variable into x, checks the term, and passes
' both arrays to DoMovingAverage, which fills MovingAverage. The list and the graph then read
' these shared fields, and printing reads the list, so all three reflect only the latest
' calculation. Close releases the header through CloseFileHeader before the form closes.
Option Explicit On
Option Strict On
Imports VB = Microsoft.VisualBasic
Public Class frmMovingAverage

    Private cases As Integer
    Private ElementsUsed As Integer
    Private ADFlag As Integer
    Private RDigits As Integer
    ''' <summary>
    ''' term is the window length, taken from txtTerm by btnCalc and later read by FillResultList to
    ''' decide which rows carry an average.
    ''' </summary>
    Private mCases As Integer, term As Integer
    Dim MyHeader As New clsFileHeader
    Private MyDataTable As New DataTable("Aliases")
    Private MyDataset As DataSet
    Private VarData As VariableData
    ''' <summary>
    ''' Built from MyHeader, which Load fills from CurrentFile before any calculation reads data.
    ''' </summary>
    Private MyData As New clsFileData(MyHeader)
    ''' <summary>
    ''' Sized in btnCalc and filled by DoMovingAverage, index-aligned with x, so entry i belongs to
    ''' case i + 1.
    ''' </summary>
    Private MovingAverage() As Double
    Private mean As Double, x() As Double

    Private Sub frmMovingAverage_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' The file name is appended to the existing caption before the empty check, so the caption
        ' changes even when no file is open.
        Me.Text = Me.Text & CurrentFile
        If CurrentFile = "" Then
            MessageBox.Show("No file is currently open. Use File-Open menu options")
            Exit Sub
        End If
        ' A nonzero result stops setup and closes the form, so no variable list or chart text is
        ' prepared.
        ErrorFlag = MyHeader.ReadHeaderFile(CurrentFile)
        If ErrorFlag <> 0 Then
            MessageBox.Show("Too many cases/variables for this version", "Version Limitation")
            Me.Close()
            Exit Sub
        End If
        InitVariableList(cmbVariables, MyHeader)
        ' Selecting index 0 assumes InitVariableList added at least one variable.
        cmbVariables.SelectedIndex = 0
        lblVariable.Text = cmbVariables.Text

        Pesgo1.PeString.MainTitle = "Moving Average"
        Pesgo1.PeString.SubTitle = ""
        Pesgo1.PeString.XAxisLabel = "Case"
        Pesgo1.PeString.YAxisLabel = "Actual and Average"

    End Sub

    Private Sub DoGraphMovingAverage(ByVal n As Integer)
        Dim i As Integer
        Try
            ' set basics for displaying data
            Pesgo1.PeData.Subsets = 2
            ' Both subsets share the X values 1..n, so each raw value and its average plot at the
            ' same case number.
            Pesgo1.PeData.Points = n
            Pesgo1.PeData.UsingXDataii = True
            Pesgo1.PeData.UsingYDataii = True
            For i = 0 To n - 1
                Pesgo1.PeData.Xii(0, i) = CDbl(i + 1)
                Pesgo1.PeData.Xii(1, i) = CDbl(i + 1)
                Pesgo1.PeData.Yii(0, i) = x(i)
                Pesgo1.PeData.Yii(1, i) = MovingAverage(i)
            Next

            ' do graph
            Pesgo1.PeColor.BitmapGradientMode = True
            Pesgo1.PeColor.QuickStyle = Gigasoft.ProEssentials.Enums.QuickStyle.LightNoBorder
            Pesgo1.PeGrid.LineControl = Gigasoft.ProEssentials.Enums.GridLineControl.Both
            Pesgo1.PeGrid.Option.YAxisLongTicks = True
            Pesgo1.PePlot.Method = Gigasoft.ProEssentials.Enums.SGraphPlottingMethod.Line
            Pesgo1.PeUserInterface.Allow.ZoomStyle = Gigasoft.ProEssentials.Enums.ZoomStyle.Transparent

            ' The title uses the term text as typed, not the value held in term.
            Pesgo1.PeString.MainTitle = txtTerm.Text & "-Term Moving Average"
            Pesgo1.PeString.SubTitle = ""
            Pesgo1.PeString.XAxisLabel = "Case"
            Pesgo1.PeString.YAxisLabel = "Actual and Average"
            Pesgo1.PeLegend.SubsetPointTypes(0) = Gigasoft.ProEssentials.Enums.PointType.DotSolid
            Pesgo1.PeLegend.SubsetPointTypes(1) = Gigasoft.ProEssentials.Enums.PointType.UpTriangleSolid
            Pesgo1.PeColor.SubsetColors(0) = Color.Black
            Pesgo1.PeColor.SubsetColors(1) = Color.Red
            Pesgo1.PeColor.AxisBackColor = Color.LightGray
            Pesgo1.PeString.SubsetLabels(0) = "Raw Data"
            Pesgo1.PeString.SubsetLabels(1) = "Moving Average"
            Pesgo1.PePlot.MarkDataPoints = True

            Pesgo1.PeConfigure.PrepareImages = True
            Pesgo1.PeConfigure.CacheBmp = True
            Pesgo1.PeUserInterface.Allow.FocalRect = False
            Pesgo1.PeFont.Fixed = True
            Pesgo1.PePlot.Option.GradientBars = 8
            Pesgo1.PeConfigure.TextShadows = Gigasoft.ProEssentials.Enums.TextShadows.Shadows
            Pesgo1.PeFont.MainTitle.Bold = True
            Pesgo1.PeFont.SubTitle.Bold = True
            Pesgo1.PeFont.Label.Bold = True
            Pesgo1.PePlot.Option.LineShadows = True
            Pesgo1.PeFont.FontSize = Gigasoft.ProEssentials.Enums.FontSize.Large
            Pesgo1.PeUserInterface.Scrollbar.ScrollingHorzZoom = True

            Pesgo1.PeConfigure.RenderEngine = Gigasoft.ProEssentials.Enums.RenderEngine.GdiPlus
            Pesgo1.PeConfigure.AntiAliasGraphics = True
            Pesgo1.PeConfigure.AntiAliasText = True
            ' Applies all settings above; without it the chart keeps showing the previous data and
            ' styling.
            Pesgo1.PeFunction.ReinitializeResetImage()

        Catch ex As Exception
            Dim mlog As New clsErrorLog
            MessageBox.Show("Error: " & ex.Message, "Process Error")
            mlog.WriteLogFile(ex.Message & " Moving ave graph error, file = " & CurrentFile)
        End Try

    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        ' Releases the header read in Load before the form goes away.
        MyHeader.CloseFileHeader()
        Me.Close()
    End Sub

    Private Sub btnCalc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCalc.Click
        Dim i As Integer, tee As Double, j As Integer
        Try
            j = cmbVariables.SelectedIndex
            lblVariable.Text = cmbVariables.Text
            cases = MyHeader.GetCases(j)
            ' ReDim gives cases + 1 elements (indices 0..cases), one more than the loops use.
            ReDim x(cases), MovingAverage(cases)
            If txtTerm.Text = "" Then
                MessageBox.Show("Enter a positive integer for term.")
                Exit Sub
            End If
            ' Non-numeric text makes CInt throw, which the Catch below reports and logs.
            term = CInt(txtTerm.Text)
            If term < 0 Then term = Math.Abs(term)
            ' The window must be shorter than the series. For example, with 10 cases a term of 10
            ' is rejected and 9 is accepted.
            If term >= cases Then
                MessageBox.Show("Term cannot equal or exceed number of cases")
                Exit Sub
            End If
            tee = CDbl(term)
            For i = 0 To cases - 1
                MyData.ReadOneVariable(x, j, EXCLUDEMISSINGDATA)
            Next

            ' A return of 1 means success; only then are the list and graph rebuilt, so a failure
            ' leaves the previous results on screen.
            If DoMovingAverage(x, MovingAverage, cases, term) = 1 Then
                FillResultList(cases)
                DoGraphMovingAverage(cases)
                Me.Refresh()
            Else
                MessageBox.Show("Could not calculate moving average.")
            End If
        Catch ex As Exception
            Dim mlog As New clsErrorLog
            MessageBox.Show("Error: " & ex.Message, "Process Error")
            mlog.WriteLogFile(ex.Message & " Moving average error, file = " & CurrentFile)
        End Try
    End Sub

    ''' <summary>
    ''' Writes one row per case into lstMovingAve.
    ''' </summary>
    Private Sub FillResultList(ByVal n As Integer)
        Dim tempstring As String, i As Integer
        lstMovingAve.Items.Clear()
        For i = 0 To n - 1
            ' The first term - 1 cases have no full window, so only the case number and value are
            ' written. With term 3, cases 1 and 2 show raw values only, and the average starts at
            ' case 3.
            If i < term - 1 Then
                tempstring = String.Format("{0,5} {1, 19}", i + 1, Format(x(i), "######.00000"))
            Else
                ' Fields are right-aligned to widths 5, 19 and 19 to match the header built in
                ' btnPrint.
                tempstring = String.Format("{0,5} {1, 19} {2, 19}", i + 1, Format(x(i), "######.00000"), Format(MovingAverage(i), "######.00000"))
            End If
            lstMovingAve.Items.Add(tempstring)
        Next
    End Sub

    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        Dim mPrint As New clsPrint, PrintString As String, i As Integer
        ' lblVariable holds the name captured at the last calculation, so the heading matches the
        ' listed data even if the combo has since changed.
        PrintString = txtTerm.Text & "-Term Moving Average on variable: " & lblVariable.Text & vbCrLf & vbCrLf
        PrintString = PrintString & String.Format("{0,5} {1, 19} {2, 19}", "Case", lblVariable.Text, "Moving Average") & vbCrLf
        ' Each row is read by selecting it in the list, so only the rows it holds from the last
        ' calculation are printed.
        For i = 0 To lstMovingAve.Items.Count - 1
            lstMovingAve.SelectedIndex = i
            ' The loop leaves the last row selected in the list.
            PrintString = PrintString & lstMovingAve.Text & vbCrLf
        Next
        PrintString = PrintString & vbCrLf
        ' clsPrint receives the title, the print dialog and the whole report as one string.
        mPrint.PrintReport("Moving Average, File: " & CurrentFile, PrintDialog1, PrintString)
    End Sub
End Class
