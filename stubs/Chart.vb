' Stand-in for the chart control of System.Windows.Forms.DataVisualization, which Mono lacks
' (its Chart.BeginInit throws NotImplementedException). It holds only the members that Form2 uses
' and draws each series' points as a line in the series' Color, between the Y axis Minimum and
' Maximum: no labels, markers, legend or grid.
Imports System.ComponentModel
Imports System.Drawing
Imports System.Windows.Forms

Namespace Global.System.Windows.Forms.DataVisualization.Charting

    Public Enum SeriesChartType
        Line
    End Enum

    Public Enum MarkerStyle
        None
        Square
    End Enum

    Public Enum Docking
        Top
    End Enum

    Public Class Chart
        Inherits Control
        Implements ISupportInitialize

        Public ReadOnly Property ChartAreas As New List(Of ChartArea)
        Public ReadOnly Property Legends As New List(Of Legend)
        Public ReadOnly Property Series As New List(Of Series)

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            If ChartAreas.Count = 0 Then Return
            Dim os As Axis = ChartAreas(0).AxisY
            Dim zakresY As Double = If(os.Maximum > os.Minimum, os.Maximum - os.Minimum, 1)
            For Each seria In Series
                If seria.Points.Count < 2 Then Continue For
                Dim x0 As Double = seria.Points(0).XValue
                Dim zakresX As Double = seria.Points(seria.Points.Count - 1).XValue - x0
                Dim punkty = seria.Points.Select(Function(punkt) New PointF(
                    CSng((punkt.XValue - x0) / zakresX * (Width - 1)),
                    CSng((os.Maximum - punkt.YValues(0)) / zakresY * (Height - 1)))).ToArray()
                Using pioro As New Pen(seria.Color, seria.BorderWidth)
                    e.Graphics.DrawLines(pioro, punkty)
                End Using
            Next
        End Sub
    End Class

    Public Class ChartArea
        Public Property Name As String
        Public ReadOnly Property AxisX As New Axis
        Public ReadOnly Property AxisY As New Axis
    End Class

    Public Class Axis
        Public ReadOnly Property MajorGrid As New Grid
        Public ReadOnly Property LabelStyle As New LabelStyle
        ''' <summary>
        ''' Minimum and Maximum default to 0 in this stub, unlike the library's Axis, where they
        ''' default to NaN and the axis then scales itself to the data; OnPaint uses them as set, so
        ''' the Y range must be set on each chart.
        ''' </summary>
        Public Property Minimum As Double
        Public Property Maximum As Double
    End Class

    Public Class Grid
        Public Property LineColor As Color
    End Class

    Public Class LabelStyle
        Public Property Format As String
    End Class

    Public Class Legend
        Public Property Name As String
        Public Property Docking As Docking
    End Class

    Public Class Series
        Public Property ChartArea As String
        Public Property ChartType As SeriesChartType
        Public Property Legend As String
        Public Property Name As String
        Public Property Color As Color
        Public Property BorderWidth As Integer = 1
        Public Property IsValueShownAsLabel As Boolean
        Public Property LabelFormat As String
        Public Property MarkerStyle As MarkerStyle
        Public Property MarkerSize As Integer
        Public ReadOnly Property Points As New DataPointCollection
    End Class

    Public Class DataPointCollection
        Inherits List(Of DataPoint)

        ''' <summary>
        ''' This stub returns nothing, unlike the library's AddXY, which returns the index of the
        ''' added point.
        ''' </summary>
        Public Sub AddXY(ByVal xValue As Double, ByVal yValue As Double)
            Add(New DataPoint With {.XValue = xValue, .YValues = {yValue}})
        End Sub
    End Class

    Public Class DataPoint
        Public Property XValue As Double
        Public Property YValues As Double()
    End Class
End Namespace
