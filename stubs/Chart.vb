' Stand-in for the chart control of System.Windows.Forms.DataVisualization, because Mono's own copy
' is not implemented. It draws what this program uses: Line and Point series mapped from each
' axis's Minimum..Maximum onto the plot area, the X axis with its ticks, labels and title, and the
' area border. It redraws itself when series, points or axes change, and on resize.
Imports System.ComponentModel
Imports System.Drawing.Drawing2D

Namespace System.Windows.Forms.DataVisualization.Charting

    Public Class Chart
        Inherits Control
        Implements ISupportInitialize

        Private ReadOnly Root As New ChartRoot With {.Chart = Me}

        Public ReadOnly Property ChartAreas As New ChartElementCollection(Of ChartArea) With {.Owner = Root}
        Public ReadOnly Property Legends As New ChartElementCollection(Of Legend) With {.Owner = Root}
        Public ReadOnly Property Series As New ChartElementCollection(Of Series) With {.Owner = Root}
        Public Property BackImageTransparentColor As Color

        Private Class ChartRoot
            Inherits ChartElement
            Friend Chart As Chart

            Friend Overrides Sub Changed()
                Chart.Invalidate()
            End Sub
        End Class

        Public Sub New()
            SetStyle(ControlStyles.SupportsTransparentBackColor Or ControlStyles.ResizeRedraw Or
                     ControlStyles.OptimizedDoubleBuffer Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.UserPaint, True)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

        ''' <summary>
        ''' Only ChartAreas(0) is drawn, with no Y axis, grid lines or legends, and series are not
        ''' matched to areas by their ChartArea name; the library chart draws every area with both
        ''' axes, their grids and the legends.
        ''' </summary>
        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            If ChartAreas.Count = 0 Then Exit Sub
            Dim g As Graphics = e.Graphics
            Dim area As ChartArea = ChartAreas(0)
            Dim axisX As Axis = area.AxisX
            Dim showX As Boolean = axisX.Enabled <> AxisEnabled.False

            Dim outer As RectangleF = Place(area.Position, New RectangleF(0, 0, Width, Height))
            If area.Position.Auto Then outer.Inflate(-4, -4)
            Dim plot As RectangleF = Place(area.InnerPlotPosition, outer)
            If area.InnerPlotPosition.Auto Then
                Dim below As Single = 0
                If showX AndAlso axisX.LabelStyle.Enabled Then below += axisX.LabelStyle.Font.GetHeight(g)
                If showX AndAlso axisX.Title <> "" Then below += axisX.TitleFont.GetHeight(g)
                Dim side As Single = If(showX, axisX.LabelStyle.Font.GetHeight(g), 2)
                plot = RectangleF.FromLTRB(outer.Left + side, outer.Top + 2, outer.Right - side, outer.Bottom - below - 2)
            End If
            If plot.Width <= 0 OrElse plot.Height <= 0 Then Exit Sub

            If area.BackColor.A > 0 Then
                Using brush As New SolidBrush(area.BackColor)
                    g.FillRectangle(brush, plot)
                End Using
            End If

            Dim toX = Function(x As Double) CSng(plot.Left + (x - axisX.Minimum) / (axisX.Maximum - axisX.Minimum) * plot.Width)
            Dim toY = Function(y As Double) CSng(plot.Bottom - (y - area.AxisY.Minimum) / (area.AxisY.Maximum - area.AxisY.Minimum) * plot.Height)

            g.SmoothingMode = SmoothingMode.AntiAlias
            g.SetClip(plot)
            For Each s As Series In Series
                If Not s.Enabled OrElse s.Points.Count = 0 Then Continue For
                Dim points As PointF() = s.Points.Select(Function(p) New PointF(toX(p.XValue), toY(p.YValues(0)))).ToArray()
                If s.ChartType = SeriesChartType.Point Then
                    Using brush As New SolidBrush(s.Color)
                        For Each p As PointF In points
                            g.FillEllipse(brush, p.X - s.MarkerSize / 2.0F, p.Y - s.MarkerSize / 2.0F, s.MarkerSize, s.MarkerSize)
                        Next
                    End Using
                ElseIf points.Length > 1 Then
                    Using pen As New Pen(s.Color, s.BorderWidth)
                        If s.BorderDashStyle = ChartDashStyle.Dash Then pen.DashStyle = DashStyle.Dash
                        g.DrawLines(pen, points)
                    End Using
                End If
            Next
            g.ResetClip()
            g.SmoothingMode = SmoothingMode.None

            ' The border is always a solid black line, even for Dash, which the library draws
            ' dashed.
            If area.BorderDashStyle <> ChartDashStyle.NotSet Then g.DrawRectangle(Pens.Black, plot.X, plot.Y, plot.Width, plot.Height)
            If showX Then DrawAxisX(g, axisX, plot, toX)
        End Sub

        ''' <summary>
        ''' The left edge always stays that of the enclosing rectangle, since ElementPosition here
        ''' has no X; the library offsets by X percent as well.
        ''' </summary>
        Private Shared Function Place(position As ElementPosition, within As RectangleF) As RectangleF
            If position.Auto Then Return within
            Return New RectangleF(within.X, within.Y + within.Height * position.Y / 100,
                                  within.Width * position.Width / 100, within.Height * position.Height / 100)
        End Function

        Private Sub DrawAxisX(g As Graphics, axis As Axis, plot As RectangleF, toX As Func(Of Double, Single))
            Dim span As Double = axis.Maximum - axis.Minimum
            Dim interval As Double = If(axis.Interval > 0, axis.Interval, span / 5)
            g.DrawLine(Pens.Black, plot.Left, plot.Bottom, plot.Right, plot.Bottom)

            For Each mark As TickMark In {axis.MajorTickMark, axis.MinorTickMark}
                If Not mark.Enabled Then Continue For
                Dim length As Single = mark.Size / 100 * Height * If(mark.TickMarkStyle = TickMarkStyle.InsideArea, -1, 1)
                Dim stepSize As Double = If(mark.Interval > 0, mark.Interval, interval)
                For i As Integer = 0 To CInt(Math.Floor(span / stepSize + 0.000001))
                    Dim x As Single = toX(axis.Minimum + i * stepSize)
                    g.DrawLine(Pens.Black, x, plot.Bottom, x, plot.Bottom + length)
                Next
            Next

            Dim textTop As Single = plot.Bottom + 1
            Dim centred As New StringFormat With {.Alignment = StringAlignment.Center}
            If axis.LabelStyle.Enabled Then
                Dim labelStep As Double = If(axis.LabelStyle.Interval > 0, axis.LabelStyle.Interval, interval)
                For i As Integer = 0 To CInt(Math.Floor(span / labelStep + 0.000001))
                    Dim value As Double = Math.Round(axis.Minimum + i * labelStep, 10)
                    g.DrawString(value.ToString(), axis.LabelStyle.Font, Brushes.Black, toX(value), textTop, centred)
                Next
                textTop += axis.LabelStyle.Font.GetHeight(g)
            End If
            g.DrawString(axis.Title, axis.TitleFont, Brushes.Black, plot.Left + plot.Width / 2, textTop, centred)
        End Sub

    End Class

End Namespace
