' Holds the data and display settings for one graph, opens a graph window, and fills a
' ProEssentials 3D control from the stored data. Callers set Points, Style and the labels, then
' call CopyData, which fills the X and Y arrays, closes any earlier window and opens the one Style
' selects. CreateAllCharts then either hands off to DoScatterPlot or sets up the other plot from
' the shared arrays, with DoAxesLabels thinning the point labels. The drawing methods read point
' count, style and titles through DoGraph, not through this instance's fields. Option Strict Off
' lets Double data narrow to Single and Single values become label strings without casts.
Option Strict Off
Option Explicit On 

Imports Gigasoft.ProEssentials
Imports Gigasoft.ProEssentials.Enums

Public Class clsGraph
    Public Sub New()
        MyBase.New()
    End Sub

    'Local variable(s) to hold property value(s)
    Private mDataPoints As Integer ' number of data points
    ''' <summary>
    ''' Only stored and returned through SetEdge; nothing in this class reads it.
    ''' </summary>
    Private mEdge As Integer ' complete edges of histogram
    ''' <summary>
    ''' Only stored and returned through SetTop; nothing in this class reads it.
    ''' </summary>
    Private mTop As Integer ' top of histogram

    Dim mTitle As String ' graph title
    Dim mSubtitle As String ' graph sub title
    ''' <summary>
    ''' These defaults apply until the axis-label properties are set.
    ''' </summary>
    Dim mYAxis As String = "Count" 'y axis label
    Dim mXAxis As String = "Event" 'x axis label

    Dim mGraphStyle As Integer ' graph style

    ''' <summary>
    ''' CloseMe closes and clears both windows before CopyData opens a new one.
    ''' </summary>
    Dim MyBarGraph As frmBarGraph
    Dim MyStackedGraph As frmStackedBar

    'Arrays for graphing
    Public pMyXData() As Single
    ''' <summary>
    ''' CopyData sizes all three arrays to Points+1 elements (indices 0 to Points). Z is allocated
    ''' but never written here, so after ReDim it holds zeros.
    ''' </summary>
    Public pMyYData() As Single
    Public pMyZData() As Single

    'End of local variable(s) to hold property value(s)
    '****************************************************************
    '****************************************************************
    '****************************************************************
    '****************************************************************


    'This Property sets the number of data points
    Public Property Points() As Integer
        Get
            Points = mDataPoints
        End Get
        Set(ByVal Value As Integer)
            mDataPoints = Value
        End Set
    End Property

    'This Property sets graph Title
    Public Property title() As String
        Get
            title = mTitle
        End Get
        Set(ByVal Value As String)
            mTitle = Value
        End Set
    End Property

    'This Property sets y-axis
    Public Property setYAxisLabel() As String
        Get
            setYAxisLabel = mYAxis
        End Get
        Set(ByVal Value As String)
            mYAxis = Value
        End Set
    End Property

    'This Property sets x-axis
    Public Property setXAxisLabel() As String
        Get
            setXAxisLabel = mXAxis
        End Get
        Set(ByVal Value As String)
            mXAxis = Value
        End Set
    End Property

    'This Property sets Edge for histogram
    Public Property SetEdge() As Integer
        Get
            SetEdge = mEdge
        End Get
        Set(ByVal Value As Integer)
            mEdge = Value
        End Set
    End Property

    'This Property sets top for histogram
    Public Property SetTop() As Integer
        Get
            SetTop = mTop
        End Get
        Set(ByVal Value As Integer)
            mTop = Value
        End Set
    End Property

    'This Property sets graph sub title
    Public Property Subtitle() As String
        Get
            Subtitle = mSubtitle
        End Get
        Set(ByVal Value As String)
            mSubtitle = Value
        End Set
    End Property

    'This Property sets graph type
    Public Property Style() As Integer
        Get
            Style = mGraphStyle
        End Get
        Set(ByVal Value As Integer)
            mGraphStyle = Value
        End Set
    End Property

    ''' <summary>
    ''' As the default property, obj(i) returns X value i. It is valid for 0 to Points after
    ''' CopyData, and throws before CopyData because the array is still Nothing.
    ''' </summary>
    Default Public ReadOnly Property GetXValue(ByVal index As Integer) As Single
        Get
            GetXValue = pMyXData(index)
        End Get
    End Property

    'This procedure copies incoming data to the graph arrays
    Public Sub CopyData(ByVal d(,) As Double)
        Dim i As Integer

        'Redim (resize) arrays for DataSetXY -- need n+1 space because of 0 base
        ReDim pMyXData(mDataPoints)
        ReDim pMyYData(mDataPoints)
        ReDim pMyZData(mDataPoints)

        ' copy our data
        For i = 0 To mDataPoints
            ' d needs at least Points+1 rows and two columns. Column 0 goes to X and column 1 to
            ' Y, each narrowed to Single. With Points = 3, rows 0 to 3 are copied, giving four
            ' values per array.
            pMyXData(i) = d(i, 0)
            pMyYData(i) = d(i, 1)
        Next i

        ' A new graph replaces the window opened for the previous one.
        CloseMe()
        ' GRAPH2D and GRAPHLINE both open the stacked-bar window, and GRAPHSCATTER opens the
        ' bar-graph window. Any other style opens nothing, and the earlier window stays closed.
        Select Case mGraphStyle
            Case GRAPH2D:
                MyStackedGraph = New frmStackedBar
                MyStackedGraph.Show()
            Case GRAPHLINE
                MyStackedGraph = New frmStackedBar
                MyStackedGraph.Show()
            Case GRAPHSCATTER
                MyBarGraph = New frmBarGraph
                MyBarGraph.Show()
        End Select

    End Sub

    Public Sub CloseMe()
        ' The Nothing checks let CloseMe run when no window exists, and clearing both references
        ' afterwards keeps a second call harmless.
        If Not MyStackedGraph Is Nothing Then MyStackedGraph.Close()
        If Not MyBarGraph Is Nothing Then MyBarGraph.Close()
        MyStackedGraph = Nothing
        MyBarGraph = Nothing
    End Sub

    Public Sub CreateAllCharts(ByVal pe3d01 As Pe3do)
        ' With no control there is nothing to draw, so it returns before Reset.
        If pe3d01 Is Nothing Then Exit Sub

        ' Reset runs before either branch, so the scatter path also starts from a cleared control.
        pe3d01.PeFunction.Reset()

        Try

            ' The scatter path configures the control completely on its own, so this method stops
            ' here.
            If DoGraph.Style = GRAPHSCATTER Then 'scatterplot
                DoScatterPlot(pe3d01)
                Exit Sub
            End If

            pe3d01.PePlot.PolyMode = CType(2, PolyMode)

            Dim n As Integer
            Dim elements As Integer
            Dim i As Integer
            Dim j As Integer
            Dim s As Integer
            Dim first As Integer
            Dim last As Integer
            Dim fast As Boolean
            Dim nPoints As Integer

            first = CInt(pMyXData(0))
            last = first + DoGraph.Points
            elements = 156
            i = 170
            n = 1
            nPoints = DoGraph.Points
            ' With n = 1, j equals Points. The three calls below therefore pass Points values
            ' starting at element 0, and the last of the Points+1 copied values is not sent.
            j = n * nPoints
            fast = False
            Dim NumSub As Integer
            NumSub = 0 'ProEssentials default

            Dim idx As Integer = 0

            s = 0 'Subset
            pe3d01.PeData.Subsets = NumSub
            pe3d01.PeData.Points = nPoints
            ' Each call passes the first array element by reference together with a count, so it
            ' reads j consecutive Single values from that array.
            Gigasoft.ProEssentials.Api.PEvsetW(pe3d01.PeSpecial.HObject, 2135, pMyXData(0), j)
            Gigasoft.ProEssentials.Api.PEvsetW(pe3d01.PeSpecial.HObject, 2140, pMyYData(0), j)
            Gigasoft.ProEssentials.Api.PEvsetW(pe3d01.PeSpecial.HObject, 2900, pMyZData(0), j)

            pe3d01.PeFont.Fixed = True
            pe3d01.PeColor.BitmapGradientMode = True
            pe3d01.PeColor.QuickStyle = CType(10, QuickStyle)
            pe3d01.PeColor.SubsetColors(0) = Color.FromArgb(148, 0, 0)
            ' Point labels are set after the data so that they line up with the Points just
            ' assigned.
            DoAxesLabels(pe3d01)

            pe3d01.PeString.SubsetLabels(0) = "Distribution"
            pe3d01.PeString.XAxisLabel = mXAxis
            'Title the Y axis
            pe3d01.PeString.YAxisLabel = mYAxis
            ' The titles come from DoGraph, while the axis labels above come from this instance's
            ' fields.
            pe3d01.PeString.MainTitle = DoGraph.title
            'Give it the subtitle
            pe3d01.PeString.SubTitle = DoGraph.Subtitle

            ' DISABLE INCLUDED UI
            pe3d01.PeUserInterface.Scrollbar.ViewingHeight = 5 'set the viewing aspect
            pe3d01.PeUserInterface.Scrollbar.DegreeOfRotation = 199 ' rotation of 199 degrees
            pe3d01.PePlot.Method = CType(2, ThreeDGraphPlottingMethod)
            pe3d01.PeUserInterface.RotationDetail = CType(2, RotationDetail)
            pe3d01.PeFont.FontSize = CType(2, FontSize)
            pe3d01.PeConfigure.PrepareImages = True
            pe3d01.PeConfigure.CacheBmp = True
            pe3d01.PeUserInterface.Allow.FocalRect = False
            pe3d01.PeUserInterface.Dialog.Style = False
            pe3d01.PeUserInterface.RotationIncrement = CType(3, RotationIncrement)
            pe3d01.PeConfigure.ImageAdjustLeft = 50
            pe3d01.PeConfigure.ImageAdjustRight = 50
            pe3d01.PeConfigure.ImageAdjustBottom = 50
            pe3d01.PeConfigure.TextShadows = CType(1, TextShadows)
            pe3d01.PeFont.MainTitle.Bold = True
            pe3d01.PeFont.SubTitle.Bold = True
            pe3d01.PeFont.Label.Bold = True

            pe3d01.PeFont.FontSize = CType(0, FontSize)
            pe3d01.PeColor.GraphForeground = Color.FromArgb(192, 192, 192)
            ' This call is made after every setting, so the control redraws with the new data and
            ' appearance.
            pe3d01.PeFunction.ReinitializeResetImage()

        Catch myError As Exception
            MessageBox.Show("Graphics failure: " & myError.Message, "Process Error")
        End Try

    End Sub

    'Scatter plot of the data
    Public Sub DoScatterPlot(ByVal pe3d01 As Pe3do)
        'Setup for ProEssentials call, plot the 3D Control
        Dim i As Integer

        Try
            pe3d01.PePlot.PolyMode = CType(4, PolyMode)

            '1 subset, DoGraph.Points points
            pe3d01.PeData.Subsets = 1
            ' Uses one subset of Points values, indices 0 to Points-1, one fewer than CopyData
            ' copied.
            pe3d01.PeData.Points = DoGraph.Points
            ' Put all the data into the graph
            For i = 0 To DoGraph.Points - 1
                pe3d01.PeData.X(0, i) = DoGraph.pMyXData(i)
                pe3d01.PeData.Y(0, i) = DoGraph.pMyYData(i)
                ' Every Z is fixed at 1, so all points lie in one plane, and pMyZData is not used.
                pe3d01.PeData.Z(0, i) = 1
            Next i

            pe3d01.PeColor.BitmapGradientMode = True
            pe3d01.PeColor.QuickStyle = CType(12, QuickStyle)
            pe3d01.PeColor.SubsetColors(0) = Color.FromArgb(198, 0, 0)
            pe3d01.PeColor.SubsetColors(1) = Color.FromArgb(0, 198, 198)
            pe3d01.PePlot.SubsetPointTypes(0) = CType(0, PointType)
            pe3d01.PePlot.SubsetPointTypes(1) = CType(0, PointType)
            pe3d01.PeString.SubsetLabels(0) = "Data 1"
            pe3d01.PeString.SubsetLabels(1) = "Data 2"
            ' The fixed title and empty subtitle replace the title and Subtitle properties on this
            ' path.
            pe3d01.PeString.MainTitle = "3D Scatter"
            pe3d01.PeString.SubTitle = ""

            ' DISABLE INCLUDED UI
            pe3d01.PeUserInterface.Scrollbar.ViewingHeight = 15 'set the viewing aspect
            pe3d01.PeUserInterface.Scrollbar.DegreeOfRotation = 199 ' rotation of 199 degrees
            pe3d01.PePlot.Method = CType(0, ThreeDGraphPlottingMethod)
            pe3d01.PeFont.FontSize = CType(1, FontSize)
            pe3d01.PeFont.Fixed = True
            pe3d01.PeLegend.Location = CType(2, LegendLocation)
            pe3d01.PeLegend.Show = False
            pe3d01.PeConfigure.PrepareImages = True
            pe3d01.PeUserInterface.Allow.FocalRect = False

            pe3d01.PeConfigure.CacheBmp = True
            pe3d01.PeUserInterface.RotationDetail = CType(2, RotationDetail)
            pe3d01.PeUserInterface.RotationIncrement = CType(4, RotationIncrement)
            pe3d01.PeUserInterface.AutoRotation = False
            pe3d01.PeConfigure.ImageAdjustLeft = 100
            pe3d01.PeConfigure.ImageAdjustRight = 100
            pe3d01.PeConfigure.ImageAdjustBottom = 100
            pe3d01.PeConfigure.TextShadows = CType(1, TextShadows)
            pe3d01.PeFont.MainTitle.Bold = True
            pe3d01.PeFont.SubTitle.Bold = True
            pe3d01.PeFont.Label.Bold = True
            pe3d01.PeColor.GraphForeground = Color.FromArgb(192, 192, 192)

            pe3d01.PeConfigure.RenderEngine = CType(1, RenderEngine)
            pe3d01.PeConfigure.AntiAliasText = True
            ' The final reinitialize applies all the settings above; any exception skips it and
            ' shows a message instead.
            pe3d01.PeFunction.ReinitializeResetImage()
            Exit Sub

        Catch myError As Exception
            MessageBox.Show("Plot failure: " & myError.Message, "Process Error")
        End Try
    End Sub

    Private Sub DoAxesLabels(ByVal pe3d01 As Pe3do)
        'Sets up labeling for graph so that numbers are readable. Lots of permutations
        'are possible.
        Dim j As Integer

        Try
            ' Fewer than 20 points labels every point from its X value. The loop runs 0 to Points
            ' inclusive, matching the Points+1 elements of pMyXData.
            If DoGraph.Points < 20 Then
                'Put labels on data every point
                For j = 0 To DoGraph.Points Step 1
                    pe3d01.PeString.PointLabels(j) = pMyXData(j)
                Next j
                Exit Sub
            End If

            ' From 20 to 49 points, only every fifth index gets its X value and the rest get a
            ' space. With Points = 30, indices 0, 5 and so on up to 30 are labelled, seven labels
            ' in all.
            If DoGraph.Points < 50 Then
                'Put labels on data every 5 points
                For j = 0 To DoGraph.Points Step 1
                    If (j Mod 5) = 0 Then
                        pe3d01.PeString.PointLabels(j) = pMyXData(j)
                    Else
                        pe3d01.PeString.PointLabels(j) = " "
                    End If

                Next j
                Exit Sub
            End If

            'Put labels on data every 10 points
            For j = 0 To DoGraph.Points Step 1
                ' For 50 points or more, only every tenth index is labelled. With Points = 100,
                ' that gives eleven labels (0, 10 and so on up to 100).
                If (j Mod 10) = 0 Then
                    pe3d01.PeString.PointLabels(j) = pMyXData(j)
                Else
                    pe3d01.PeString.PointLabels(j) = " "
                End If
            Next j

        Catch myError As Exception
            MessageBox.Show("Graph axis failure: " & myError.Message, "Process Error")
        End Try

    End Sub
End Class
