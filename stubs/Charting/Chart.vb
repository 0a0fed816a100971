' Stand-in for the .NET Framework chart control (System.Windows.Forms.DataVisualization.Charting),
' whose Mono build throws in BeginInit and draws nothing. It holds only the members that the form
' DDS uses and draws a plain XY chart: title, axes with ticks and numbers, lines and markers.
Imports System.Collections.ObjectModel
Imports System.ComponentModel
Imports System.Drawing.Drawing2D

Namespace Global.System.Windows.Forms.DataVisualization.Charting

    Public Enum ChartDashStyle
        Solid = 5
    End Enum

    Public Enum AreaAlignmentOrientations
        All = 3
    End Enum

    Public Enum ChartImageAlignmentStyle
        Center = 8
    End Enum

    Public Enum ChartColorPalette
        None = 0
    End Enum

    Public Enum SeriesChartType
        Point = 0
        Line = 3
    End Enum

    Public Class Chart
        Inherits Control
        Implements ISupportInitialize

        Public Property BackSecondaryColor As Color
        Public Property BorderlineColor As Color
        Public Property BorderlineDashStyle As ChartDashStyle
        Public Property BorderlineWidth As Integer
        Public ReadOnly Property BorderSkin As New BorderSkin
        Public ReadOnly Property ChartAreas As New Collection(Of ChartArea)
        ''' <summary>
        ''' Legends are kept but never drawn by OnPaint, while the library draws each enabled
        ''' legend.
        ''' </summary>
        Public ReadOnly Property Legends As New Collection(Of Legend)
        Public ReadOnly Property Titles As New Collection(Of Title)
        Public ReadOnly Property Series As SeriesCollection
        Public Property Palette As ChartColorPalette
        Public Property PaletteCustomColors As Color() = {}

        Public Sub New()
            Series = New SeriesCollection(Me)
            SetStyle(ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw, True)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            Invalidate()
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim g As Graphics = e.Graphics
            g.SmoothingMode = SmoothingMode.AntiAlias
            g.Clear(BackColor)
            Dim edge As Integer = BorderlineWidth + 4
            Dim top As Integer = edge
            For Each t As Title In Titles
                Dim size As SizeF = g.MeasureString(t.Text, t.Font)
                g.DrawString(t.Text, t.Font, Brushes.Black, (Width - size.Width) / 2, top)
                top += CInt(size.Height) + 4
            Next
            ' Only the first chart area is drawn and any others are ignored, whereas the library
            ' lays out and draws every area.
            If ChartAreas.Count > 0 Then
                DrawArea(g, ChartAreas(0), Rectangle.FromLTRB(edge, top, Width - edge, Height - edge))
            End If
            If BorderlineWidth > 0 Then
                Using pen As New Pen(BorderlineColor, BorderlineWidth)
                    Dim half As Single = BorderlineWidth / 2.0F
                    g.DrawRectangle(pen, half, half, Width - BorderlineWidth, Height - BorderlineWidth)
                End Using
            End If
        End Sub

        ' Plot area inside the margins for numbers and axis titles, scaled to all series' points.
        Private Sub DrawArea(g As Graphics, area As ChartArea, bounds As Rectangle)
            Dim xs As New List(Of Double), ys As New List(Of Double)
            For Each s As Series In Series
                For Each p As DataPoint In s.Points
                    xs.Add(p.XValue)
                    ys.Add(p.YValues(0))
                Next
            Next
            Dim xScale As Double() = NiceScale(xs), yScale As Double() = NiceScale(ys)
            Dim titleHeight As Integer = CInt(g.MeasureString("M", area.AxisX.TitleFont).Height)
            Dim plot As Rectangle = Rectangle.FromLTRB(bounds.Left + titleHeight + 50, bounds.Top + 10,
                                                       bounds.Right - 20, bounds.Bottom - titleHeight - 25)
            If plot.Width <= 0 OrElse plot.Height <= 0 Then Return
            Using back As New SolidBrush(area.BackColor)
                g.FillRectangle(back, plot)
            End Using
            g.DrawRectangle(Pens.Black, plot)

            Dim toX = Function(v As Double) CSng(plot.Left + (v - xScale(0)) / (xScale(1) - xScale(0)) * plot.Width)
            Dim toY = Function(v As Double) CSng(plot.Bottom - (v - yScale(0)) / (yScale(1) - yScale(0)) * plot.Height)
            Dim v0 As Double = xScale(0)
            Do While v0 <= xScale(1) + xScale(2) / 2
                Dim px As Single = toX(v0), label As String = FormatTick(v0)
                g.DrawLine(Pens.LightGray, px, plot.Top, px, plot.Bottom)
                g.DrawLine(Pens.Black, px, plot.Bottom, px, plot.Bottom + 5)
                Dim size As SizeF = g.MeasureString(label, Font)
                g.DrawString(label, Font, Brushes.Black, px - size.Width / 2, plot.Bottom + 6)
                v0 += xScale(2)
            Loop
            v0 = yScale(0)
            Do While v0 <= yScale(1) + yScale(2) / 2
                Dim py As Single = toY(v0), label As String = FormatTick(v0)
                g.DrawLine(Pens.LightGray, plot.Left, py, plot.Right, py)
                g.DrawLine(Pens.Black, plot.Left - 5, py, plot.Left, py)
                Dim size As SizeF = g.MeasureString(label, Font)
                g.DrawString(label, Font, Brushes.Black, plot.Left - 6 - size.Width, py - size.Height / 2)
                v0 += yScale(2)
            Loop

            Dim xTitle As SizeF = g.MeasureString(area.AxisX.Title, area.AxisX.TitleFont)
            g.DrawString(area.AxisX.Title, area.AxisX.TitleFont, Brushes.Black,
                         plot.Left + (plot.Width - xTitle.Width) / 2, bounds.Bottom - xTitle.Height)
            Dim yTitle As SizeF = g.MeasureString(area.AxisY.Title, area.AxisY.TitleFont)
            Dim state As GraphicsState = g.Save()
            g.TranslateTransform(bounds.Left, plot.Top + (plot.Height + yTitle.Width) / 2)
            g.RotateTransform(-90)
            g.DrawString(area.AxisY.Title, area.AxisY.TitleFont, Brushes.Black, 0, 0)
            g.Restore(state)

            For k As Integer = 0 To Series.Count - 1
                Dim s As Series = Series(k)
                ' Without custom colours, every series is drawn in ForeColor, while the library
                ' gives each series its own colour from the palette.
                Dim colour As Color = If(PaletteCustomColors.Length > 0,
                                         PaletteCustomColors(k Mod PaletteCustomColors.Length), ForeColor)
                Dim pts As PointF() = s.Points.Select(Function(p) New PointF(toX(p.XValue), toY(p.YValues(0)))).ToArray()
                If s.ChartType = SeriesChartType.Line Then
                    If pts.Length > 1 Then
                        Using pen As New Pen(colour, 2)
                            g.DrawLines(pen, pts)
                        End Using
                    End If
                Else
                    Using brush As New SolidBrush(colour)
                        For Each p As PointF In pts
                            g.FillEllipse(brush, p.X - 4, p.Y - 4, 8, 8)
                        Next
                    End Using
                End If
            Next
        End Sub

        ' Lowest tick, highest tick and step, the step being 1, 2 or 5 times a power of ten.
        Private Shared Function NiceScale(values As List(Of Double)) As Double()
            Dim lo As Double = If(values.Count > 0, values.Min(), 0)
            Dim hi As Double = If(values.Count > 0, values.Max(), 1)
            If hi - lo < 0.000001 Then
                lo -= 1
                hi += 1
            End If
            Dim raw As Double = (hi - lo) / 8
            Dim magnitude As Double = Math.Pow(10, Math.Floor(Math.Log10(raw)))
            Dim stepSize As Double = magnitude * If(raw / magnitude <= 1, 1, If(raw / magnitude <= 2, 2, If(raw / magnitude <= 5, 5, 10)))
            Return {Math.Floor(lo / stepSize) * stepSize, Math.Ceiling(hi / stepSize) * stepSize, stepSize}
        End Function

        Private Shared Function FormatTick(value As Double) As String
            Return Math.Round(value, 6).ToString("0.###")
        End Function
    End Class

    Public Class BorderSkin
        Public Property BackColor As Color
        Public Property PageColor As Color
    End Class

    Public Class ChartArea
        Public Property AlignmentOrientation As AreaAlignmentOrientations
        Public ReadOnly Property AxisX As New Axis
        Public ReadOnly Property AxisX2 As New Axis
        Public ReadOnly Property AxisY As New Axis
        Public ReadOnly Property AxisY2 As New Axis
        Public Property BackColor As Color = Color.White
        Public Property BackImageAlignment As ChartImageAlignmentStyle
        Public ReadOnly Property CursorX As New Cursor
        Public Property IsSameFontSizeForAllAxes As Boolean
        Public Property Name As String
        Public Property ShadowColor As Color
    End Class

    Public Class Axis
        Public Property InterlacedColor As Color
        Public Property Title As String = ""
        Public Property TitleFont As Font = Control.DefaultFont
    End Class

    Public Class Cursor
        Public Property LineColor As Color
        Public Property LineWidth As Integer
    End Class

    Public Class Legend
        Public Property BackColor As Color
        Public Property Enabled As Boolean = True
        Public Property Name As String
    End Class

    Public Class Title
        Public Property Font As Font = Control.DefaultFont
        Public Property Name As String
        Public Property Text As String = ""
    End Class

    ' Repaints its chart when an item is added or the collection is cleared.
    Public Class ChartElementCollection(Of T)
        Inherits Collection(Of T)

        Protected ReadOnly owner As Chart

        Friend Sub New(owner As Chart)
            Me.owner = owner
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As T)
            MyBase.InsertItem(index, item)
            owner.Invalidate()
        End Sub

        Protected Overrides Sub ClearItems()
            MyBase.ClearItems()
            owner.Invalidate()
        End Sub
    End Class

    Public Class SeriesCollection
        Inherits ChartElementCollection(Of Series)

        Friend Sub New(owner As Chart)
            MyBase.New(owner)
        End Sub

        Public Overloads Function Add(name As String) As Series
            Dim s As New Series(owner, name)
            Add(s)
            Return s
        End Function

        Default Public Overloads ReadOnly Property Item(name As String) As Series
            Get
                Return Me.First(Function(s) s.Name = name)
            End Get
        End Property
    End Class

    Public Class Series
        Public ReadOnly Property Name As String
        ''' <summary>
        ''' The default chart type here is Line; in the library it is Column.
        ''' </summary>
        Public Property ChartType As SeriesChartType = SeriesChartType.Line
        Public ReadOnly Property Points As DataPointCollection

        ''' <summary>
        ''' A series can be made here only through SeriesCollection.Add(name), whereas the library's
        ''' Series has public constructors.
        ''' </summary>
        Friend Sub New(owner As Chart, name As String)
            Me.Name = name
            Points = New DataPointCollection(owner)
        End Sub
    End Class

    Public Class DataPointCollection
        Inherits ChartElementCollection(Of DataPoint)

        Friend Sub New(owner As Chart)
            MyBase.New(owner)
        End Sub

        ''' <summary>
        ''' AddXY returns nothing here, while the library's AddXY returns the index of the new
        ''' point.
        ''' </summary>
        Public Sub AddXY(xValue As Double, yValue As Double)
            Add(New DataPoint With {.XValue = xValue, .YValues = {yValue}})
        End Sub
    End Class

    Public Class DataPoint
        Public Property XValue As Double
        Public Property YValues As Double()
    End Class

End Namespace
