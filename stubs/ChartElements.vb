' Stand-in for the parts of the chart control (System.Windows.Forms.DataVisualization) that this
' program calls, because Mono's own copy is not implemented. Areas, axes, legends, series and
' points; the Chart control in Chart.vb draws them.
Imports System.Collections.ObjectModel

Namespace System.Windows.Forms.DataVisualization.Charting

    Public Enum SeriesChartType
        Line
        Point
    End Enum

    Public Enum ChartDashStyle
        NotSet
        Dash
        Solid
    End Enum

    Public Enum AxisEnabled
        Auto
        [True]
        [False]
    End Enum

    Public Enum TickMarkStyle
        OutsideArea
        InsideArea
    End Enum

    Public Enum MarkerStyle
        None
        Circle
    End Enum

    ''' <summary>A part of a chart; a change to it asks the chart that holds it to redraw.</summary>
    Public MustInherit Class ChartElement
        Friend Parent As ChartElement
        Public Property Name As String = ""

        ''' <summary>
        ''' Only collection inserts and clears, Axis.Minimum, Axis.Maximum and Series.Enabled call
        ''' this here, so setting a colour, width or title does not redraw, whereas the library's
        ''' elements invalidate the chart when their properties change.
        ''' </summary>
        Friend Overridable Sub Changed()
            If Parent IsNot Nothing Then Parent.Changed()
        End Sub
    End Class

    ''' <summary>Elements by number and by name; adding or clearing redraws.</summary>
    Public Class ChartElementCollection(Of T As {ChartElement, New})
        Inherits Collection(Of T)
        Friend Owner As ChartElement

        Default Public Overloads ReadOnly Property Item(name As String) As T
            Get
                Return Me.First(Function(element) element.Name = name)
            End Get
        End Property

        Public Overloads Function Add(name As String) As T
            Dim element As New T With {.Name = name}
            Add(element)
            Return element
        End Function

        Protected Overrides Sub InsertItem(index As Integer, item As T)
            item.Parent = Owner
            MyBase.InsertItem(index, item)
            Owner.Changed()
        End Sub

        Protected Overrides Sub ClearItems()
            MyBase.ClearItems()
            Owner.Changed()
        End Sub
    End Class

    ''' <summary>Placement in percent of the chart (or of the area, for the inner plot).</summary>
    Public Class ElementPosition
        Public Property Auto As Boolean = True
        Public Property Y As Single
        Public Property Width As Single
        Public Property Height As Single
    End Class

    Public Class ChartArea
        Inherits ChartElement
        Public Property BackColor As Color
        Public Property BorderDashStyle As ChartDashStyle
        Public ReadOnly Property Position As New ElementPosition
        Public ReadOnly Property InnerPlotPosition As New ElementPosition
        Public ReadOnly Property AxisX As New Axis With {.Parent = Me}
        Public ReadOnly Property AxisY As New Axis With {.Parent = Me}
    End Class

    Public Class Axis
        Inherits ChartElement
        Private AxisMinimum As Double
        Private AxisMaximum As Double

        Public Property Enabled As AxisEnabled
        Public Property Interval As Double
        Public Property Crossing As Double
        Public Property IsLabelAutoFit As Boolean = True
        Public Property Title As String = ""
        Public Property TitleFont As New Font("Microsoft Sans Serif", 8)
        Public ReadOnly Property LabelStyle As New LabelStyle
        Public ReadOnly Property MajorGrid As New Grid
        Public ReadOnly Property MajorTickMark As New TickMark With {.Enabled = True}
        Public ReadOnly Property MinorTickMark As New TickMark

        ''' <summary>
        ''' Minimum and Maximum start at 0 here and are never fitted to the points, whereas the
        ''' library's start as NaN and are set from the data automatically.
        ''' </summary>
        Public Property Minimum As Double
            Get
                Return AxisMinimum
            End Get
            Set(value As Double)
                AxisMinimum = value
                Changed()
            End Set
        End Property

        Public Property Maximum As Double
            Get
                Return AxisMaximum
            End Get
            Set(value As Double)
                AxisMaximum = value
                Changed()
            End Set
        End Property
    End Class

    Public Class LabelStyle
        Public Property Enabled As Boolean = True
        Public Property Font As New Font("Microsoft Sans Serif", 8)
        Public Property Interval As Double
    End Class

    Public Class Grid
        Public Property Enabled As Boolean = True
        Public Property Interval As Double
    End Class

    Public Class TickMark
        Public Property Enabled As Boolean
        Public Property Interval As Double
        Public Property Size As Single = 1
        Public Property TickMarkStyle As TickMarkStyle
    End Class

    Public Class Legend
        Inherits ChartElement
        Public Property Enabled As Boolean = True
        Public Property TitleFont As Font
    End Class

    Public Class Series
        Inherits ChartElement
        Private SeriesEnabled As Boolean = True

        Public Property ChartArea As String = ""
        Public Property Legend As String = ""
        ''' <summary>
        ''' A new series is a Line here; the library's default chart type is Column.
        ''' </summary>
        Public Property ChartType As SeriesChartType
        Public Property Color As Color
        Public Property BorderWidth As Integer = 1
        Public Property BorderDashStyle As ChartDashStyle
        Public Property MarkerSize As Integer = 5
        Public Property MarkerStyle As MarkerStyle
        Public Property Font As Font
        Public Property XValueMember As String = ""
        Public Property YValueMembers As String = ""
        Public ReadOnly Property Points As New DataPointCollection With {.Owner = Me}

        Public Property Enabled As Boolean
            Get
                Return SeriesEnabled
            End Get
            Set(value As Boolean)
                SeriesEnabled = value
                Changed()
            End Set
        End Property
    End Class

    Public Class DataPoint
        Inherits ChartElement
        Public Property XValue As Double
        Public Property YValues As Double()
        Public Property BorderDashStyle As ChartDashStyle
        Public Property MarkerColor As Color

        Public Sub New()
            YValues = {0}
        End Sub

        Public Sub New(xValue As Double, yValue As Double)
            Me.XValue = xValue
            YValues = {yValue}
        End Sub
    End Class

    Public Class DataPointCollection
        Inherits ChartElementCollection(Of DataPoint)

        Public Sub AddXY(xValue As Double, yValue As Double)
            Add(New DataPoint(xValue, yValue))
        End Sub
    End Class

End Namespace
