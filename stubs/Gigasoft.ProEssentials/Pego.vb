' Stand-in for the ProEssentials chart library (Gigasoft), written for this project; it paints plainly.
' The Pego control (the graph of points by index) and its property groups. GraphPlottingMethod.Line
' paints a line, any other method bars.

Imports System.Collections.Generic
Imports System.Drawing
Imports System.Windows.Forms
Imports Gigasoft.ProEssentials.Enums

Namespace Gigasoft.ProEssentials

    ''' <summary>
    ''' Imitates the ProEssentials Pego chart as a WinForms control that paints itself. The
    ''' constructor makes one DataStore and shares it with PeData, PeFunction and PePlot. Their
    ''' setters and calls write that store and call its Changed; the other property groups only hold
    ''' values. OnPaint turns PePlot.Method into a line or bar style. It hands Painter.Draw the
    ''' store, font size, titles, axis labels, point labels and subset colors, with False for point
    ''' marks.
    ''' </summary>
    Public Class Pego
        Inherits Control

        Private ReadOnly mStore As DataStore

        Public Sub New()
            SetStyle(ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or
                     ControlStyles.ResizeRedraw Or ControlStyles.UserPaint, True)
            mStore = New DataStore(Me)
            PeColor = New PegoColor()
            PeConfigure = New PegoConfigure()
            PeData = New PegoData(mStore)
            PeFont = New PeFontProps()
            PeFunction = New PegoFunction(mStore)
            PeGrid = New PegoGrid()
            PeLegend = New PegoLegend()
            PePlot = New PegoPlot(mStore)
            PeString = New PeStringProps()
            PeUserInterface = New PegoUserInterface()
        End Sub

        Public ReadOnly Property PeColor As PegoColor
        Public ReadOnly Property PeConfigure As PegoConfigure
        Public ReadOnly Property PeData As PegoData
        Public ReadOnly Property PeFont As PeFontProps
        Public ReadOnly Property PeFunction As PegoFunction
        Public ReadOnly Property PeGrid As PegoGrid
        Public ReadOnly Property PeLegend As PegoLegend
        Public ReadOnly Property PePlot As PegoPlot
        Public ReadOnly Property PeString As PeStringProps
        Public ReadOnly Property PeUserInterface As PegoUserInterface

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            ' Painting reads nothing from QuickStyle, BitmapGradientMode, PeConfigure, PeGrid,
            ' PeLegend, PeUserInterface or the subset labels, so in this stub those settings are
            ' kept but have no visible effect; ProEssentials applies such settings to the chart it
            ' draws.
            Dim style As PlotStyle = If(PePlot.Method = GraphPlottingMethod.Line, PlotStyle.Line, PlotStyle.Bars)
            Painter.Draw(e.Graphics, ClientRectangle, mStore, style, False, PeFont.FontSize, PeString.MainTitle,
                         PeString.SubTitle, PeString.XAxisLabel, PeString.YAxisLabel, PeString.PointLabelMap, PeColor.ColorMap)
        End Sub
    End Class

    Public NotInheritable Class PegoColor
        Friend ReadOnly ColorMap As New Dictionary(Of Integer, Color)

        Friend Sub New()
        End Sub

        Public Property BitmapGradientMode As Boolean
        Public Property QuickStyle As QuickStyle

        Public Property SubsetColors(ByVal index As Integer) As Color
            Get
                Return Lookup(ColorMap, index, Color.Empty)
            End Get
            Set(ByVal value As Color)
                ColorMap(index) = value
            End Set
        End Property
    End Class

    Public NotInheritable Class PegoConfigure
        Friend Sub New()
        End Sub

        Public Property PrepareImages As Boolean
        Public Property TextShadows As TextShadows
    End Class

    ''' <summary>
    ''' Subsets, Points, and the X and Y (Single) and Xii and Yii (Double) value of each
    ''' (subset, point). Xii and Yii are painted when UsingXDataii and UsingYDataii are set.
    ''' </summary>
    Public NotInheritable Class PegoData
        Inherits PeDataBase

        Friend Sub New(ByVal store As DataStore)
            MyBase.New(store)
        End Sub

        Public Property AutoScaleData As Boolean
        Public Property Precision As DataPrecision

        Public Property UsingXDataii As Boolean
            Get
                Return Store.UsingXii
            End Get
            Set(ByVal value As Boolean)
                Store.UsingXii = value
                Store.Changed()
            End Set
        End Property

        Public Property UsingYDataii As Boolean
            Get
                Return Store.UsingYii
            End Get
            Set(ByVal value As Boolean)
                Store.UsingYii = value
                Store.Changed()
            End Set
        End Property

        Public Property X(ByVal subset As Integer, ByVal point As Integer) As Single
            Get
                Return CSng(Store.GetValue(DataStore.KindX, subset, point))
            End Get
            Set(ByVal value As Single)
                Store.SetValue(DataStore.KindX, subset, point, value)
            End Set
        End Property

        Public Property Y(ByVal subset As Integer, ByVal point As Integer) As Single
            Get
                Return CSng(Store.GetValue(DataStore.KindY, subset, point))
            End Get
            Set(ByVal value As Single)
                Store.SetValue(DataStore.KindY, subset, point, value)
            End Set
        End Property

        Public Property Xii(ByVal subset As Integer, ByVal point As Integer) As Double
            Get
                Return Store.GetValue(DataStore.KindXii, subset, point)
            End Get
            Set(ByVal value As Double)
                Store.SetValue(DataStore.KindXii, subset, point, value)
            End Set
        End Property

        Public Property Yii(ByVal subset As Integer, ByVal point As Integer) As Double
            Get
                Return Store.GetValue(DataStore.KindYii, subset, point)
            End Get
            Set(ByVal value As Double)
                Store.SetValue(DataStore.KindYii, subset, point, value)
            End Set
        End Property
    End Class

    ''' <summary>Reset, Reinitialize and ReinitializeResetImage keep all settings and data and paint again.</summary>
    Public NotInheritable Class PegoFunction
        Private ReadOnly mStore As DataStore

        Friend Sub New(ByVal store As DataStore)
            mStore = store
        End Sub

        Public Sub Reset()
            mStore.Changed()
        End Sub

        Public Sub Reinitialize()
            mStore.Changed()
        End Sub

        Public Sub ReinitializeResetImage()
            mStore.Changed()
        End Sub
    End Class

    Public NotInheritable Class PegoGrid
        Friend Sub New()
        End Sub

        Public Property LineControl As GridLineControl
    End Class

    Public NotInheritable Class PegoLegend
        Private ReadOnly mLineTypes As New Dictionary(Of Integer, LineType)
        Private ReadOnly mPointTypes As New Dictionary(Of Integer, PointType)

        Friend Sub New()
        End Sub

        Public Property SimpleLine As Boolean
        Public Property SimplePoint As Boolean
        Public Property Style As LegendStyle

        Public Property SubsetLineTypes(ByVal index As Integer) As LineType
            Get
                Return Lookup(mLineTypes, index, CType(0, LineType))
            End Get
            Set(ByVal value As LineType)
                mLineTypes(index) = value
            End Set
        End Property

        Public Property SubsetPointTypes(ByVal index As Integer) As PointType
            Get
                Return Lookup(mPointTypes, index, CType(0, PointType))
            End Get
            Set(ByVal value As PointType)
                mPointTypes(index) = value
            End Set
        End Property
    End Class

    Public NotInheritable Class PegoPlot
        Private ReadOnly mStore As DataStore
        Private mMethod As GraphPlottingMethod

        Friend Sub New(ByVal store As DataStore)
            mStore = store
        End Sub

        Public ReadOnly Property Allow As New PegoPlotAllow()
        Public Property DataShadows As DataShadows
        Public ReadOnly Property [Option] As New PegoPlotOption()

        Public Property Method As GraphPlottingMethod
            Get
                Return mMethod
            End Get
            Set(ByVal value As GraphPlottingMethod)
                mMethod = value
                mStore.Changed()
            End Set
        End Property
    End Class

    Public NotInheritable Class PegoPlotAllow
        Friend Sub New()
        End Sub

        Public Property Ribbon As Boolean
        Public Property StackedData As Boolean
    End Class

    Public NotInheritable Class PegoPlotOption
        Friend Sub New()
        End Sub

        Public Property BarWidth As Double
        Public Property LineShadows As Boolean
    End Class

    Public NotInheritable Class PegoUserInterface
        Friend Sub New()
        End Sub

        Public ReadOnly Property Allow As New PegoUserInterfaceAllow()
    End Class

    Public NotInheritable Class PegoUserInterfaceAllow
        Friend Sub New()
        End Sub

        Public Property FocalRect As Boolean
        Public Property ZoomStyle As ZoomStyle
        Public Property Zooming As AllowZooming
    End Class

End Namespace
