' Stand-in for the ProEssentials chart library (Gigasoft), written for this project; it paints plainly.
' The Pe3do control (the 3-D chart) and its property groups. It is painted flat: PolyMode.ThreeDBar as
' bars, PolyMode.Scatter as marks, any other mode (such as the surface) as a line.

Imports System.Collections.Generic
Imports System.Drawing
Imports System.Windows.Forms
Imports Gigasoft.ProEssentials.Enums

Namespace Gigasoft.ProEssentials

    Public Class Pe3do
        Inherits Control

        Private ReadOnly mStore As DataStore
        Private ReadOnly mHObject As IntPtr

        Public Sub New()
            SetStyle(ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or
                     ControlStyles.ResizeRedraw Or ControlStyles.UserPaint, True)
            mStore = New DataStore(Me)
            mHObject = DataStore.Register(mStore)
            PeColor = New Pe3doColor()
            PeConfigure = New Pe3doConfigure()
            PeData = New Pe3doData(mStore)
            PeFont = New PeFontProps()
            PeFunction = New Pe3doFunction(mStore)
            PeLegend = New Pe3doLegend()
            PePlot = New Pe3doPlot(mStore)
            PeSpecial = New PeSpecialProps(mHObject)
            PeString = New PeStringProps()
            PeUserInterface = New Pe3doUserInterface()
        End Sub

        Public ReadOnly Property PeColor As Pe3doColor
        Public ReadOnly Property PeConfigure As Pe3doConfigure
        Public ReadOnly Property PeData As Pe3doData
        Public ReadOnly Property PeFont As PeFontProps
        Public ReadOnly Property PeFunction As Pe3doFunction
        Public ReadOnly Property PeLegend As Pe3doLegend
        Public ReadOnly Property PePlot As Pe3doPlot
        Public ReadOnly Property PeSpecial As PeSpecialProps
        Public ReadOnly Property PeString As PeStringProps
        Public ReadOnly Property PeUserInterface As Pe3doUserInterface

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim style As PlotStyle = PlotStyle.Line
            If PePlot.PolyMode = PolyMode.ThreeDBar Then style = PlotStyle.Bars
            If PePlot.PolyMode = PolyMode.Scatter Then style = PlotStyle.Marks
            ' Only the subset colours, titles, axis labels, point labels and font size reach the
            ' painter. The legend, point types, quick style, gradient, shadows, rotation and
            ' viewing settings are stored but never drawn, whereas the library control uses them.
            Painter.Draw(e.Graphics, ClientRectangle, mStore, style, False, PeFont.FontSize, PeString.MainTitle,
                         PeString.SubTitle, PeString.XAxisLabel, PeString.YAxisLabel, PeString.PointLabelMap, PeColor.ColorMap)
        End Sub

        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            DataStore.Unregister(mHObject)
            MyBase.Dispose(disposing)
        End Sub
    End Class

    Public NotInheritable Class Pe3doColor
        Friend ReadOnly ColorMap As New Dictionary(Of Integer, Color)

        Friend Sub New()
        End Sub

        Public Property BitmapGradientMode As Boolean
        Public Property GraphForeground As Color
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

    Public NotInheritable Class Pe3doConfigure
        Friend Sub New()
        End Sub

        Public Property AntiAliasText As Boolean
        Public Property CacheBmp As Boolean
        Public Property ImageAdjustBottom As Integer
        Public Property ImageAdjustLeft As Integer
        Public Property ImageAdjustRight As Integer
        Public Property PrepareImages As Boolean
        Public Property RenderEngine As RenderEngine
        Public Property TextShadows As TextShadows
    End Class

    ''' <summary>Subsets, Points and the X, Y and Z value of each (subset, point).</summary>
    Public NotInheritable Class Pe3doData
        Inherits PeDataBase

        Friend Sub New(ByVal store As DataStore)
            MyBase.New(store)
        End Sub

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

        Public Property Z(ByVal subset As Integer, ByVal point As Integer) As Single
            Get
                Return CSng(Store.GetValue(DataStore.KindZ, subset, point))
            End Get
            Set(ByVal value As Single)
                Store.SetValue(DataStore.KindZ, subset, point, value)
            End Set
        End Property
    End Class

    ''' <summary>Reset and ReinitializeResetImage keep all settings and data and paint again.</summary>
    Public NotInheritable Class Pe3doFunction
        Private ReadOnly mStore As DataStore

        Friend Sub New(ByVal store As DataStore)
            mStore = store
        End Sub

        Public Sub Reset()
            mStore.Changed()
        End Sub

        Public Sub ReinitializeResetImage()
            mStore.Changed()
        End Sub
    End Class

    Public NotInheritable Class Pe3doLegend
        Friend Sub New()
        End Sub

        Public Property Location As LegendLocation
        Public Property Show As Boolean = True
    End Class

    Public NotInheritable Class Pe3doPlot
        Private ReadOnly mStore As DataStore
        Private ReadOnly mPointTypes As New Dictionary(Of Integer, PointType)
        Private mPolyMode As PolyMode

        Friend Sub New(ByVal store As DataStore)
            mStore = store
        End Sub

        Public Property Method As ThreeDGraphPlottingMethod

        Public Property PolyMode As PolyMode
            Get
                Return mPolyMode
            End Get
            Set(ByVal value As PolyMode)
                mPolyMode = value
                mStore.Changed()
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

    Public NotInheritable Class Pe3doUserInterface
        Friend Sub New()
        End Sub

        Public ReadOnly Property Allow As New Pe3doAllow()
        Public Property AutoRotation As Boolean
        Public ReadOnly Property Dialog As New Pe3doDialog()
        Public Property RotationDetail As RotationDetail
        Public Property RotationIncrement As RotationIncrement
        Public ReadOnly Property Scrollbar As New Pe3doScrollbar()
    End Class

    Public NotInheritable Class Pe3doAllow
        Friend Sub New()
        End Sub

        Public Property FocalRect As Boolean
    End Class

    Public NotInheritable Class Pe3doDialog
        Friend Sub New()
        End Sub

        Public Property Style As Boolean
    End Class

    Public NotInheritable Class Pe3doScrollbar
        Friend Sub New()
        End Sub

        Public Property DegreeOfRotation As Integer
        Public Property ViewingHeight As Integer
    End Class

End Namespace
