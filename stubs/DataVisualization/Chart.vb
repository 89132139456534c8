' Stands in for System.Windows.Forms.DataVisualization.Charting.Chart (Mono's throws when built).
' Draws column, stacked-column and line series on a primary and a secondary Y axis, and pie series, with GDI+.
Imports System.ComponentModel
Imports System.Drawing.Drawing2D

Public Class Chart
    Inherits Control
    Implements ISupportInitialize

    Private Shared ReadOnly arrBrightPastel As Color() = {
        Color.FromArgb(65, 140, 240), Color.FromArgb(252, 180, 65), Color.FromArgb(224, 64, 10), Color.FromArgb(5, 100, 146),
        Color.FromArgb(191, 191, 191), Color.FromArgb(26, 59, 105), Color.FromArgb(255, 227, 130), Color.FromArgb(18, 156, 221),
        Color.FromArgb(202, 107, 75), Color.FromArgb(0, 92, 219), Color.FromArgb(243, 210, 136), Color.FromArgb(80, 99, 129)}

    Private blnInitTF As Boolean = False

    Public ReadOnly Property ChartAreas As New ChartAreaCollection
    Public ReadOnly Property Series As New SeriesCollection
    Public ReadOnly Property Legends As New LegendCollection
    Public Property Palette As ChartColorPalette = ChartColorPalette.BrightPastel
    Public Property PaletteCustomColors As Color() = {}

    Public Sub New()
        SetStyle(ControlStyles.OptimizedDoubleBuffer Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.UserPaint Or ControlStyles.ResizeRedraw, True)
        BackColor = Color.White
        ChartAreas.objChart = Me
        Series.objChart = Me
        Legends.objChart = Me
    End Sub

    Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        blnInitTF = True
    End Sub

    Public Sub EndInit() Implements ISupportInitialize.EndInit
        blnInitTF = False
        Invalidate()
    End Sub

    ' Points may be added from a BackgroundWorker's thread while the chart paints: both hold this lock.
    Friend ReadOnly objPaintLock As New Object

    Friend Sub sbInvalidateSafe()
        If blnInitTF OrElse Not IsHandleCreated Then Return
        If InvokeRequired Then
            BeginInvoke(New MethodInvoker(AddressOf Invalidate))
        Else
            Invalidate()
        End If
    End Sub

    ''' <summary>
    ''' The colour a series is drawn in: its own, else the custom palette (Palette None), else the default palette.
    ''' </summary>
    Public Function fnSeriesColor(intIndex As Integer) As Color
        If Not Series(intIndex).Color.IsEmpty Then Return Series(intIndex).Color
        Return fnPointColor(intIndex)
    End Function

    ''' <summary>
    ''' The X categories of all series: text labels in order of first appearance, or the X values in ascending order.
    ''' </summary>
    Public Function fnGetCategories() As List(Of String)
        Dim lstPoints = Series.SelectMany(Function(s) s.Points).ToList()
        If lstPoints.Any(Function(p) p.AxisLabel <> "") Then
            Return lstPoints.Select(Function(p) fnCategory(p)).Distinct().ToList()
        End If
        Return lstPoints.Select(Function(p) p.XValue).Distinct().OrderBy(Function(x) x).Select(Function(x) x.ToString()).ToList()
    End Function

    Private Shared Function fnCategory(p As DataPoint) As String
        Return If(p.AxisLabel <> "", p.AxisLabel, p.XValue.ToString())
    End Function

    ''' <summary>
    ''' A round axis maximum and step for values up to dblMax (about five steps).
    ''' </summary>
    Public Shared Function fnNiceStep(dblMax As Double) As Double
        If dblMax <= 0 Then Return 1
        Dim dblRaw As Double = dblMax / 5
        Dim dblMag As Double = Math.Pow(10, Math.Floor(Math.Log10(dblRaw)))
        For Each dblMul In {1.0, 2.0, 2.5, 5.0, 10.0}
            If dblMag * dblMul >= dblRaw Then Return dblMag * dblMul
        Next
        Return dblMag * 10
    End Function

    Protected Overrides Sub OnPaint(e As PaintEventArgs)
        MyBase.OnPaint(e)
        SyncLock objPaintLock
            sbPaint(e)
        End SyncLock
    End Sub

    Private Sub sbPaint(e As PaintEventArgs)
        Dim g As Graphics = e.Graphics
        g.SmoothingMode = SmoothingMode.AntiAlias
        g.Clear(BackColor)
        If Series.Count = 0 Then Return
        ' Only the first chart area is used, and all series are plotted in it. The library chart
        ' lays out and draws every area in ChartAreas.
        Dim area As ChartArea = If(ChartAreas.Count > 0, ChartAreas(0), New ChartArea)
        Dim rectAll As Rectangle = ClientRectangle
        rectAll.Inflate(-6, -6)

        Dim intLegend As Integer = sbDrawLegend(g, rectAll)
        rectAll = New Rectangle(rectAll.Left, rectAll.Top + intLegend, rectAll.Width, rectAll.Height - intLegend)

        ' Only the first series decides the chart kind. If it is a pie or doughnut, that series
        ' alone is drawn and every other series is left out. The library chart draws each series
        ' in its own chart area.
        If Series(0).ChartType = SeriesChartType.Pie OrElse Series(0).ChartType = SeriesChartType.Doughnut Then
            sbDrawPie(g, rectAll, Series(0))
            Return
        End If

        Dim lstCat As List(Of String) = fnGetCategories()
        Dim blnSecondTF As Boolean = Series.Any(Function(s) s.YAxisType = AxisType.Secondary)
        Dim dblMax1 As Double = fnAxisMax(lstCat, AxisType.Primary)
        Dim dblMax2 As Double = fnAxisMax(lstCat, AxisType.Secondary)
        Dim dblStep1 As Double = fnNiceStep(dblMax1), dblStep2 As Double = fnNiceStep(dblMax2)
        Dim intSteps As Integer = Math.Max(1, CInt(Math.Ceiling(dblMax1 / dblStep1)))
        If blnSecondTF Then intSteps = Math.Max(intSteps, CInt(Math.Ceiling(dblMax2 / dblStep2)))
        Dim dblTop1 As Double = dblStep1 * intSteps, dblTop2 As Double = dblStep2 * intSteps

        Dim rectPlot As New Rectangle(rectAll.Left + 60, rectAll.Top + 8, rectAll.Width - 60 - If(blnSecondTF, 60, 12), rectAll.Height - 8 - 24)
        If rectPlot.Width <= 10 OrElse rectPlot.Height <= 10 Then Return

        Using sfRight As New StringFormat With {.Alignment = StringAlignment.Far, .LineAlignment = StringAlignment.Center},
              sfLeft As New StringFormat With {.Alignment = StringAlignment.Near, .LineAlignment = StringAlignment.Center},
              sfCenter As New StringFormat With {.Alignment = StringAlignment.Center, .LineAlignment = StringAlignment.Near},
              penGridY As New Pen(area.AxisY.MajorGrid.LineColor) With {.DashStyle = fnDash(area.AxisY.MajorGrid.LineDashStyle)},
              penGridX As New Pen(area.AxisX.MajorGrid.LineColor) With {.DashStyle = fnDash(area.AxisX.MajorGrid.LineDashStyle)},
              penAxisX As New Pen(area.AxisX.LineColor), penAxisY As New Pen(area.AxisY.LineColor), penAxisY2 As New Pen(area.AxisY2.LineColor)

            '가로 눈금과 Y축 값
            For i As Integer = 0 To intSteps
                Dim sngY As Single = rectPlot.Bottom - CSng(rectPlot.Height * i / intSteps)
                If i > 0 AndAlso area.AxisY.MajorGrid.Enabled Then g.DrawLine(penGridY, rectPlot.Left, sngY, rectPlot.Right, sngY)
                g.DrawString((dblStep1 * i).ToString("#,##0.##"), Font, Brushes.Black, New RectangleF(rectAll.Left, sngY - 8, 56, 16), sfRight)
                If blnSecondTF Then g.DrawString((dblStep2 * i).ToString("#,##0.##"), Font, Brushes.Black, New RectangleF(rectPlot.Right + 4, sngY - 8, 56, 16), sfLeft)
            Next

            '세로 눈금과 X축 이름
            Dim sngCat As Single = CSng(rectPlot.Width / Math.Max(1, lstCat.Count))
            Dim intLabelEvery As Integer = Math.Max(1, CInt(Math.Ceiling(lstCat.Count * 40 / Math.Max(1, rectPlot.Width))))
            For i As Integer = 0 To lstCat.Count - 1
                Dim sngX As Single = rectPlot.Left + sngCat * i
                If i > 0 AndAlso area.AxisX.MajorGrid.Enabled Then g.DrawLine(penGridX, sngX, rectPlot.Top, sngX, rectPlot.Bottom)
                If i Mod intLabelEvery = 0 Then g.DrawString(lstCat(i), Font, Brushes.Black, New RectangleF(sngX - 20, rectPlot.Bottom + 4, sngCat + 40, 18), sfCenter)
            Next

            '막대(묶음/누적)
            Dim lstColumns = Series.Where(Function(s) s.ChartType = SeriesChartType.Column).ToList()
            Dim arrStack(lstCat.Count - 1) As Double
            For intS As Integer = 0 To Series.Count - 1
                Dim s As Series = Series(intS)
                Dim dblTop As Double = If(s.YAxisType = AxisType.Secondary, dblTop2, dblTop1)
                Using brs As New SolidBrush(fnSeriesColor(intS)), pen As New Pen(fnSeriesColor(intS), Math.Max(1, s.BorderWidth))
                    Select Case s.ChartType
                        ' StackedColumn100 is stacked from the raw values here, like
                        ' StackedColumn, and is not scaled so that each category totals 100% as in
                        ' the library chart.
                        Case SeriesChartType.StackedColumn, SeriesChartType.StackedColumn100
                            For Each p As DataPoint In s.Points
                                Dim intCat As Integer = lstCat.IndexOf(fnCategory(p))
                                Dim sngBase As Single = CSng(rectPlot.Bottom - rectPlot.Height * arrStack(intCat) / dblTop)
                                arrStack(intCat) += p.YValues(0)
                                Dim sngTopY As Single = CSng(rectPlot.Bottom - rectPlot.Height * arrStack(intCat) / dblTop)
                                g.FillRectangle(brs, rectPlot.Left + sngCat * intCat + sngCat * 0.15F, sngTopY, sngCat * 0.7F, sngBase - sngTopY)
                            Next
                        ' Spline and StepLine points are joined by straight segments here, not by
                        ' curves or steps as in the library chart.
                        Case SeriesChartType.Line, SeriesChartType.Spline, SeriesChartType.FastLine, SeriesChartType.StepLine, SeriesChartType.Point
                            Dim lstPt = s.Points.Select(Function(p) New PointF(rectPlot.Left + sngCat * (lstCat.IndexOf(fnCategory(p)) + 0.5F), CSng(rectPlot.Bottom - rectPlot.Height * p.YValues(0) / dblTop))).ToArray()
                            If lstPt.Length > 1 AndAlso s.ChartType <> SeriesChartType.Point Then g.DrawLines(pen, lstPt)
                            ' Markers are always filled circles here, whatever MarkerStyle names.
                            ' The library chart draws squares, diamonds, triangles and its other
                            ' marker styles.
                            If s.MarkerStyle <> MarkerStyle.None OrElse s.ChartType = SeriesChartType.Point Then
                                Dim sngM As Single = Math.Max(3, s.MarkerSize)
                                For Each pt In lstPt
                                    g.FillEllipse(brs, pt.X - sngM / 2, pt.Y - sngM / 2, sngM, sngM)
                                Next
                            End If
                        Case Else
                            Dim intCol As Integer = Math.Max(0, lstColumns.IndexOf(s))
                            Dim sngW As Single = sngCat * 0.7F / Math.Max(1, lstColumns.Count)
                            For Each p As DataPoint In s.Points
                                Dim intCat As Integer = lstCat.IndexOf(fnCategory(p))
                                ' A negative value gives a column of zero height, and the axis
                                ' always starts at zero here. The library chart draws such columns
                                ' below a zero line and extends the axis minimum to fit the data.
                                Dim sngTopY As Single = CSng(rectPlot.Bottom - rectPlot.Height * Math.Max(0, p.YValues(0)) / dblTop)
                                g.FillRectangle(brs, rectPlot.Left + sngCat * intCat + sngCat * 0.15F + sngW * intCol, sngTopY, sngW, rectPlot.Bottom - sngTopY)
                            Next
                    End Select
                End Using
            Next

            g.DrawLine(penAxisX, rectPlot.Left, rectPlot.Bottom, rectPlot.Right, rectPlot.Bottom)
            g.DrawLine(penAxisY, rectPlot.Left, rectPlot.Top, rectPlot.Left, rectPlot.Bottom)
            If blnSecondTF Then g.DrawLine(penAxisY2, rectPlot.Right, rectPlot.Top, rectPlot.Right, rectPlot.Bottom)
        End Using
    End Sub

    ' The largest value an axis must show: the biggest point, or the biggest stack of stacked columns.
    Private Function fnAxisMax(lstCat As List(Of String), axType As AxisType) As Double
        Dim dblMax As Double = 0
        Dim arrStack(Math.Max(0, lstCat.Count - 1)) As Double
        For Each s As Series In Series.Where(Function(x) x.YAxisType = axType)
            For Each p As DataPoint In s.Points
                If s.ChartType = SeriesChartType.StackedColumn OrElse s.ChartType = SeriesChartType.StackedColumn100 Then
                    Dim intCat As Integer = lstCat.IndexOf(fnCategory(p))
                    arrStack(intCat) += p.YValues(0)
                    dblMax = Math.Max(dblMax, arrStack(intCat))
                Else
                    dblMax = Math.Max(dblMax, p.YValues(0))
                End If
            Next
        Next
        Return dblMax
    End Function

    ' A row of legend entries over the plot for the series bound to a legend (a pie lists its slices); returns its height.
    Private Function sbDrawLegend(g As Graphics, rectAll As Rectangle) As Integer
        ' The legend is drawn as one row above the plot here. The library chart's default legend
        ' docks at the right side.
        If Legends.Count = 0 Then Return 0
        Dim lstNames = Legends.Select(Function(l) l.Name).ToList()
        Dim lstEntries As New List(Of KeyValuePair(Of String, Color))
        For i As Integer = 0 To Series.Count - 1
            Dim s As Series = Series(i)
            ' A series with no points gets no legend entry here, while the library chart lists a
            ' series in its legend whether or not it has points.
            If Not lstNames.Contains(s.Legend) OrElse s.Points.Count = 0 Then Continue For
            If s.ChartType = SeriesChartType.Pie OrElse s.ChartType = SeriesChartType.Doughnut Then
                For j As Integer = 0 To s.Points.Count - 1
                    lstEntries.Add(New KeyValuePair(Of String, Color)(fnCategory(s.Points(j)), fnPointColor(j)))
                Next
            Else
                lstEntries.Add(New KeyValuePair(Of String, Color)(If(s.LegendText <> "", s.LegendText, s.Name), fnSeriesColor(i)))
            End If
        Next
        Dim sngX As Single = rectAll.Left + 60
        For Each kv In lstEntries
            Using brs As New SolidBrush(kv.Value)
                g.FillRectangle(brs, sngX, rectAll.Top + 3, 12, 12)
            End Using
            g.DrawString(kv.Key, Font, Brushes.Black, sngX + 16, rectAll.Top + 1)
            sngX += 16 + g.MeasureString(kv.Key, Font).Width + 12
        Next
        Return Font.Height + 6
    End Function

    Private Sub sbDrawPie(g As Graphics, rectAll As Rectangle, s As Series)
        Dim dblSum As Double = s.Points.Sum(Function(p) Math.Max(0, p.YValues(0)))
        Dim intSide As Integer = Math.Min(rectAll.Width, rectAll.Height) - 40
        If intSide <= 10 Then Return
        Dim rectPie As New Rectangle(rectAll.Left + (rectAll.Width - intSide) \ 2, rectAll.Top + (rectAll.Height - intSide) \ 2, intSide, intSide)
        If dblSum <= 0 Then
            g.DrawEllipse(Pens.Gainsboro, rectPie)
            Return
        End If
        Dim sngStart As Single = -90
        For i As Integer = 0 To s.Points.Count - 1
            Dim p As DataPoint = s.Points(i)
            Dim sngSweep As Single = CSng(360 * Math.Max(0, p.YValues(0)) / dblSum)
            Using brs As New SolidBrush(If(s.Color.IsEmpty, fnPointColor(i), s.Color))
                g.FillPie(brs, rectPie, sngStart, sngSweep)
            End Using
            If sngSweep > 0 Then
                Dim dblMid As Double = (sngStart + sngSweep / 2) * Math.PI / 180
                Dim sngR As Single = intSide * 0.32F
                Dim strLabel As String = String.Format("{0} {1:0.#}%", fnCategory(p), 100 * p.YValues(0) / dblSum)
                Dim szLabel As SizeF = g.MeasureString(strLabel, Font)
                g.DrawString(strLabel, Font, Brushes.Black, CSng(rectPie.Left + intSide / 2 + sngR * Math.Cos(dblMid) - szLabel.Width / 2), CSng(rectPie.Top + intSide / 2 + sngR * Math.Sin(dblMid) - szLabel.Height / 2))
            End If
            sngStart += sngSweep
        Next
        If s.ChartType = SeriesChartType.Doughnut Then
            Dim intHole As Integer = intSide \ 3
            Using brs As New SolidBrush(BackColor)
                g.FillEllipse(brs, rectPie.Left + (intSide - intHole) \ 2, rectPie.Top + (intSide - intHole) \ 2, intHole, intHole)
            End Using
        End If
    End Sub

    ' Series (and pie slices) take the palette colours one after another.
    Private Function fnPointColor(i As Integer) As Color
        ' Any palette other than None falls back to BrightPastel here, while the library chart has
        ' its own colour set for each ChartColorPalette value.
        Dim arrColors As Color() = If(Palette = ChartColorPalette.None AndAlso PaletteCustomColors IsNot Nothing AndAlso PaletteCustomColors.Length > 0, PaletteCustomColors, arrBrightPastel)
        Return arrColors(i Mod arrColors.Length)
    End Function

    Private Shared Function fnDash(style As ChartDashStyle) As DashStyle
        Select Case style
            Case ChartDashStyle.Dash : Return DashStyle.Dash
            Case ChartDashStyle.DashDot : Return DashStyle.DashDot
            Case ChartDashStyle.DashDotDot : Return DashStyle.DashDotDot
            Case ChartDashStyle.Dot : Return DashStyle.Dot
            Case Else : Return DashStyle.Solid
        End Select
    End Function

End Class
