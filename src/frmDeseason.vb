''' <summary>
''' The form keeps its working arrays in fields, so Calculate rebuilds x, raw, adjusted and
''' CenteredMA on each run, and Print reads the list that the last Calculate filled.
''' </summary>
Public Class frmDeseason
    'Purpose: deseasonalizes a variable using averages of annual variables.
    '     The algorithm is the following:
    '     1. Let n = number of observations, indexed 0,...,n-1.
    '     2. Let m = length of cycle (4 for quarterly data, 12 for monthly).
    '     3. Suppose the raw data is set of numbers x(i) for 0 <= i < n.
    '     4. Calculate CMA (centered moving averages)
    '     as following.  (Here // means integer division or "div".)
    '        for 0 <= i <= n-m
    '          CMA(i + m//2 - 1) = sum_{0 <= j <m} x(i + j) / m
    '
    '     5. Calculate raw(i) as
    '        for m//2 <= i <= n - m//2 - 1
    '          raw(i) =    CMA(i-1) + CMA(i)
    '                   -------------------------
    '                               2


#Region "Local Variables"
    Dim cases As Integer 'Number of rows in file
    Dim DataPeriods As Integer ' number of columns of deseasonalization
    Dim ADFlag As Integer
    Dim RDigits As Integer
    Dim mCases As Integer       'Number of cases to impose test policy on
    Dim term As Integer

    Dim MyHeader As New clsFileHeader
    Dim MyDataTable As New DataTable("Aliases")
    Dim MyDataset As DataSet
    Dim VarData As VariableData = New VariableData
    Dim MyData As New clsFileData(MyHeader)
    ''' <summary>
    ''' Upper bound 12 gives 13 slots; only 0..11 hold monthly indexes and 0..3 quarterly ones.
    ''' </summary>
    Dim Indexes(12) As Double
    Dim MovingAverage() As Double
    Dim CenteredMA() As Double
    Dim mean As Double
    Dim x() As Double 'raw data
    Dim raw() As Double 'average to file size
    Dim adjusted() As Double 'deseasonalized data


#End Region

#Region "Local Routines"

    Private Sub frmDeseason_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = Me.Text & CurrentFile
        If CurrentFile = "" Then
            MessageBox.Show("No file is currently open. Use File-Open menu options")
            Exit Sub
        End If

        'Read the parameter file and initialize variables
        ErrorFlag = MyHeader.ReadHeaderFile(CurrentFile)
        ' On a header error the form closes, and nothing after this line runs.
        If ErrorFlag <> 0 Then
            MessageBox.Show("Too many cases/variables for this version", "Version Limitation")
            Me.Close()
            Exit Sub
        End If

        'Fill up list of aliases

        InitVariableList(cmbVariables, MyHeader)
        ' Setting index 0 throws if InitVariableList added no variables.
        cmbVariables.SelectedIndex = 0
        rbManual.Checked = True
        rbQuarter.Checked = True
        lblIndexFileName.Visible = False
        txtIndexesFile.Visible = False
        Call HideMonthBoxes()
        lblVariable.Text = cmbVariables.Text

        'Initialize graphic
        Pesgo1.PeString.MainTitle = "Deseasonalization"
        Pesgo1.PeString.SubTitle = ""
        Pesgo1.PeString.XAxisLabel = "Case"
        Pesgo1.PeString.YAxisLabel = "Actual and Indexed"
    End Sub


    Private Sub HideMonthBoxes()
        lbl5.Visible = False
        lbl6.Visible = False
        lbl7.Visible = False
        lbl8.Visible = False
        lbl9.Visible = False
        lbl10.Visible = False
        lbl11.Visible = False
        lbl12.Visible = False
        txt5.Visible = False
        txt6.Visible = False
        txt7.Visible = False
        txt8.Visible = False
        txt9.Visible = False
        txt10.Visible = False
        txt11.Visible = False
        txt12.Visible = False

    End Sub

    Private Sub ShowMonthBoxes()
        lbl5.Visible = True
        lbl6.Visible = True
        lbl7.Visible = True
        lbl8.Visible = True
        lbl9.Visible = True
        lbl10.Visible = True
        lbl11.Visible = True
        lbl12.Visible = True
        txt5.Visible = True
        txt6.Visible = True
        txt7.Visible = True
        txt8.Visible = True
        txt9.Visible = True
        txt10.Visible = True
        txt11.Visible = True
        txt12.Visible = True
    End Sub

    Private Sub rbAnnual_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbAnnual.Click
        ' The same handler shows the monthly boxes when Annual is checked and hides them
        ' otherwise.
        If rbAnnual.Checked Then
            Call ShowMonthBoxes()
            lblPeriod.Text = "Start with month: "
        Else
            Call HideMonthBoxes()
            lblPeriod.Text = "Start with quarter: "
        End If
    End Sub


    Private Sub rbQuarter_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbQuarter.Click
        If rbQuarter.Checked Then
            Call HideMonthBoxes()
            lblPeriod.Text = "Start with quarter: "
        End If
    End Sub


    Private Sub rbFile_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbFile.CheckedChanged
        Dim Index As Integer
        Dim savedDataFile, DataFileName As String

        Try
            savedDataFile = CurrentFile 'Save data file name for later
            If rbFile.Checked Then
                Index = OpenFile(OpenFileDialog1)
                If Index <> 1 Then Exit Sub
                'Reads the new index file as set of data
                MyHeader.FileName = CurrentFile
                DataFileName = CurrentFile 'Save index file name for later
                Call MyData.OpenDataFile()
                MyData.CloseData()

                'Read header file
                ErrorFlag = MyHeader.ReadHeaderFile(CurrentFile)
                If ErrorFlag <> 0 Then
                    MessageBox.Show("Too many cases/variables for this version", "Version Limitation")
                    Me.Close()
                    Exit Sub
                End If

                'Read Indexes array from file
                If Index = 1 Then
                    ' FillTextboxes must run before the header is re-read, because it takes the
                    ' case count from the index file's header.
                    ErrorFlag = FillTextboxes()
                    If ErrorFlag <> 0 Then DataFileName = txtIndexesFile.Text
                End If

                CurrentFile = savedDataFile 'Set CurrentFile to original data file name
                MyHeader.FileName = savedDataFile 'Set object MyHeader to data file
                MyData.FileName = savedDataFile 'Set object MyData to data file

                'Reads data header file
                ErrorFlag = MyHeader.ReadHeaderFile(CurrentFile)
                If ErrorFlag <> 0 Then
                    MessageBox.Show("Too many cases/variables for this version", "Version Limitation")
                    Me.Close()
                    Exit Sub
                End If


                txtIndexesFile.Text = DataFileName 'Save name of index file
                lblIndexFileName.Visible = True
                txtIndexesFile.Visible = True
            End If
        Catch myError As Exception
            Dim MyErr As New clsErrorLog
            MessageBox.Show("Error: " & myError.Message, "Process Error")
            MyErr.WriteLogFile(myError.Message & " Deseasonalization error, file = " & MyData.FileName)
        End Try

    End Sub
    Private Sub btnClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Reads the indexes and returns 0 when the index file has 4 or 12 cases, else 1; on failure
    ''' Indexes, DataPeriods and the text boxes keep their previous values.
    ''' </summary>
    Private Function FillTextboxes() As Integer
        Dim j As Integer
        Dim cases, mode As Integer
        Dim VarData As Globals.VariableData
        j = 0
        ' The local cases and VarData hide the form fields of the same names; only the index
        ' file's first variable is used.
        VarData = MyHeader.VariableInfo(0)
        cases = VarData.TotalCases
        If cases = 4 Or cases = 12 Then MyData.ReadOneVariable(Indexes, 0, EXCLUDEMISSINGDATA)
        Select Case cases
            Case 4
                Me.txt1.Text = Indexes(0)
                Me.txt2.Text = Indexes(1)
                Me.txt3.Text = Indexes(2)
                Me.txt4.Text = Indexes(3)
                DataPeriods = 4
            Case 12
                Me.txt1.Text = Indexes(0)
                Me.txt2.Text = Indexes(1)
                Me.txt3.Text = Indexes(2)
                Me.txt4.Text = Indexes(3)
                Me.txt5.Text = Indexes(4)
                Me.txt6.Text = Indexes(5)
                Me.txt7.Text = Indexes(6)
                Me.txt8.Text = Indexes(7)
                Me.txt9.Text = Indexes(8)
                Me.txt10.Text = Indexes(9)
                Me.txt11.Text = Indexes(10)
                Me.txt12.Text = Indexes(11)
                DataPeriods = 12
            Case Else
                MessageBox.Show("The index file must contain one variable with either 4 or 12 cases.", "Ill-form index file")
                j = 1

        End Select

        FillTextboxes = j
    End Function

    Private Sub btnCalc_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCalc.Click
        Dim i, index As Integer
        Dim InputData As clsFileData

        Try
            ' Only the first four index boxes are checked, even for monthly indexes.
            If Me.txt1.Text = "" Or Me.txt2.Text = "" Or Me.txt3.Text = "" Or Me.txt4.Text = "" Then
                MessageBox.Show("Indexes missing. Enter manually or from file.", "Input error")
                Exit Sub
            End If
            ' The cycle length is 4 or 12: FillTextboxes sets it from an index file; typed indexes
            ' take it from Quarterly/Annual and are read from the boxes.
            If rbManual.Checked Then
                DataPeriods = If(rbAnnual.Checked, 12, 4)
                Dim boxes() As TextBox = {txt1, txt2, txt3, txt4, txt5, txt6, txt7, txt8, txt9, txt10, txt11, txt12}
                For i = 0 To DataPeriods - 1
                    Indexes(i) = CDbl(boxes(i).Text)
                Next i
            End If
            term = DataPeriods

            'Fills up list of variables and cases
            index = cmbVariables.SelectedIndex
            cases = MyHeader.GetCases(index)
            'Read variable data and fill up an array with it
            InputData = New clsFileData(MyHeader)
            ' ReDim gives upper bound cases, so each array has cases+1 slots and index cases is
            ' never filled.
            ReDim x(cases), MovingAverage(cases)
            For i = 0 To cases - 1
                InputData.ReadOneVariable(x, index, EXCLUDEMISSINGDATA)
            Next i

            'Initialize output screen
            lblVar.Text = cmbVariables.Text

            Call CenteredMovingAverage(cases)
            Call DoResults(cases)
            Call DoDeseasonalGraph(cases)

        Catch myError As Exception
            Dim MyErr As New clsErrorLog
            MessageBox.Show("Error: " & myError.Message, "Process Error")
            MyErr.WriteLogFile(myError.Message & " Deseasonalization error, file = " & MyData.FileName)
        End Try

    End Sub

    Private Sub DoResults(ByVal n As Integer)
        Dim i As Integer
        Dim Aux As String
        Dim r As Integer
        Dim half As Integer
        Dim t As String

        lstResults.Items.Clear()
        t = "            "
        ' r is the 0-based season of the first case; CInt throws on non-numeric text, and the
        ' caller's Try shows the message.
        r = CInt(txtPeriod.Text) - 1
        half = CInt(DataPeriods / 2)
        For i = 0 To n - 1
            ' Each case is divided by the stored index of its own season, read from Indexes rather
            ' than from the text boxes.
            adjusted(i) = x(i) / Indexes(r)
            ' The first and last half rows have no centered average, so their moving-average and
            ' ratio columns are left blank.
            If i < half Or i >= n - half Then
                Aux = String.Format("{0,5} {1, 15} {2, 15} {3, 15} {4,15} {5,15}", i + 1, Format(x(i), "######.00000"), t, t, Format(Indexes(r), "######.000000"), Format(adjusted(i), "######.000000"))
            Else
                Aux = String.Format("{0,5} {1, 15} {2, 15} {3, 15} {4,15} {5,15}", i + 1, Format(x(i), "######.00000"), Format(raw(i), "######.000000"), Format(x(i) / raw(i), "######.000000"), Format(Indexes(r), "######.000000"), Format(adjusted(i), "######.000000"))
            End If
            lstResults.Items.Add(Aux)
            r = r + 1
            ' r wraps so seasons repeat 0..DataPeriods-1 across the series.
            If r = DataPeriods Then r = 0
        Next i

    End Sub


    ''' <summary>
    ''' Worked example, quarterly (m=4, half=2), x = 1..8, n=8: CenteredMA(1)=2.5,
    ''' CenteredMA(2)=3.5, so raw(2) = (2.5+3.5)/2 = 3.0.
    ''' </summary>
    Private Sub CenteredMovingAverage(ByVal n As Integer)
        Dim i, j As Integer
        Dim half As Integer
        Dim sum As Double

        ' raw, adjusted and CenteredMA get n+1 slots; the highest index written is n-half-1 for raw
        ' and n-m+half-1 for CenteredMA, both within n.
        ReDim raw(n), adjusted(n), CenteredMA(n)
        half = CInt(DataPeriods / 2)
        ' Each window is the m values x(i)..x(i+m-1); with n < m the loop does not run and raw
        ' stays all zero.
        For i = 0 To n - DataPeriods
            sum = 0
            For j = 0 To DataPeriods - 1
                sum = sum + x(j + i)
            Next j
            CenteredMA(i + half - 1) = sum / DataPeriods
        Next i

        'Calculate raw set
        For i = half To n - half - 1
            ' The mean of two neighbouring windows centres the average on case i.
            raw(i) = (CenteredMA(i - 1) + CenteredMA(i)) / 2
        Next i


    End Sub

    Private Sub cmbVariables_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbVariables.SelectedIndexChanged
        lblVariable.Text = cmbVariables.Text
    End Sub

    Private Sub DoDeseasonalGraph(ByVal n As Integer)
        Dim i, j As Integer
        Dim Aux As String

        lstGraph.Items.Clear()

        'Fill out listbox with values being graphed
        For i = 0 To n - 1
            Aux = String.Format("{0,5} {1, 15} {2,15}", i + 1, Format(x(i), "######.000"), Format(adjusted(i), "######.00000"))
            lstGraph.Items.Add(Aux)
        Next i

        'Fill out ProEssentials arrays
        Pesgo1.PeData.Subsets = 2
        ' Subsets and Points size the chart arrays, so they are set before Xii and Yii are filled.
        Pesgo1.PeData.Points = n
        Pesgo1.PeData.UsingXDataii = True
        Pesgo1.PeData.UsingYDataii = True

        For j = 0 To n - 1
            ' X values are the 1-based case numbers, matching the numbering in lstGraph and
            ' lstResults.
            Pesgo1.PeData.Xii(0, j) = j + 1
            Pesgo1.PeData.Xii(1, j) = j + 1
            ' Subset 0 is the raw series and subset 1 the adjusted one, matching the labels and
            ' colours set below.
            Pesgo1.PeData.Yii(0, j) = x(j)
            Pesgo1.PeData.Yii(1, j) = adjusted(j)
        Next j

        Pesgo1.PeColor.BitmapGradientMode = True
        Pesgo1.PeColor.QuickStyle = Gigasoft.ProEssentials.Enums.QuickStyle.LightNoBorder
        Pesgo1.PeGrid.LineControl = Gigasoft.ProEssentials.Enums.GridLineControl.Both
        Pesgo1.PeGrid.Option.YAxisLongTicks = True

        Pesgo1.PePlot.Method = Gigasoft.ProEssentials.Enums.SGraphPlottingMethod.Line
        Pesgo1.PeUserInterface.Allow.ZoomStyle =
                    Gigasoft.ProEssentials.Enums.ZoomStyle.FramedRect


        If rbQuarter.Checked Then
            Pesgo1.PeString.MainTitle = "Quarterly Deseasonalization"
        Else
            Pesgo1.PeString.MainTitle = "Annual Deseasonalization"
        End If
        Pesgo1.PeString.SubTitle = ""
        Pesgo1.PeString.XAxisLabel = "Case"
        Pesgo1.PeString.YAxisLabel = "Actual and Indexed"
        Pesgo1.PeLegend.SubsetPointTypes(0) = Gigasoft.ProEssentials.Enums.PointType.DotSolid
        Pesgo1.PeLegend.SubsetPointTypes(1) = Gigasoft.ProEssentials.Enums.PointType.UpTriangleSolid
        Pesgo1.PeColor.SubsetColors(0) = System.Drawing.Color.Black
        Pesgo1.PeColor.SubsetColors(1) = System.Drawing.Color.Red
        Pesgo1.PeColor.AxisBackColor = System.Drawing.Color.LightGray

        Pesgo1.PeString.SubsetLabels(0) = "Raw Data"
        Pesgo1.PeString.SubsetLabels(1) = "Deseasonalization"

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

        Me.Refresh()
    End Sub


    Private Sub btnPrint_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        Dim i As Integer
        Dim ReportString As String
        Dim clsPrint As New clsPrint

        'Build to-be-printed string
        ReportString = "Deseasonalization on variable: " & Me.lblVariable.Text & vbCrLf & vbCrLf
        ' The column widths follow the String.Format used in DoResults, so header and rows line up
        ' in the fixed-width report.
        ReportString = ReportString & (String.Format("{0,5} {1, 15} {2, 15} {3, 15}{4,15} {5,15}", "Case", lblVariable.Text, "Mov. Ave.", "Raw to MA", "Index", "Adjusted")) & vbCrLf
        For i = 0 To lstResults.Items.Count - 1
            ' Each row is selected to read its text, as many as the last Calculate listed.
            Me.lstResults.SelectedIndex = i
            ReportString = ReportString & lstResults.Text & vbCrLf
        Next i
        ReportString = ReportString & vbCrLf

        clsPrint.PrintReport("Deseasonalization, File: " & CurrentFile, PrintDialog1, ReportString)
    End Sub


    Private Sub rbManual_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbManual.CheckedChanged
        lblIndexFileName.Visible = False
        txtIndexesFile.Visible = False

    End Sub
#End Region
End Class
