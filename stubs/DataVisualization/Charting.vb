' Stands in for Microsoft's chart control (System.Windows.Forms.DataVisualization, namespace
' System.Windows.Forms.DataVisualization.Charting), which Mono ships without a working Chart: only the
' members the program calls. The chart draws the points of its series as plain labelled bars.
Imports System.Collections.ObjectModel
Imports System.ComponentModel
Imports System.Drawing
Imports System.Windows.Forms

Namespace System.Windows.Forms.DataVisualization.Charting

    Public Enum SeriesChartType
        Bar = 7
        Column = 10
    End Enum

    Public Enum ChartColorPalette
        None
        Bright
    End Enum

    Public Enum IntervalAutoMode
        FixedCount
        VariableCount
    End Enum

    ''' <summary>
    ''' Only the first series is painted, as bars scaled to its largest first Y value. ChartAreas,
    ''' Legends, Palette, BorderlineColor and the axis settings are stored but never drawn, unlike
    ''' the real Chart, which renders every series with its areas and legends.
    ''' </summary>
    Public Class Chart
        Inherits Control
        Implements ISupportInitialize

        Public ReadOnly Property ChartAreas As New NamedCollection(Of ChartArea)
        Public ReadOnly Property Legends As New NamedCollection(Of Legend)
        Public ReadOnly Property Series As New NamedCollection(Of Series)
        Public Property Palette As ChartColorPalette
        Public Property BorderlineColor As Color

        Public Sub New()
            SetStyle(ControlStyles.SupportsTransparentBackColor Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw, True)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

        ''' <summary>One bar per point of the first series, with its label and value; Bar lies, Column stands.</summary>
        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            If Series.Count = 0 OrElse Series(0).Points.Count = 0 Then Return
            Dim s = Series(0), n = s.Points.Count, mayor = Math.Max(1, s.Points.Max(Function(p) p.YValues(0)))
            Dim tamaño = If(s.ChartType = SeriesChartType.Bar, Height, Width) \ n
            For i = 0 To n - 1
                Dim p = s.Points(i), largo = CInt((If(s.ChartType = SeriesChartType.Bar, Width, Height) - 120) * p.YValues(0) / mayor)
                Dim r = If(s.ChartType = SeriesChartType.Bar, New Rectangle(100, i * tamaño + 4, largo, tamaño - 8),
                           New Rectangle(i * tamaño + 4, Height - 20 - largo, tamaño - 8, largo))
                Using b As New SolidBrush(s.Color)
                    e.Graphics.FillRectangle(b, r)
                End Using
                Dim texto = If(p.AxisLabel <> "", p.AxisLabel, CStr(p.XValue)) & ": " & p.YValues(0)
                e.Graphics.DrawString(texto, Font, Brushes.Black, If(s.ChartType = SeriesChartType.Bar, New PointF(0, r.Top), New PointF(r.Left, Height - 18)))
            Next
        End Sub
    End Class

    Public Class NamedCollection(Of T As ChartNamedElement)
        Inherits Collection(Of T)

        Default Public Overloads ReadOnly Property Item(name As String) As T
            Get
                Return Me.First(Function(x) x.Name = name)
            End Get
        End Property
    End Class

    Public MustInherit Class ChartNamedElement
        Public Property Name As String
    End Class

    Public Class ChartArea
        Inherits ChartNamedElement
        Public ReadOnly Property AxisX As New Axis
        Public ReadOnly Property AxisY As New Axis
    End Class

    Public Class Axis
        Public Property IsLabelAutoFit As Boolean = True
        Public Property Interval As Double
        Public Property IntervalAutoMode As IntervalAutoMode
        Public Property LabelAutoFitMaxFontSize As Integer
        Public Property LabelAutoFitMinFontSize As Integer
    End Class

    Public Class Legend
        Inherits ChartNamedElement
    End Class

    Public Class Series
        Inherits ChartNamedElement
        Public ReadOnly Property Points As New DataPointCollection
        Public Property ChartType As SeriesChartType = SeriesChartType.Column
        Public Property ChartArea As String
        Public Property Legend As String
        ''' <summary>
        ''' Here a series starts out SteelBlue. The real Series leaves Color empty and takes its
        ''' colour from the chart palette.
        ''' </summary>
        Public Property Color As Color = Color.SteelBlue
        Public Property BorderColor As Color
        Public Property BackImageTransparentColor As Color
        Public Property MarkerImageTransparentColor As Color
        Public Property LabelForeColor As Color
        Public Property MarkerSize As Integer
        Public Property CustomProperties As String
        Public Property Font As Font
        Public Property IsValueShownAsLabel As Boolean
        Public Property IsVisibleInLegend As Boolean = True
    End Class

    Public Class DataPoint
        Public Property XValue As Double
        Public Property YValues As Double()
        Public Property AxisLabel As String = ""
    End Class

    Public Class DataPointCollection
        Inherits Collection(Of DataPoint)

        ''' <summary>A text X becomes the point's axis label, as in the real chart; a number becomes its X value.</summary>
        Public Function AddXY(xValue As Object, ParamArray yValue() As Object) As Integer
            Dim p As New DataPoint With {.YValues = yValue.Select(Function(y) Convert.ToDouble(y)).ToArray()}
            If TypeOf xValue Is String Then p.AxisLabel = xValue Else p.XValue = Convert.ToDouble(xValue)
            Add(p)
            Return Count - 1
        End Function
    End Class
End Namespace
