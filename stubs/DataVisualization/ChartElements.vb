' Stands in for System.Windows.Forms.DataVisualization (Microsoft Chart Controls): Mono ships the assembly but
' building a chart throws there (Chart.BeginInit). Only the members the program's designers and code use.
' This file: the chart's parts (areas, axes, series, points, legends) and enums.
Imports System.Collections.ObjectModel

''' <summary>
''' Enums and element classes of the chart stub, where each element only stores its properties and
''' draws nothing. The behaviour sits in the collections. A series added to a chart collection
''' learns the chart, its points collection learns the series, and each point learns its collection.
''' Inserting, clearing or removing points then takes the chart's paint lock, and these changes,
''' like DataPoint.SetValueY and adding any chart element, ask the chart to repaint. Until a series
''' is in a chart, its points lock on their own collection and no repaint is asked.
''' </summary>
Public Enum ChartDashStyle
    NotSet
    Dash
    DashDot
    DashDotDot
    Dot
    Solid
End Enum

Public Enum ChartColorPalette
    None
    Bright
    Grayscale
    Excel
    Light
    Pastel
    EarthTones
    SemiTransparent
    Berry
    Chocolate
    Fire
    SeaGreen
    BrightPastel
End Enum

Public Enum SeriesChartType
    Point = 0
    FastPoint = 1
    Bubble = 2
    Line = 3
    Spline = 4
    StepLine = 5
    FastLine = 6
    Bar = 7
    StackedBar = 8
    StackedBar100 = 9
    Column = 10
    StackedColumn = 11
    StackedColumn100 = 12
    Area = 13
    SplineArea = 14
    StackedArea = 15
    StackedArea100 = 16
    Pie = 17
    Doughnut = 18
End Enum

Public Enum MarkerStyle
    None = 0
    Square = 1
    Circle = 2
    Diamond = 3
    Triangle = 4
    Cross = 5
    Star4 = 6
    Star5 = 7
    Star6 = 8
    Star10 = 9
End Enum

Public Enum AxisType
    Primary
    Secondary
End Enum

Public Class Grid
    Public Property LineColor As Color = Color.Black
    Public Property LineDashStyle As ChartDashStyle = ChartDashStyle.Solid
    Public Property Enabled As Boolean = True
End Class

Public Class TickMark
    Public Property LineColor As Color = Color.Black
End Class

Public Class Axis
    Public Property LineColor As Color = Color.Black
    Public ReadOnly Property MajorGrid As New Grid
    Public ReadOnly Property MinorGrid As New Grid With {.Enabled = False}
    Public ReadOnly Property MajorTickMark As New TickMark
    Public ReadOnly Property MinorTickMark As New TickMark
End Class

Public Class ChartArea
    Public Property Name As String = ""
    Public ReadOnly Property AxisX As New Axis
    Public ReadOnly Property AxisX2 As New Axis
    Public ReadOnly Property AxisY As New Axis
    Public ReadOnly Property AxisY2 As New Axis
End Class

Public Class Legend
    Public Property Name As String = ""
End Class

