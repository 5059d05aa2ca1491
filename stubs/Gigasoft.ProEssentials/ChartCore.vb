' Stand-in for the ProEssentials chart library (Gigasoft), written for this project; it paints plainly.
' What the three controls share, none of it public: the data store, the handle registry that
' Api.PEvsetW looks charts up in, and the painter.

Imports System.Collections.Generic
Imports System.Drawing
Imports System.Linq
Imports System.Windows.Forms
Imports Gigasoft.ProEssentials.Enums

Namespace Gigasoft.ProEssentials

    ''' <summary>How a chart draws its subsets.</summary>
    Friend Enum PlotStyle
        Bars
        Line
        Marks
    End Enum

    ''' <summary>
    ''' Subsets, Points and the X, Y, Z, Xii and Yii values of one chart, kept per (subset, point).
    ''' Values may be stored at any index, also past Points; Subsets and Points only say what is painted.
    ''' </summary>
    Friend NotInheritable Class DataStore
        Friend Const KindX As Integer = 0
        Friend Const KindY As Integer = 1
        Friend Const KindZ As Integer = 2
        Friend Const KindXii As Integer = 3
        Friend Const KindYii As Integer = 4

        Private Shared ReadOnly Registry As New Dictionary(Of IntPtr, DataStore)
        Private Shared LastHandle As Integer

        Private ReadOnly mOwner As Control
        Private ReadOnly mValues As New Dictionary(Of (Integer, Integer, Integer), Double)

        Friend Subsets As Integer
        Friend Points As Integer
        Friend UsingXii As Boolean
        Friend UsingYii As Boolean

        Friend Sub New(ByVal owner As Control)
            mOwner = owner
        End Sub

        ''' <summary>Asks the control to paint again.</summary>
        Friend Sub Changed()
            mOwner.Invalidate()
        End Sub

        Friend Function GetValue(ByVal kind As Integer, ByVal subset As Integer, ByVal point As Integer, Optional ByVal fallback As Double = 0) As Double
            Dim value As Double
            If mValues.TryGetValue((kind, subset, point), value) Then Return value
            Return fallback
        End Function

        Friend Sub SetValue(ByVal kind As Integer, ByVal subset As Integer, ByVal point As Integer, ByVal value As Double)
            mValues((kind, subset, point)) = value
            Changed()
        End Sub

        ''' <summary>The X kind to paint: Xii when asked for or when no X value was given.</summary>
        Friend Function XKind() As Integer
            If UsingXii OrElse Not mValues.Keys.Any(Function(k) k.Item1 = KindX) Then Return KindXii
            Return KindX
        End Function

        Friend Function YKind() As Integer
            If UsingYii OrElse Not mValues.Keys.Any(Function(k) k.Item1 = KindY) Then Return KindYii
            Return KindY
        End Function

        ''' <summary>Gives the store a handle object of its own, for PeSpecial.HObject.</summary>
        Friend Shared Function Register(ByVal store As DataStore) As IntPtr
            SyncLock Registry
                LastHandle += 1
                Dim handle As New IntPtr(LastHandle)
                Registry(handle) = store
                Return handle
            End SyncLock
        End Function

        Friend Shared Sub Unregister(ByVal handle As IntPtr)
            SyncLock Registry
                Registry.Remove(handle)
            End SyncLock
        End Sub

        Friend Shared Function Find(ByVal handle As IntPtr) As DataStore
            SyncLock Registry
                Dim store As DataStore = Nothing
                Registry.TryGetValue(handle, store)
                Return store
            End SyncLock
        End Function
    End Class

    Friend Module Lookups
        ''' <summary>The value kept at key, or fallback when none was set.</summary>
        Friend Function Lookup(Of T)(ByVal map As Dictionary(Of Integer, T), ByVal key As Integer, ByVal fallback As T) As T
            Dim value As T = Nothing
            If map.TryGetValue(key, value) Then Return value
            Return fallback
        End Function
    End Module

    ''' <summary>
    ''' Paints a chart: titles at the top, a frame filled with plotBack (white when none is given) with
    ''' the Y range at its left, point labels (or the X range) below it, the axis labels, and each
    ''' subset as bars, a line or marks scaled to the data's minimum and maximum.
    ''' </summary>
    Friend Module Painter
        Private ReadOnly Palette() As Color = {Color.FromArgb(198, 0, 0), Color.RoyalBlue, Color.SeaGreen, Color.DarkOrange, Color.MediumPurple, Color.SaddleBrown}
        Private ReadOnly Centre As New StringFormat With {.Alignment = StringAlignment.Center}
        Private ReadOnly Far As New StringFormat With {.Alignment = StringAlignment.Far}

        Friend Sub Draw(ByVal g As Graphics, ByVal area As Rectangle, ByVal store As DataStore, ByVal style As PlotStyle,
                        ByVal markPoints As Boolean, ByVal size As FontSize, ByVal title As String, ByVal subTitle As String,
                        ByVal xLabel As String, ByVal yLabel As String, ByVal pointLabels As Dictionary(Of Integer, String),
                        ByVal colors As Dictionary(Of Integer, Color), Optional ByVal plotBack As Color = Nothing)
            g.Clear(Color.White)
            Dim em As Single = 8.0F
            If size = FontSize.Medium Then em = 9.0F
            If size = FontSize.Large Then em = 10.0F

            Using titleFont As New Font(FontFamily.GenericSansSerif, em + 2, FontStyle.Bold),
                  textFont As New Font(FontFamily.GenericSansSerif, em),
                  ink As New SolidBrush(Color.Black),
                  frame As New Pen(Color.Gray),
                  back As New SolidBrush(If(plotBack.IsEmpty, Color.White, plotBack))
                Dim lineHeight As Single = textFont.GetHeight(g)
                Dim top As Single = area.Top + 4
                top = Centred(g, title, titleFont, ink, area, top)
                top = Centred(g, subTitle, textFont, ink, area, top)
                Dim plot As New RectangleF(area.Left + lineHeight + 50, top + lineHeight / 2, 0, 0)
                plot.Width = area.Right - 15 - plot.Left
                plot.Height = area.Bottom - 2 * lineHeight - 12 - plot.Top
                If plot.Width < 10 OrElse plot.Height < 10 Then Return
                g.FillRectangle(back, plot)
                g.DrawRectangle(frame, plot.X, plot.Y, plot.Width, plot.Height)
                Centred(g, xLabel, textFont, ink, area, area.Bottom - lineHeight - 4)
                Dim saved = g.Save()
                g.TranslateTransform(area.Left + 2, plot.Top + plot.Height / 2)
                g.RotateTransform(-90)
                g.DrawString(If(yLabel, ""), textFont, ink, 0, 0, Centre)
                g.Restore(saved)

                Dim subsets As Integer = Math.Max(1, store.Subsets)
                Dim points As Integer = store.Points
                If points <= 0 Then Return

                ' Gather the values to paint and their range; bars stand on zero, one slot per point.
                Dim xKind As Integer = store.XKind()
                Dim yKind As Integer = store.YKind()
                Dim xs(subsets - 1, points - 1) As Double
                Dim ys(subsets - 1, points - 1) As Double
                Dim xMin As Double = -0.5, xMax As Double = points - 0.5
                Dim yMin As Double = 0, yMax As Double = 0
                If style <> PlotStyle.Bars Then
                    xMin = Double.MaxValue : xMax = Double.MinValue
                    yMin = Double.MaxValue : yMax = Double.MinValue
                End If
                For s As Integer = 0 To subsets - 1
                    For p As Integer = 0 To points - 1
                        xs(s, p) = If(style = PlotStyle.Bars, p, Finite(store.GetValue(xKind, s, p, p)))
                        ys(s, p) = Finite(store.GetValue(yKind, s, p))
                        xMin = Math.Min(xMin, xs(s, p)) : xMax = Math.Max(xMax, xs(s, p))
                        yMin = Math.Min(yMin, ys(s, p)) : yMax = Math.Max(yMax, ys(s, p))
                    Next
                Next
                If xMax <= xMin Then xMin -= 1 : xMax += 1
                If yMax <= yMin Then yMin -= 1 : yMax += 1
                Dim mapX = Function(v As Double) CSng(plot.Left + (v - xMin) / (xMax - xMin) * plot.Width)
                Dim mapY = Function(v As Double) CSng(plot.Bottom - (v - yMin) / (yMax - yMin) * plot.Height)

                g.DrawString(yMax.ToString("G4"), textFont, ink, plot.Left - 2, plot.Top, Far)
                g.DrawString(yMin.ToString("G4"), textFont, ink, plot.Left - 2, plot.Bottom - lineHeight, Far)
                If pointLabels IsNot Nothing AndAlso pointLabels.Values.Any(Function(t) Not String.IsNullOrWhiteSpace(t)) Then
                    For p As Integer = 0 To points - 1
                        g.DrawString(Lookup(pointLabels, p, ""), textFont, ink, mapX(xs(0, p)), plot.Bottom + 2, Centre)
                    Next
                ElseIf style <> PlotStyle.Bars Then
                    g.DrawString(xMin.ToString("G4"), textFont, ink, plot.Left, plot.Bottom + 2)
                    g.DrawString(xMax.ToString("G4"), textFont, ink, plot.Right, plot.Bottom + 2, Far)
                End If

                Dim slot As Single = plot.Width / points
                Dim barWidth As Single = slot * 0.8F / subsets
                Dim baseY As Single = mapY(Math.Min(Math.Max(0, yMin), yMax))
                For s As Integer = 0 To subsets - 1
                    Dim colour As Color = Lookup(colors, s, Color.Empty)
                    If colour.IsEmpty Then colour = Palette(s Mod Palette.Length)
                    Using pen As New Pen(colour, 2), brush As New SolidBrush(colour)
                        Dim spots(points - 1) As PointF
                        For p As Integer = 0 To points - 1
                            spots(p) = New PointF(mapX(xs(s, p)), mapY(ys(s, p)))
                            If style = PlotStyle.Bars Then
                                g.FillRectangle(brush, plot.Left + slot * p + slot * 0.1F + barWidth * s,
                                                Math.Min(spots(p).Y, baseY), barWidth, Math.Abs(baseY - spots(p).Y))
                            End If
                        Next
                        If style = PlotStyle.Line AndAlso points > 1 Then g.DrawLines(pen, spots)
                        If style = PlotStyle.Marks OrElse markPoints Then
                            For Each spot As PointF In spots
                                g.FillEllipse(brush, spot.X - 3, spot.Y - 3, 6, 6)
                            Next
                        End If
                    End Using
                Next
            End Using
        End Sub

        ''' <summary>Draws text centred across area at top; gives the top of the next line.</summary>
        Private Function Centred(ByVal g As Graphics, ByVal text As String, ByVal font As Font, ByVal ink As Brush,
                                 ByVal area As Rectangle, ByVal top As Single) As Single
            If String.IsNullOrEmpty(text) Then Return top
            Dim height As Single = font.GetHeight(g) + 2
            g.DrawString(text, font, ink, New RectangleF(area.Left, top, area.Width, height), Centre)
            Return top + height
        End Function

        Private Function Finite(ByVal value As Double) As Double
            If Double.IsNaN(value) OrElse Double.IsInfinity(value) Then Return 0
            Return value
        End Function
    End Module

End Namespace
