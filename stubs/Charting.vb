' Stand-in for System.Windows.Forms.DataVisualization.Charting, whose assembly under Mono throws
' NotImplementedException and which no package serves for net48. It holds only the members that
' plotStandard and FormStdSel use, and draws the series through ZedGraph.
Namespace Global.System.Windows.Forms.DataVisualization.Charting

    Public Enum SeriesChartType
        Point
        Line
    End Enum

    ''' <summary>
    ''' A chart element that its collection finds by Name.
    ''' </summary>
    Public MustInherit Class ChartElement
        Public Property Name As String
    End Class

    Public Class ElementCollection(Of T As ChartElement)
        Inherits Global.System.Collections.ObjectModel.KeyedCollection(Of String, T)
        Protected Overrides Function GetKeyForItem(ByVal item As T) As String
            Return item.Name
        End Function
    End Class

    Public Class Legend
        Inherits ChartElement
    End Class

    Public Class Grid
        Public Property LineColor As Color = Color.Black
    End Class

    Public Class LabelStyle
        Public Property TruncatedLabels As Boolean
    End Class

    Public Class Axis
        Public Property IsLogarithmic As Boolean
        Public Property LogarithmBase As Double = 10
        Public Property Minimum As Double = Double.NaN
        Public Property Maximum As Double = Double.NaN
        Public Property IsLabelAutoFit As Boolean = True
        Public ReadOnly Property LabelStyle As New LabelStyle
        Public ReadOnly Property MajorGrid As New Grid
    End Class

    Public Class ChartArea
        Inherits ChartElement
        Public ReadOnly Property AxisX As New Axis
        Public ReadOnly Property AxisY As New Axis
    End Class

    Public Class DataPointCollection
        Inherits ZedGraph.PointPairList
        Public Sub AddXY(ByVal X As Double, ByVal Y As Double)
            Add(X, Y)
        End Sub
    End Class

    Public Class Series
        Inherits ChartElement
        Public Property ChartType As SeriesChartType
        Public Property IsVisibleInLegend As Boolean = True
        Public ReadOnly Property Points As New DataPointCollection
    End Class

    ''' <summary>
    ''' Draws its first chart area's axes and every series: a Line series as a line, a Point
    ''' series as markers.
    ''' </summary>
    Public Class Chart
        Inherits ZedGraph.ZedGraphControl

        ''' <summary>
        ''' Series colours cycle through this fixed list by index, instead of coming from the real
        ''' Chart's palette.
        ''' </summary>
        Private Shared ReadOnly Colours() As Color = {Color.Black, Color.Blue, Color.Red, Color.Green, Color.DarkOrange}
        Public ReadOnly Property ChartAreas As New ElementCollection(Of ChartArea)
        Public ReadOnly Property Series As New ElementCollection(Of Series)
        Public ReadOnly Property Legends As New ElementCollection(Of Legend)

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            Dim pane As ZedGraph.GraphPane = GraphPane
            pane.CurveList.Clear()
            pane.Title.IsVisible = False
            pane.XAxis.Title.IsVisible = False
            pane.YAxis.Title.IsVisible = False
            For i As Integer = 0 To Series.Count - 1
                Dim s As Series = Series(i)
                Dim curve As ZedGraph.LineItem = pane.AddCurve(s.Name, s.Points, Colours(i Mod Colours.Length),
                    If(s.ChartType = SeriesChartType.Line, ZedGraph.SymbolType.None, ZedGraph.SymbolType.Circle))
                curve.Line.IsVisible = s.ChartType = SeriesChartType.Line
                curve.Label.IsVisible = s.IsVisibleInLegend
            Next
            ' Only the first chart area's axes are used here, whereas the real Chart draws each of
            ' its areas.
            If ChartAreas.Count > 0 Then
                SetAxis(pane.XAxis, ChartAreas(0).AxisX)
                SetAxis(pane.YAxis, ChartAreas(0).AxisY)
            End If
            pane.Legend.IsVisible = Legends.Count > 0
            AxisChange()
            MyBase.OnPaint(e)
        End Sub

        ''' <summary>
        ''' Only IsLogarithmic, Minimum, Maximum and the grid colour are applied. LogarithmBase,
        ''' IsLabelAutoFit and LabelStyle are stored but ignored, unlike the real Chart, which uses
        ''' them.
        ''' </summary>
        Private Shared Sub SetAxis(ByVal target As ZedGraph.Axis, ByVal source As Axis)
            target.Type = If(source.IsLogarithmic, ZedGraph.AxisType.Log, ZedGraph.AxisType.Linear)
            target.Scale.MinAuto = Double.IsNaN(source.Minimum)
            target.Scale.MaxAuto = Double.IsNaN(source.Maximum)
            If Not target.Scale.MinAuto Then target.Scale.Min = source.Minimum
            If Not target.Scale.MaxAuto Then target.Scale.Max = source.Maximum
            target.MajorGrid.IsVisible = True
            target.MajorGrid.Color = source.MajorGrid.LineColor
        End Sub
    End Class

End Namespace
