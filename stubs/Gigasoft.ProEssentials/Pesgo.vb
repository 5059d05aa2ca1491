' Stand-in for the ProEssentials chart library (Gigasoft), written for this project; it paints plainly.
' The Pesgo control (the scientific graph of Xii/Yii values) and its property groups.
' SGraphPlottingMethod.Line paints a line (with marks when PePlot.MarkDataPoints is set), any other
' method marks only.

Imports System.Collections.Generic
Imports System.Drawing
Imports System.Windows.Forms
Imports Gigasoft.ProEssentials.Enums

Namespace Gigasoft.ProEssentials

    ''' <summary>
    ''' Imitates the ProEssentials Pesgo scientific chart as a WinForms control that paints itself.
    ''' The constructor makes one DataStore and shares it with PeData, PeFunction and PePlot. Their
    ''' setters and ReinitializeResetImage write that store and call its Changed; the other groups
    ''' only hold values. OnPaint turns PePlot.Method into a line or marks style. It passes
    ''' PePlot.MarkDataPoints, the titles, axis labels, subset colors and AxisBackColor to
    ''' Painter.Draw, with Nothing for point labels.
    ''' </summary>
    Public Class Pesgo
        Inherits Control

        Private ReadOnly mStore As DataStore

        Public Sub New()
            SetStyle(ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or
                     ControlStyles.ResizeRedraw Or ControlStyles.UserPaint, True)
            mStore = New DataStore(Me)
            PeColor = New PesgoColor()
            PeConfigure = New PesgoConfigure()
            PeData = New PesgoData(mStore)
            PeFont = New PeFontProps()
            PeFunction = New PesgoFunction(mStore)
            PeGrid = New PesgoGrid()
            PeLegend = New PesgoLegend()
            PePlot = New PesgoPlot(mStore)
            PeString = New PesgoString()
            PeUserInterface = New PesgoUserInterface()
        End Sub

        Public ReadOnly Property PeColor As PesgoColor
        Public ReadOnly Property PeConfigure As PesgoConfigure
        Public ReadOnly Property PeData As PesgoData
        Public ReadOnly Property PeFont As PeFontProps
        Public ReadOnly Property PeFunction As PesgoFunction
        Public ReadOnly Property PeGrid As PesgoGrid
        Public ReadOnly Property PeLegend As PesgoLegend
        Public ReadOnly Property PePlot As PesgoPlot
        Public ReadOnly Property PeString As PesgoString
        Public ReadOnly Property PeUserInterface As PesgoUserInterface

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            ' Painting reads nothing from QuickStyle, anti-aliasing, RenderEngine, grid, legend,
            ' subset labels, BestFitDegree or the scrollbar and zoom settings, so in this stub
            ' they are kept but change nothing on screen; ProEssentials uses such settings when it
            ' draws.
            Dim style As PlotStyle = If(PePlot.Method = SGraphPlottingMethod.Line, PlotStyle.Line, PlotStyle.Marks)
            Painter.Draw(e.Graphics, ClientRectangle, mStore, style, PePlot.MarkDataPoints, PeFont.FontSize, PeString.MainTitle,
                         PeString.SubTitle, PeString.XAxisLabel, PeString.YAxisLabel, Nothing, PeColor.ColorMap,
                         PeColor.AxisBackColor)
        End Sub
    End Class

    Public NotInheritable Class PesgoColor
        Friend ReadOnly ColorMap As New Dictionary(Of Integer, Color)

        Friend Sub New()
        End Sub

        Public Property AxisBackColor As Color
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

    Public NotInheritable Class PesgoConfigure
        Friend Sub New()
        End Sub

        Public Property AntiAliasGraphics As Boolean
        Public Property AntiAliasText As Boolean
        Public Property CacheBmp As Boolean
        Public Property PrepareImages As Boolean
        Public Property RenderEngine As RenderEngine
        Public Property TextShadows As TextShadows
    End Class

    ''' <summary>Subsets, Points and the Xii and Yii (Double) value of each (subset, point).</summary>
    Public NotInheritable Class PesgoData
        Inherits PeDataBase

        Friend Sub New(ByVal store As DataStore)
            MyBase.New(store)
        End Sub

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

    ''' <summary>ReinitializeResetImage keeps all settings and data and paints again.</summary>
    Public NotInheritable Class PesgoFunction
        Private ReadOnly mStore As DataStore

        Friend Sub New(ByVal store As DataStore)
            mStore = store
        End Sub

        Public Sub ReinitializeResetImage()
            mStore.Changed()
        End Sub
    End Class

    Public NotInheritable Class PesgoGrid
        Friend Sub New()
        End Sub

        Public Property LineControl As GridLineControl
        Public ReadOnly Property [Option] As New PesgoGridOption()
    End Class

    Public NotInheritable Class PesgoGridOption
        Friend Sub New()
        End Sub

        Public Property YAxisLongTicks As Boolean
    End Class

    Public NotInheritable Class PesgoLegend
        Private ReadOnly mPointTypes As New Dictionary(Of Integer, PointType)

        Friend Sub New()
        End Sub

        Public Property SubsetPointTypes(ByVal index As Integer) As PointType
            Get
                Return Lookup(mPointTypes, index, CType(0, PointType))
            End Get
            Set(ByVal value As PointType)
                mPointTypes(index) = value
            End Set
        End Property
    End Class

    Public NotInheritable Class PesgoPlot
        Private ReadOnly mStore As DataStore
        Private mMethod As SGraphPlottingMethod

        Friend Sub New(ByVal store As DataStore)
            mStore = store
        End Sub

        Public Property MarkDataPoints As Boolean
        Public ReadOnly Property [Option] As New PesgoPlotOption()

        Public Property Method As SGraphPlottingMethod
            Get
                Return mMethod
            End Get
            Set(ByVal value As SGraphPlottingMethod)
                mMethod = value
                mStore.Changed()
            End Set
        End Property
    End Class

    Public NotInheritable Class PesgoPlotOption
        Friend Sub New()
        End Sub

        Public Property BestFitDegree As BestFitDegree
        Public Property GradientBars As Integer
        Public Property LineShadows As Boolean
    End Class

    ''' <summary>PeString of Pesgo: titles, axis labels and subset labels.</summary>
    Public NotInheritable Class PesgoString
        Private ReadOnly mSubsetLabels As New Dictionary(Of Integer, String)

        Friend Sub New()
        End Sub

        Public Property MainTitle As String = ""
        Public Property SubTitle As String = ""
        Public Property XAxisLabel As String = ""
        Public Property YAxisLabel As String = ""

        Public Property SubsetLabels(ByVal index As Integer) As String
            Get
                Return Lookup(mSubsetLabels, index, "")
            End Get
            Set(ByVal value As String)
                mSubsetLabels(index) = value
            End Set
        End Property
    End Class

    Public NotInheritable Class PesgoUserInterface
        Friend Sub New()
        End Sub

        Public ReadOnly Property Allow As New PesgoUserInterfaceAllow()
        Public ReadOnly Property Scrollbar As New PesgoScrollbar()
    End Class

    Public NotInheritable Class PesgoUserInterfaceAllow
        Friend Sub New()
        End Sub

        Public Property FocalRect As Boolean
        Public Property ZoomStyle As ZoomStyle
    End Class

    Public NotInheritable Class PesgoScrollbar
        Friend Sub New()
        End Sub

        Public Property ScrollingHorzZoom As Boolean
    End Class

End Namespace
