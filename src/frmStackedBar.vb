''' <summary>
''' Loads the series held in DoGraph into the chart control pego1 and draws it as either a stacked
''' bar or a stacked line. On Load the form places itself at DoGraph.SetEdge and SetTop, then calls
''' CopyData, which clears the chart, sets one subset and the point count, and copies
''' DoGraph.pMyYData and pMyXData into it. When GraphType equals GRAPH2D the values go into Y and X
''' and CreateStackedBar follows; otherwise they go into Yii and Xii and DoLine follows. Both of
''' those first call CreateSimpleGraph for the shared styling, then override its quick style,
''' stacking and plot method. Errors in CreateSimpleGraph and CopyData are shown in a message box
''' and logged with CurrentFile.
''' </summary>
Public Class frmStackedBar
    Inherits System.Windows.Forms.Form

    Public Sub CreateStackedBar()

        CreateSimpleGraph()

        ' These run after CreateSimpleGraph, so MediumShadow replaces its MediumNoBorder style and
        ' stacking is turned on over its bar setup.
        pego1.PeColor.BitmapGradientMode = True
        pego1.PeColor.QuickStyle = Gigasoft.ProEssentials.Enums.QuickStyle.MediumShadow
        pego1.PePlot.Allow.StackedData = True
        pego1.PePlot.Method = Gigasoft.ProEssentials.Enums.GraphPlottingMethod.Bar

    End Sub
    ''' <summary>
    ''' Applies the styling shared by both plot forms, including titles from DoGraph, and ends with
    ''' ReinitializeResetImage so the control rebuilds using every property set above it.
    ''' </summary>
    Public Sub CreateSimpleGraph()
        Try

            pego1.PePlot.DataShadows = Gigasoft.ProEssentials.Enums.DataShadows.ThreeDimensional
            pego1.PePlot.Option.BarWidth = 1.02
            pego1.PeUserInterface.Allow.FocalRect = False
            pego1.PePlot.Method = Gigasoft.ProEssentials.Enums.GraphPlottingMethod.Bar
            pego1.PeGrid.LineControl = Gigasoft.ProEssentials.Enums.GridLineControl.None
            pego1.PePlot.Allow.Ribbon = True
            pego1.PeUserInterface.Allow.Zooming = Gigasoft.ProEssentials.Enums.AllowZooming.HorzAndVert
            pego1.PeUserInterface.Allow.ZoomStyle = Gigasoft.ProEssentials.Enums.ZoomStyle.Transparent
            pego1.PeString.MainTitle = DoGraph.title
            pego1.PeString.SubTitle = DoGraph.Subtitle
            pego1.PeString.YAxisLabel = "Probability"
            pego1.PeString.SubsetLabels(0) = "Distribution"
            pego1.PeString.XAxisLabel = "Event"
            pego1.PeColor.SubsetColors(0) = Color.FromArgb(198, 0, 0)
            pego1.PeLegend.SubsetLineTypes(0) = Gigasoft.ProEssentials.Enums.LineType.MediumSolid
            pego1.PeLegend.SubsetPointTypes(0) = Gigasoft.ProEssentials.Enums.PointType.DotSolid
            pego1.PeLegend.SimplePoint = True
            pego1.PeLegend.SimpleLine = True
            pego1.PeLegend.Style = Gigasoft.ProEssentials.Enums.LegendStyle.OneLine

            pego1.PeFont.Fixed = True
            pego1.PeColor.BitmapGradientMode = True
            pego1.PeColor.QuickStyle = Gigasoft.ProEssentials.Enums.QuickStyle.MediumNoBorder
            pego1.PePlot.Option.LineShadows = True
            pego1.PeFont.MainTitle.Bold = True
            pego1.PeFont.SubTitle.Bold = True
            pego1.PeFont.Label.Bold = True
            pego1.PeConfigure.TextShadows = Gigasoft.ProEssentials.Enums.TextShadows.ShadowedText
            pego1.PeFont.FontSize = Gigasoft.ProEssentials.Enums.FontSize.Large
            pego1.PeFunction.ReinitializeResetImage()

        Catch ex As Exception
            ' The exception is handled here and not passed on, so a caller such as
            ' CreateStackedBar still goes on to apply its own settings.
            Dim logger As New clsErrorLog
            System.Windows.Forms.MessageBox.Show("Error: " & ex.Message, "Process Error")
            logger.WriteLogFile(ex.Message & " Stacked bar error, file = " & CurrentFile)
            Exit Sub

        End Try
    End Sub
    Public Sub CopyData()
        Dim x As Integer
        Try
            ' Reset and Reinitialize clear the previous chart state before new data is loaded, so
            ' a repeat call starts from a blank chart.
            pego1.PeFunction.Reset()
            pego1.PeFunction.Reinitialize()
            pego1.PeConfigure.PrepareImages = True

            pego1.PeData.AutoScaleData = True

            ' Only subset index 0 is used, both here and in the styling code.
            pego1.PeData.Subsets = 1
            pego1.PeData.Points = DoGraph.Points
            If GraphType = GRAPH2D Then
                pego1.PeData.Precision = CType(5, Gigasoft.ProEssentials.Enums.DataPrecision)

                ' The loop runs from 0 through DoGraph.Points inclusive, so the data arrays must
                ' have at least Points+1 entries. For example, Points = 3 reads indices 0 to 3. A
                ' shorter array throws, and the catch below reports it.
                For x = 0 To DoGraph.Points
                    pego1.PeData.Y(0, x) = DoGraph.pMyYData(x)
                    pego1.PeData.X(0, x) = DoGraph.pMyXData(x)
                    ' Each point is labelled with its own X value.
                    pego1.PeString.PointLabels(x) = DoGraph.pMyXData(x)
                Next
                CreateStackedBar()

                Exit Sub

            Else
                ' This branch uses the Xii and Yii arrays, which the loop fills instead of X and
                ' Y, so these flags must be set before the loop.
                pego1.PeData.UsingXDataii = True
                pego1.PeData.UsingYDataii = True

                pego1.PeData.Precision = CType(7, Gigasoft.ProEssentials.Enums.DataPrecision)
                For x = 0 To DoGraph.Points
                    pego1.PeData.Yii(0, x) = DoGraph.pMyYData(x)
                    pego1.PeData.Xii(0, x) = DoGraph.pMyXData(x)
                    pego1.PeString.PointLabels(x) = DoGraph.pMyXData(x)
                Next

                DoLine()
            End If


        Catch ex As Exception
            Dim logger As New clsErrorLog
            System.Windows.Forms.MessageBox.Show("Error: " & ex.Message, "Process Error")
            logger.WriteLogFile(ex.Message & " Stacked bar (copy) error, file = " & CurrentFile)
            Exit Sub

        End Try
    End Sub

    ''' <summary>
    ''' The position is set before CopyData, so the form appears at the place DoGraph gives.
    ''' </summary>
    Private Sub frmStackedBar_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Left = DoGraph.SetEdge
        Me.Top = DoGraph.SetTop
        Call CopyData()
    End Sub
    ''' <summary>
    ''' Sets the titles again after CreateSimpleGraph, then switches the stacked plot to lines.
    ''' </summary>
    Private Sub DoLine()

        CreateSimpleGraph()
        pego1.PeString.MainTitle = DoGraph.title
        pego1.PeString.SubTitle = DoGraph.Subtitle

        '   Set A color scheme
        pego1.PeColor.BitmapGradientMode = True
        pego1.PeColor.QuickStyle = Gigasoft.ProEssentials.Enums.QuickStyle.MediumShadow
        pego1.PePlot.Allow.StackedData = True
        pego1.PePlot.Method = Gigasoft.ProEssentials.Enums.GraphPlottingMethod.Line

    End Sub

End Class
