' A Windows form that draws one data series from the shared DoGraph object in the Pe3do1
' ProEssentials 3D chart, either as 3D bars or as a scatter plot depending on DoGraph.Style. On
' load the form takes its position from DoGraph and calls CreateAllCharts. That method resets the
' control and then either hands off to DoScatterPlot or loads the bar data in bulk, labels the
' axis through DoAxesLabels and sets the bar styling. Each chart path ends by reinitializing the
' control image and showing the form. Resizing keeps the chart filling the client area, and
' failures are reported in message boxes instead of being raised.
#Region " Options "
Option Explicit On
#End Region

#Region " Imports "
Imports Gigasoft.ProEssentials.Enums
Imports Gigasoft.ProEssentials.Api
#End Region

Public Class frmBarGraph
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' Only builds the designer controls, including Pe3do1 and btnExit; no chart content exists
    ''' until the Load handler runs.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

#End Region

    Private Sub frmBarGraph_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The form is placed where DoGraph's SetEdge and SetTop say before any chart is drawn.
        Me.Left = DoGraph.SetEdge
        Me.Top = DoGraph.SetTop
        CreateAllCharts()
    End Sub

    Private Sub frmBarGraph_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        ' Resize can fire before the designer has created Pe3do1, so the guard avoids touching a
        ' control that is still Nothing.
        If Pe3do1 Is Nothing Then Exit Sub
        Pe3do1.Left = 0
        Pe3do1.Top = 0
        Pe3do1.Width = Me.ClientSize.Width
        Pe3do1.Height = Me.ClientSize.Height
    End Sub

    ' prepare and draw the control
    Public Sub CreateAllCharts()

        If Pe3do1 Is Nothing Then Exit Sub     ' control isnt available yet
        ' Clears the control's earlier settings and data before either chart path configures it.
        Pe3do1.PeFunction.Reset()
        Dim a As Integer
        Dim i1 As Integer
        Dim i2 As Integer
        Dim j As Integer
        Dim l As Boolean
        Dim s As Integer
        Dim m As Integer
        Dim xmin, xmax As Integer
        Dim n As Integer

        Try
            ' The scatter path returns right after DoScatterPlot, which loads its own data and
            ' shows the form, so none of the bar settings below apply to it.
            If DoGraph.Style = GRAPHSCATTER Then  ' scatter
                DoScatterPlot()
                Exit Sub
            End If
            '*****************bar graph prep*************************
            Pe3do1.PePlot.PolyMode = PolyMode.ThreeDBar
            '****************now what is the data ending value?
            a = DoGraph(a)
            xmin = a
            xmax = a + DoGraph.Points
            i1 = 156
            i2 = 170
            s = 1
            n = DoGraph.Points
            ' m is the number of values sent in each bulk transfer below: one subset times n
            ' points, e.g. 1 × 40 = 40.
            m = s * n
            l = False
            j = 0
            a = 0
            ' The bulk transfers send exactly m values, so Subsets × Points set here must match m.
            Pe3do1.PeData.Subsets = 1
            Pe3do1.PeData.Points = n
            '********stack data********
            PEvsetW(Pe3do1.PeSpecial.HObject(), 2135, DoGraph.pMyXData(0), m)
            ' Like the X transfer above, each call passes the first element of a DoGraph array
            ' with the count m, moving the whole series in one call instead of the per-point loop
            ' that DoScatterPlot uses.
            PEvsetW(Pe3do1.PeSpecial.HObject(), 2140, DoGraph.pMyYData(0), m)
            PEvsetW(Pe3do1.PeSpecial.HObject(), 2900, DoGraph.pMyZData(0), m)

            '*******************set graph property settings
            Pe3do1.PeFont.Fixed = True
            Pe3do1.PeColor.BitmapGradientMode = True
            Pe3do1.PeColor.QuickStyle = Gigasoft.ProEssentials.Enums.QuickStyle.DarkShadow
            ' Subset 0 is the only series, so this single colour applies to every bar.
            Pe3do1.PeColor.SubsetColors(0) = System.Drawing.Color.FromArgb(148, 0, 0)
            ' Labels are set after Points has been assigned, and DoAxesLabels uses DoGraph.Points
            ' to choose their spacing.
            DoAxesLabels()
            Pe3do1.PeString.SubsetLabels(0) = "Distribution"
            Pe3do1.PeString.XAxisLabel = "Event"
            Pe3do1.PeString.MainTitle = DoGraph.title
            Pe3do1.PeString.SubTitle = DoGraph.Subtitle
            Pe3do1.PeUserInterface.Scrollbar.ViewingHeight = 15
            Pe3do1.PeUserInterface.Scrollbar.DegreeOfRotation = 199
            Pe3do1.PePlot.Method = 2
            Pe3do1.PeUserInterface.RotationDetail = Gigasoft.ProEssentials.Enums.RotationDetail.FullDetail
            ' This Small size is replaced by the Large assignment further down, so Large is the
            ' size the chart ends with.
            Pe3do1.PeFont.FontSize = Gigasoft.ProEssentials.Enums.FontSize.Small
            Pe3do1.PeConfigure.PrepareImages = True
            Pe3do1.PeConfigure.CacheBmp = True
            Pe3do1.PeUserInterface.Allow.FocalRect = False
            Pe3do1.PeUserInterface.Dialog.Style = False
            Pe3do1.PeUserInterface.RotationIncrement = Gigasoft.ProEssentials.Enums.RotationIncrement.IncBy2

            Pe3do1.PeConfigure.ImageAdjustLeft = 50
            Pe3do1.PeConfigure.ImageAdjustRight = 50
            Pe3do1.PeConfigure.ImageAdjustBottom = 50

            Pe3do1.PeConfigure.TextShadows = TextShadows.Shadows
            Pe3do1.PeFont.MainTitle.Bold = True
            Pe3do1.PeFont.SubTitle.Bold = True
            Pe3do1.PeFont.Label.Bold = True
            Pe3do1.PeFont.FontSize = FontSize.Large
            Pe3do1.PeColor.GraphForeground = System.Drawing.Color.FromArgb(192, 192, 192)
            ' Applies all of the settings above and rebuilds the image, so it has to come after
            ' them.
            Pe3do1.PeFunction.ReinitializeResetImage()

            Me.Text = "3D Bar"
            Me.Show()
        Catch excpt As System.Exception
            ' Any exception above skips the title and Show and is reported here instead of
            ' propagating to the Load handler or another caller.
            MessageBox.Show("3-D graphics failure: " & excpt.Message, "Process Error")
        End Try
    End Sub
    ''' <summary>
    ''' Thins the point labels so they stay readable. Every index gets a label below 20 points,
    ''' every 5th from 20 to 49, and every 10th from 50 up; e.g. with Points = 35, indexes 0, 5, 10,
    ''' … are labelled. Label text comes from DoGraph(i).
    ''' </summary>
    Private Sub DoAxesLabels()
        Dim i As Integer
        Try
            If DoGraph.Points < 20 Then
                For i = 0 To DoGraph.Points
                    Pe3do1.PeString.PointLabels(i) = CStr(DoGraph(i))
                Next i
            ElseIf DoGraph.Points < 50 Then
                For i = 0 To DoGraph.Points
                    If i Mod 5 = 0 Then
                        Pe3do1.PeString.PointLabels(i) = CStr(DoGraph(i))
                    Else
                        ' Indexes that are skipped get a single space, so no value text is drawn
                        ' there.
                        Pe3do1.PeString.PointLabels(i) = " "
                    End If
                Next i
            Else
                For i = 0 To DoGraph.Points
                    If i Mod 10 = 0 Then
                        Pe3do1.PeString.PointLabels(i) = CStr(DoGraph(i))
                    Else
                        Pe3do1.PeString.PointLabels(i) = " "
                    End If
                Next i
            End If
        Catch excpt As System.Exception
            MessageBox.Show("Axis failure: " & excpt.Message, "Process Error")
        End Try

    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Fills the chart point by point instead of with bulk transfers. It uses one subset, copies X
    ''' and Y from DoGraph, and sets every Z to 1.0, so all points lie in one plane.
    ''' </summary>
    Public Sub DoScatterPlot()
        Dim i As Integer
        Try
            Pe3do1.PePlot.PolyMode = PolyMode.Scatter
            Pe3do1.PeData.Subsets = 1
            Pe3do1.PeData.Points = DoGraph.Points
            ' The loop runs to Points - 1, copying exactly Points values, e.g. indexes 0 to 99
            ' when Points = 100.
            For i = 0 To DoGraph.Points - 1
                Pe3do1.PeData.X(0, i) = DoGraph.pMyXData(i)
                Pe3do1.PeData.Y(0, i) = DoGraph.pMyYData(i)
                Pe3do1.PeData.Z(0, i) = 1.0#
            Next i
            Pe3do1.PeColor.BitmapGradientMode = True
            Pe3do1.PeColor.QuickStyle = Gigasoft.ProEssentials.Enums.QuickStyle.DarkNoBorder
            Pe3do1.PeColor.SubsetColors(0) = System.Drawing.Color.FromArgb(198, 0, 0)
            Pe3do1.PeColor.SubsetColors(1) = System.Drawing.Color.FromArgb(0, 198, 198)
            Pe3do1.PePlot.SubsetPointTypes(0) = Gigasoft.ProEssentials.Enums.PointType.Plus
            Pe3do1.PePlot.SubsetPointTypes(1) = Gigasoft.ProEssentials.Enums.PointType.Plus
            Pe3do1.PeString.SubsetLabels(0) = "Data 1"
            Pe3do1.PeString.SubsetLabels(1) = "Data 2"
            Pe3do1.PeString.MainTitle = "3D Scatter"
            Pe3do1.PeString.SubTitle = ""
            Pe3do1.PeUserInterface.Scrollbar.ViewingHeight = 15
            Pe3do1.PeUserInterface.Scrollbar.DegreeOfRotation = 199
            Pe3do1.PePlot.Method = Gigasoft.ProEssentials.Enums.ThreeDGraphPlottingMethod.Zero
            Pe3do1.PeFont.FontSize = Gigasoft.ProEssentials.Enums.FontSize.Medium
            Pe3do1.PeFont.Fixed = True
            Pe3do1.PeLegend.Location = Gigasoft.ProEssentials.Enums.LegendLocation.Left
            ' The legend is hidden, so the Left location set just above has no visible effect.
            Pe3do1.PeLegend.Show = False
            Pe3do1.PeConfigure.PrepareImages = True
            Pe3do1.PeUserInterface.Allow.FocalRect = False
            Pe3do1.PeConfigure.CacheBmp = True
            Pe3do1.PeUserInterface.RotationDetail = Gigasoft.ProEssentials.Enums.RotationDetail.FullDetail
            Pe3do1.PeUserInterface.RotationIncrement = Gigasoft.ProEssentials.Enums.RotationIncrement.IncBy1
            ' With auto rotation off, the view turns only when the user rotates it, in steps set
            ' by IncBy1.
            Pe3do1.PeUserInterface.AutoRotation = False
            Pe3do1.PeConfigure.ImageAdjustLeft = 100
            Pe3do1.PeConfigure.ImageAdjustRight = 100
            Pe3do1.PeConfigure.ImageAdjustBottom = 100
            Pe3do1.PeConfigure.TextShadows = TextShadows.Shadows
            Pe3do1.PeFont.MainTitle.Bold = True
            Pe3do1.PeFont.SubTitle.Bold = True
            Pe3do1.PeFont.Label.Bold = True
            Pe3do1.PeColor.GraphForeground = System.Drawing.Color.FromArgb(192, 192, 192)
            Pe3do1.PeConfigure.RenderEngine = Gigasoft.ProEssentials.Enums.RenderEngine.Hybrid
            Pe3do1.PeConfigure.AntiAliasText = True
            Pe3do1.PeFunction.ReinitializeResetImage()
            Me.Text = "3D Scatter"
            ' The form is repainted before Show so the freshly reinitialized chart image is
            ' displayed.
            Me.Refresh()
            Me.Show()
        Catch excpt As System.Exception
            ' Errors from any scatter setting end up in this message box, and the form title and
            ' Show are skipped.
            MessageBox.Show("Scatterplot graphics failure: " & excpt.Message, "Process Error")
        End Try

    End Sub

End Class
