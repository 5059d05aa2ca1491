' Computes simple exponential smoothing for one variable of the open data file, then shows the raw
' and smoothed values as a list, a mean squared error and a two-line chart. Load must run first,
' because it reads the file header and fills the variable list. Calculate reads the chosen
' variable into x and builds Smoothed from it. FillResultList and DoGraphSmoothed both read those
' two form-level arrays, so they are only valid after a calculation. Print copies the list rows
' into a text report.
Option Strict Off
Option Explicit On

Imports Gigasoft.ProEssentials.Enums
Imports Ralvovan.Globals

Public Class frmExpoSmooth

	
	''' <summary>
	''' Number of cases for the selected variable, set by Calculate. It sizes both arrays and is
	''' passed as n to the list and the graph.
	''' </summary>
	Private cases As Integer
	Private ElementsUsed As Integer
	Private ADFlag As Integer
	Private RDigits As Integer
	Private mCases As Integer
	Private term As Integer


    Dim MyHeader As New clsFileHeader
    Dim MyDataTable As New DataTable("Aliases")
    Dim MyDataset As DataSet
    Dim VarData As VariableData
    ''' <summary>
    ''' MyData is constructed over MyHeader, so variables are read through the same header object
    ''' that Load opens and Close closes.
    ''' </summary>
    Dim MyData As New clsFileData(MyHeader)
    Private Smoothed() As Double
    Private mean As Double

    ''' <summary>
    ''' Raw values of the selected variable, where index 0 is case 1.
    ''' </summary>
    Private x() As Double
	
    Private Sub DoGraphSmoothed(ByVal n As Integer)
        'Purpose:       set up ProEssentials control, draw raw data and smoothed data
        Try
            ' we will draw two lines
            Pesgo1.PeData.Subsets = 2
            ' Only indices 0 to n-1 are drawn, so the extra value Smoothed(cases) never appears on
            ' the chart.
            Pesgo1.PeData.Points = n

            Pesgo1.PeData.UsingXDataii = True
            Pesgo1.PeData.UsingYDataii = True

            Dim i As Integer
            For i = 0 To n - 1
                Pesgo1.PeData.Xii(0, i) = i + 1
                Pesgo1.PeData.Xii(1, i) = i + 1
                Pesgo1.PeData.Yii(0, i) = x(i)
                ' Case i+1 is plotted with Smoothed(i), the value its list row shows.
                Pesgo1.PeData.Yii(1, i) = Smoothed(i)
            Next

            ' ****** set the properties of the control
            Pesgo1.PeColor.BitmapGradientMode = True
            Pesgo1.PeColor.QuickStyle = QuickStyle.LightNoBorder
            Pesgo1.PeGrid.LineControl = GridLineControl.Both
            Pesgo1.PeGrid.Option.YAxisLongTicks = True
            Pesgo1.PePlot.Method = SGraphPlottingMethod.Line
            Pesgo1.PeUserInterface.Allow.ZoomStyle = ZoomStyle.Ro2Not

            Pesgo1.PeString.MainTitle = "Exponential Smoothing with " & txtSmooth.Text & " Smoothing Term"
            Pesgo1.PeString.SubTitle = ""
            Pesgo1.PeString.XAxisLabel = "Case"
            Pesgo1.PeString.YAxisLabel = "Actual and Average"
            Pesgo1.PeLegend.SubsetPointTypes(0) = PointType.DotSolid
            Pesgo1.PeLegend.SubsetPointTypes(1) = PointType.UpTriangleSolid
            Pesgo1.PeColor.SubsetColors(0) = Color.Black
            Pesgo1.PeColor.SubsetColors(1) = Color.Red
            Pesgo1.PeColor.AxisBackColor = Color.LightGray
            Pesgo1.PeString.SubsetLabels(0) = "Raw Data"
            Pesgo1.PeString.SubsetLabels(1) = "Smoothed Data"


            Pesgo1.PePlot.MarkDataPoints = True

            Pesgo1.PeConfigure.PrepareImages = True
            Pesgo1.PeConfigure.CacheBmp = True

            Pesgo1.PeUserInterface.Allow.FocalRect = False
            Pesgo1.PeFont.Fixed = True
            Pesgo1.PeConfigure.TextShadows = TextShadows.Shadows
            Pesgo1.PeFont.MainTitle.Bold = True
            Pesgo1.PeFont.SubTitle.Bold = True
            Pesgo1.PeFont.Label.Bold = True
            Pesgo1.PePlot.Option.LineShadows = True
            Pesgo1.PeFont.FontSize = FontSize.Large
            Pesgo1.PeUserInterface.Scrollbar.ScrollingHorzZoom = True
            Pesgo1.PeConfigure.RenderEngine = RenderEngine.GdiPlus
            Pesgo1.PeConfigure.AntiAliasGraphics = True
            Pesgo1.PeConfigure.AntiAliasText = True

        Catch ex As Exception
            ' Errors are both shown and logged with the name of the current file, then the method
            ' ends.
            Dim LogFile As New clsErrorLog
            MessageBox.Show("Error: " & ex.Message, "Process Error")
            LogFile.WriteLogFile(ex.Message & " Exponential smoothing error, file = " & CurrentFile)
        End Try


    End Sub


    Private Sub btnClose_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnClose.Click
        ' The header is closed before the form goes away.
        MyHeader.CloseFileHeader()
        Me.Close()
	End Sub
	
	Private Sub btnCalc_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnCalc.Click

        'purpose:   calculate exponentially smoothed values for the selected variable
        Try
            Dim j As Integer
            Dim alpha As Double
            Dim mterm As Double
            Dim VarNum As Integer

            VarNum = cmbVariables.SelectedIndex
            cases = MyHeader.GetCases(VarNum)
            ' Both arrays get indices 0..cases, one more than the case count, so Smoothed(cases)
            ' has room for the value that follows the last case.
            ReDim x(cases)
            ReDim Smoothed(cases)

            ' An empty box is caught before CDbl so the user gets a prompt. Text that is not a
            ' number still reaches CDbl and ends in the Catch below.
            If txtSmooth.Text = "" Then
                MessageBox.Show("Enter a smoothing factor.")
                Exit Sub
            End If


            alpha = CDbl(txtSmooth.Text)

            If term < 0 Then
                term = System.Math.Abs(term)
            End If

            ' Both ends are rejected, so alpha must lie strictly between 0 and 1.
            If alpha <= 0 Or alpha >= 1 Then
                System.Windows.Forms.MessageBox.Show("Must be between 0 and 1")
                Exit Sub
            End If

            mterm = term

            ' The arrays are already sized, and x is filled from index 0.
            MyData.ReadOneVariable(x, VarNum, EXCLUDEMISSINGDATA)

            ' The series is seeded with the first raw value.
            Smoothed(0) = x(0)

            'successive smoothing - uses the previous smoothed value to calculate
            'subsequent values
            For j = 1 To cases
                ' Smoothed(j) uses only cases 1 to j, so it acts as the forecast for case j+1.
                ' With alpha 0.5 and x = 10, 20, 30: Smoothed(1) = 0.5*10 + 0.5*10 = 10, and
                ' Smoothed(2) = 0.5*20 + 0.5*10 = 15.
                Smoothed(j) = alpha * x(j - 1) + (1 - alpha) * Smoothed(j - 1)
            Next

            lblVariable.Text = cmbVariables.Text
            ' The list and the graph both read the x and Smoothed fields just filled, so they must
            ' follow the loop.
            Call FillResultList(cases)

            DoGraphSmoothed(cases)
            Me.Refresh()

        Catch ex As Exception
            Dim LogFile As New clsErrorLog
            MessageBox.Show("Error: " & ex.Message, "Process Error")
            LogFile.WriteLogFile(ex.Message & " Exponential smoothing error, file = " & CurrentFile)
        End Try

	End Sub
	
	Private Sub FillResultList(ByVal n As Integer)
		
		'purpose:   updates the listbox with the raw and smoothed values
		
		Dim temp As String
		Dim j As Integer
		Dim SSE As Double
		Dim SSqE As Double
		
		lstMovingAve.Items.Clear()
		
		'write a specially formatted string out to the listbox
		temp = System.String.Format("{0,5} {1, 19} {2, 19}", 1, Format(x(0), "######.00000"), "")
		lstMovingAve.Items.Add(temp)
		
		SSqE = 0
		
		' Errors are summed for cases 2 to n, which gives n-1 terms and explains the divisor
		' below.
		For j = 1 To n - 1
            temp = String.Format("{0,5} {1, 19} {2, 19}", j + 1, _
                    Format(x(j), "######.00000"), _
                    Format(Smoothed(j), "######.00000"))
			SSE = x(j) - Smoothed(j)
			SSE = SSE * SSE
			SSqE = SSqE + SSE
			lstMovingAve.Items.Add(temp)
		Next j
		lblMSE.Visible = True
		txtMSE.Visible = True
        ' Continuing the example, the errors are 20-10 = 10 and 30-15 = 15. That gives 100 + 225 =
        ' 325, divided by 2 = 162.5.
        txtMSE.Text = Format(SSqE / (n - 1), "######.00000")
		
	End Sub
	
	Private Sub btnPrint_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnPrint.Click

        'print  the results
        Dim i As Integer
        Dim temp As String
        Dim mprint As New clsPrint
        temp = "Exponential Smoothing (term = " & txtSmooth.Text & ") on " & _
                "variable: " & lblVariable.Text & vbNewLine & vbNewLine
        ' The heading uses the same column widths as the list rows, so the printed columns line
        ' up.
        temp = temp & System.String.Format("{0,5} {1, 19} {2, 19}", "Case", lblVariable.Text, "Smoothed Value") & vbNewLine
        With lstMovingAve
            ' The report is read back by selecting each list row in turn, so only the rows it holds
            ' from the last calculation are printed.
            For i = 0 To .Items.Count - 1
                .SelectedIndex = i
                temp = temp & .Text & vbNewLine
            Next
        End With
        temp = temp & vbNewLine
        Call mprint.PrintReport("Exponential Smoothing, File: " & CurrentFile, PrintDialog1, temp)
    End Sub
	
	Private Sub frmExpoSmooth_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
		
		' The file name is added to the caption before the check, so it is appended even when it
		' is empty.
		Text = Text & CurrentFile
		If CurrentFile = "" Then
            MessageBox.Show("No file is currently open. Use File-Open menu options")
			' This path leaves the form open without reading a header. Only a failed header read
			' closes the form.
			Exit Sub
		End If
        ' ErrorFlag is a shared global, and any nonzero result from the header read is treated as
        ' a size limit.
        ErrorFlag = MyHeader.ReadHeaderFile(CurrentFile)
		If ErrorFlag <> 0 Then
            MessageBox.Show("Too many cases/variables for this version", "Version Limitation")
			Me.Close()
            Exit Sub
		End If

        'default settings
		lblMSE.Visible = False
		txtMSE.Visible = False

        InitVariableList(cmbVariables, MyHeader)
        ' The column heading starts as the initial variable; Calculate sets it to the variable it uses.
        lblVariable.Text = cmbVariables.Text
        
		Pesgo1.PeString.MainTitle = "Exponential Smoothing"
		Pesgo1.PeString.SubTitle = ""
		Pesgo1.PeString.XAxisLabel = "Case"
		Pesgo1.PeString.YAxisLabel = "Actual and Smoothed"


	End Sub
	
End Class
