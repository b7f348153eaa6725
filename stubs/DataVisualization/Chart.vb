' Stand-in for System.Windows.Forms.DataVisualization.Charting: the framework's Chart fails under
' Mono (BeginInit throws), so this plain control holds only the members MotoSizing uses and draws
' the first series as a line scaled to the control.
Imports System.Collections
Imports System.Collections.ObjectModel
Imports System.ComponentModel
Imports System.Drawing
Imports System.Linq
Imports System.Windows.Forms

Namespace System.Windows.Forms.DataVisualization.Charting

    ''' <summary>
    ''' The library's ChartDashStyle has more styles than Solid, such as Dash and Dot; only Solid is
    ''' defined here.
    ''' </summary>
    Public Enum ChartDashStyle
        Solid
    End Enum

    Public Enum IntervalAutoMode
        VariableCount
    End Enum

    Public Enum DateTimeIntervalType
        Seconds
    End Enum

    Public Enum SeriesChartType
        Line
    End Enum

    Public Class Grid
        Public Property Interval As Double
        Public Property IntervalType As DateTimeIntervalType
    End Class

    Public Class Axis
        Public Property IntervalAutoMode As IntervalAutoMode
        Public Property IsMarginVisible As Boolean = True
        Public Property MajorGrid As New Grid
        Public Property Title As String = ""
    End Class

    Public Class ChartArea
        Public Property AxisX As New Axis
        Public Property AxisY As New Axis
        Public Property BackColor As Color
        Public Property BackSecondaryColor As Color
        Public Property Name As String
    End Class

    Public Class DataPoint
        Public Property XValue As Double
        Public Property YValues As Double()
    End Class

    Public Class DataPointCollection
        Inherits Collection(Of DataPoint)

        Friend Owner As Chart

        ''' <summary>Replaces the points with the pairs (xValues(i), yValues(i)).</summary>
        Public Sub DataBindXY(xValues As IEnumerable, yValues As IEnumerable)
            Clear()
            Dim xs = xValues.Cast(Of Object)().ToArray()
            Dim ys = yValues.Cast(Of Object)().ToArray()
            For i As Integer = 0 To Math.Min(xs.Length, ys.Length) - 1
                Add(New DataPoint With {.XValue = Convert.ToDouble(xs(i)), .YValues = {Convert.ToDouble(ys(i))}})
            Next
            If Owner IsNot Nothing Then Owner.Invalidate()
        End Sub
    End Class

    Public Class Series
        Public Property BorderWidth As Integer = 1
        Public Property ChartArea As String
        Public Property ChartType As SeriesChartType
        Public Property Name As String
        Public ReadOnly Property Points As New DataPointCollection
    End Class

    Public Class SeriesCollection
        Inherits Collection(Of Series)

        Friend Owner As Chart

        Protected Overrides Sub InsertItem(index As Integer, item As Series)
            item.Points.Owner = Owner
            MyBase.InsertItem(index, item)
        End Sub
    End Class

    Public Class Chart
        Inherits Control
        Implements ISupportInitialize

        Public Property BorderlineDashStyle As ChartDashStyle
        Public ReadOnly Property ChartAreas As New Collection(Of ChartArea)
        Public ReadOnly Property Series As New SeriesCollection

        Public Sub New()
            Series.Owner = Me
            DoubleBuffered = True
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

        ''' <summary>
        ''' Only ChartAreas(0)'s back color and axis titles are painted, and only Series(0), always
        ''' as a blue line. The library's Chart also draws grids, margins and the secondary back
        ''' color, and it draws every series in the style its ChartType names.
        ''' </summary>
        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim area As Rectangle = ClientRectangle
            area.Inflate(-20, -20)
            If ChartAreas.Count > 0 Then
                Using back As New SolidBrush(ChartAreas(0).BackColor)
                    e.Graphics.FillRectangle(back, area)
                End Using
                e.Graphics.DrawString(ChartAreas(0).AxisY.Title, Font, Brushes.White, 2, 2)
                e.Graphics.DrawString(ChartAreas(0).AxisX.Title, Font, Brushes.White, area.Right - 60, area.Bottom + 3)
            End If
            If Series.Count = 0 OrElse Series(0).Points.Count < 2 OrElse area.Width <= 0 OrElse area.Height <= 0 Then Exit Sub
            Dim pts = Series(0).Points
            Dim minX = pts.Min(Function(p) p.XValue), maxX = pts.Max(Function(p) p.XValue)
            Dim minY = Math.Min(0, pts.Min(Function(p) p.YValues(0))), maxY = Math.Max(0, pts.Max(Function(p) p.YValues(0)))
            If maxX = minX Then maxX = minX + 1
            If maxY = minY Then maxY = minY + 1
            Dim scaled = pts.Select(Function(p) New PointF(CSng(area.Left + (p.XValue - minX) / (maxX - minX) * area.Width),
                                                           CSng(area.Bottom - (p.YValues(0) - minY) / (maxY - minY) * area.Height))).ToArray()
            Dim zeroY = CSng(area.Bottom - (0 - minY) / (maxY - minY) * area.Height)
            e.Graphics.DrawLine(Pens.Gray, area.Left, zeroY, area.Right, zeroY)
            Using line As New Pen(Color.Blue, Math.Max(1, Series(0).BorderWidth))
                e.Graphics.DrawLines(line, scaled)
            End Using
        End Sub
    End Class

End Namespace