''' <summary>
''' A point: XValue (0 when X was a text label), the Y values and the label shown on the X axis.
''' </summary>
Public Class DataPoint
    Friend objOwner As DataPointCollection
    Public Property XValue As Double
    Public Property YValues As Double() = {0}
    Public Property AxisLabel As String = ""

    Public Sub SetValueY(ParamArray yValue As Object())
        YValues = yValue.Select(Function(v) fnToDouble(v)).ToArray()
        If objOwner IsNot Nothing Then objOwner.sbChanged()
    End Sub

    Friend Shared Function fnToDouble(v As Object) As Double
        If v Is Nothing OrElse TypeOf v Is DBNull Then Return 0
        Return Convert.ToDouble(v)
    End Function
End Class

Public Class DataPointCollection
    Inherits Collection(Of DataPoint)

    Friend objSeries As Series

    ''' <summary>
    ''' Adds a point. A text X becomes the point's axis label (as the real control does); a number is its X value.
    ''' </summary>
    Public Function AddXY(xValue As Object, ParamArray yValue As Object()) As Integer
        Dim pt As New DataPoint
        If TypeOf xValue Is String Then
            pt.AxisLabel = CStr(xValue)
        Else
            pt.XValue = DataPoint.fnToDouble(xValue)
        End If
        pt.YValues = yValue.Select(Function(v) DataPoint.fnToDouble(v)).ToArray()
        If pt.YValues.Length = 0 Then pt.YValues = {0}
        Add(pt)
        Return Count - 1
    End Function

    Public Function AddY(ParamArray yValue As Object()) As Integer
        Return AddXY(CDbl(Count + 1), yValue)
    End Function

    Protected Overrides Sub InsertItem(index As Integer, item As DataPoint)
        item.objOwner = Me
        SyncLock fnLock()
            MyBase.InsertItem(index, item)
        End SyncLock
        sbChanged()
    End Sub

    Protected Overrides Sub ClearItems()
        SyncLock fnLock()
            MyBase.ClearItems()
        End SyncLock
        sbChanged()
    End Sub

    Protected Overrides Sub RemoveItem(index As Integer)
        SyncLock fnLock()
            MyBase.RemoveItem(index)
        End SyncLock
        sbChanged()
    End Sub

    ' The chart's paint lock: the program fills points from a BackgroundWorker while the chart paints.
    Private Function fnLock() As Object
        If objSeries IsNot Nothing AndAlso objSeries.objChart IsNot Nothing Then Return objSeries.objChart.objPaintLock
        Return Me
    End Function

    Friend Sub sbChanged()
        If objSeries IsNot Nothing AndAlso objSeries.objChart IsNot Nothing Then objSeries.objChart.sbInvalidateSafe()
    End Sub
End Class

Public Class Series
    Friend objChart As Chart
    Public Property Name As String = ""
    Public Property ChartArea As String = ""
    Public Property Legend As String = ""
    Public Property LegendText As String = ""
    Public Property ChartType As SeriesChartType = SeriesChartType.Column
    Public Property BorderWidth As Integer = 1
    Public Property MarkerSize As Integer = 5
    Public Property MarkerStyle As MarkerStyle = MarkerStyle.None
    Public Property YAxisType As AxisType = AxisType.Primary
    Public Property Color As Color = Color.Empty
    Public ReadOnly Property Points As New DataPointCollection With {.objSeries = Me}

    Public Sub New()
    End Sub

    Public Sub New(strName As String)
        Name = strName
    End Sub
End Class

Public Class ChartElementCollection(Of T)
    Inherits Collection(Of T)

    Friend objChart As Chart

    Protected Overrides Sub InsertItem(index As Integer, item As T)
        MyBase.InsertItem(index, item)
        If TypeOf item Is Series Then CType(CObj(item), Series).objChart = objChart
        If objChart IsNot Nothing Then objChart.sbInvalidateSafe()
    End Sub

    Protected Overridable Function fnName(item As T) As String
        Return ""
    End Function

    ''' <summary>
    ''' The element of that name; like the real control, an unknown name throws.
    ''' </summary>
    Default Public Overloads ReadOnly Property Item(strName As String) As T
        Get
            For Each it In Me
                If fnName(it) = strName Then Return it
            Next
            Throw New ArgumentException(String.Format("A chart element with the name '{0}' could not be found in the '{1}'.", strName, Me.GetType().Name))
        End Get
    End Property
End Class

Public Class SeriesCollection
    Inherits ChartElementCollection(Of Series)
    Protected Overrides Function fnName(item As Series) As String
        Return item.Name
    End Function
End Class

Public Class ChartAreaCollection
    Inherits ChartElementCollection(Of ChartArea)
    Protected Overrides Function fnName(item As ChartArea) As String
        Return item.Name
    End Function
End Class

Public Class LegendCollection
    Inherits ChartElementCollection(Of Legend)
    Protected Overrides Function fnName(item As Legend) As String
        Return item.Name
    End Function
End Class
