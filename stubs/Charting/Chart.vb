' Stand-in for the chart control of System.Windows.Forms.DataVisualization.Charting (Mono's copy
' throws on use), with only the members the program calls. It keeps what the program sets, draws
' the series of its chart areas as plain lines or columns with axes and titles (on screen and for
' SaveImage), and its Serializer copies series, areas, titles and legends through a stream.
Imports System.Collections
Imports System.ComponentModel
Imports System.Drawing.Drawing2D
Imports System.Drawing.Imaging
Imports System.IO
Imports System.Runtime.Serialization.Formatters.Binary

Namespace System.Windows.Forms.DataVisualization.Charting

    Public Class Chart
        Inherits Control
        Implements ISupportInitialize

        Private ReadOnly _chartAreas As New ChartElementCollection(Of ChartArea)(Me)
        Private ReadOnly _series As New ChartElementCollection(Of Series)(Me)
        Private ReadOnly _legends As New ChartElementCollection(Of Legend)(Me)
        Private ReadOnly _titles As New ChartElementCollection(Of Title)(Me)
        Private ReadOnly _serializer As New ChartSerializer(Me)

        Public Property AntiAliasing As AntiAliasingStyles
        Public Property Palette As ChartColorPalette
        Public Property PaletteCustomColors As Color() = New Color() {}
        Public Property IsSoftShadows As Boolean

        Public Sub New()
            SetStyle(ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw Or ControlStyles.UserPaint, True)
            BackColor = Color.White
        End Sub

        Public ReadOnly Property ChartAreas As ChartElementCollection(Of ChartArea)
            Get
                Return _chartAreas
            End Get
        End Property

        Public ReadOnly Property Series As ChartElementCollection(Of Series)
            Get
                Return _series
            End Get
        End Property

        Public ReadOnly Property Legends As ChartElementCollection(Of Legend)
            Get
                Return _legends
            End Get
        End Property

        Public ReadOnly Property Titles As ChartElementCollection(Of Title)
            Get
                Return _titles
            End Get
        End Property

        Public ReadOnly Property Serializer As ChartSerializer
            Get
                Return _serializer
            End Get
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            Invalidate()
        End Sub

        Public Sub SaveImage(ByVal imageFileName As String, ByVal format As ImageFormat)
            Using bmp As New Bitmap(Math.Max(1, Width), Math.Max(1, Height))
                Using g As Graphics = Graphics.FromImage(bmp)
                    Draw(g, New Rectangle(0, 0, bmp.Width, bmp.Height))
                End Using
                bmp.Save(imageFileName, format)
            End Using
        End Sub

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            Draw(e.Graphics, ClientRectangle)
        End Sub

        Private Shared ReadOnly DefaultColors As Color() = {Color.SteelBlue, Color.Orange, Color.SeaGreen, Color.Firebrick, Color.MediumPurple, Color.Goldenrod, Color.Teal, Color.Gray}

        Private Function SeriesColor(ByVal index As Integer) As Color
            If PaletteCustomColors IsNot Nothing AndAlso PaletteCustomColors.Length > 0 Then Return PaletteCustomColors(index Mod PaletteCustomColors.Length)
            Return DefaultColors(index Mod DefaultColors.Length)
        End Function

        Private Function PointColor(ByVal s As Series, ByVal p As DataPoint) As Color
            If Not p.Color.IsEmpty Then Return p.Color
            Return SeriesColor(_series.IndexOf(s))
        End Function

        Private Function FontOf(ByVal f As Font) As Font
            If f Is Nothing Then Return Font
            Return f
        End Function

        Private Sub Draw(ByVal g As Graphics, ByVal bounds As Rectangle)
            g.Clear(BackColor)
            g.SmoothingMode = If(AntiAliasing = AntiAliasingStyles.None, SmoothingMode.None, SmoothingMode.AntiAlias)
            Dim area As RectangleF = New RectangleF(bounds.X + 4, bounds.Y + 4, bounds.Width - 8, bounds.Height - 8)
            Using textBrush As New SolidBrush(ForeColor)
                Dim centre As New StringFormat With {.Alignment = StringAlignment.Center}
                For Each t As Title In _titles
                    Dim tf As Font = FontOf(t.Font)
                    Dim h As Single = g.MeasureString(t.Text & " ", tf).Height
                    g.DrawString(t.Text, tf, textBrush, New RectangleF(area.X, area.Y, area.Width, h), centre)
                    area = New RectangleF(area.X, area.Y + h, area.Width, area.Height - h)
                Next
                area = DrawLegend(g, area, textBrush)
                If _chartAreas.Count = 0 OrElse area.Width < 20 OrElse area.Height < 20 Then Return
                Dim sliceHeight As Single = area.Height / _chartAreas.Count
                For i As Integer = 0 To _chartAreas.Count - 1
                    DrawArea(g, _chartAreas(i), New RectangleF(area.X, area.Y + i * sliceHeight, area.Width, sliceHeight), textBrush)
                Next
            End Using
        End Sub

        Private Function DrawLegend(ByVal g As Graphics, ByVal area As RectangleF, ByVal textBrush As Brush) As RectangleF
            If _legends.Count = 0 Then Return area
            Dim items As New List(Of LegendItem)
            For Each l As Legend In _legends
                items.AddRange(l.CustomItems)
            Next
            For Each s As Series In _series
                If s.IsVisibleInLegend Then items.Add(New LegendItem With {.Color = If(s.Points.Count > 0, PointColor(s, s.Points(0)), SeriesColor(_series.IndexOf(s))), .Name = s.Name})
            Next
            If items.Count = 0 Then Return area
            Dim lf As Font = FontOf(_legends(0).Font)
            Dim h As Single = g.MeasureString("Xg", lf).Height
            Dim x As Single = area.X
            Dim y As Single = area.Bottom - h
            For Each item As LegendItem In items
                Dim w As Single = h + g.MeasureString(item.Name & " ", lf).Width
                If x + w > area.Right AndAlso x > area.X Then x = area.X : y -= h
                Using b As New SolidBrush(item.Color)
                    g.FillRectangle(b, x, y + h / 4, h / 2, h / 2)
                End Using
                g.DrawString(item.Name, lf, textBrush, x + h * 0.75F, y)
                x += w
            Next
            Return New RectangleF(area.X, area.Y, area.Width, y - area.Y)
        End Function

        Private Sub DrawArea(ByVal g As Graphics, ByVal chartArea As ChartArea, ByVal rect As RectangleF, ByVal textBrush As Brush)
            Dim members As New List(Of Series)
            For Each s As Series In _series
                If s.ChartArea = chartArea.Name OrElse (chartArea Is _chartAreas(0) AndAlso _chartAreas(s.ChartArea) Is Nothing) Then members.Add(s)
            Next
            Dim count As Integer = 0
            For Each s As Series In members
                count = Math.Max(count, s.Points.Count)
            Next
            Dim stackUp(count), stackDown(count) As Double
            Dim yMin As Double = Double.MaxValue, yMax As Double = Double.MinValue
            For Each s As Series In members
                For i As Integer = 0 To s.Points.Count - 1
                    Dim y As Double = s.Points(i).YValues(0)
                    If s.ChartType = SeriesChartType.StackedColumn Then
                        If y >= 0 Then stackUp(i) += y : y = stackUp(i) Else stackDown(i) += y : y = stackDown(i)
                    End If
                    yMin = Math.Min(yMin, y) : yMax = Math.Max(yMax, y)
                Next
            Next
            If yMin > yMax Then yMin = 0 : yMax = 1
            If chartArea.AxisY.IsStartedFromZero Then yMin = Math.Min(yMin, 0) : yMax = Math.Max(yMax, 0)
            If Not Double.IsNaN(chartArea.AxisY.Minimum) Then yMin = chartArea.AxisY.Minimum
            If Not Double.IsNaN(chartArea.AxisY.Maximum) Then yMax = chartArea.AxisY.Maximum
            If yMax <= yMin Then yMax = yMin + 1
            Dim yStep As Double = chartArea.AxisY.Interval
            If yStep <= 0 OrElse (yMax - yMin) / yStep > 50 Then
                yStep = Math.Pow(10, Math.Floor(Math.Log10((yMax - yMin) / 5)))
                If (yMax - yMin) / yStep > 10 Then yStep *= If((yMax - yMin) / yStep > 25, 5, 2)
            End If

            Dim yLabelFont As Font = FontOf(chartArea.AxisY.LabelStyle.Font)
            Dim xLabelFont As Font = FontOf(chartArea.AxisX.LabelStyle.Font)
            Dim yTitleFont As Font = FontOf(chartArea.AxisY.TitleFont)
            Dim xTitleFont As Font = FontOf(chartArea.AxisX.TitleFont)
            Dim yLabels As New List(Of KeyValuePair(Of Double, String))
            Dim labelWidth As Single = 0
            Dim tick As Double = Math.Ceiling(yMin / yStep) * yStep
            While tick <= yMax + yStep / 1000
                Dim text As String = tick.ToString(chartArea.AxisY.LabelStyle.Format)
                yLabels.Add(New KeyValuePair(Of Double, String)(tick, text))
                labelWidth = Math.Max(labelWidth, g.MeasureString(text, yLabelFont).Width)
                tick += yStep
            End While
            Dim yTitleWidth As Single = If(chartArea.AxisY.Title = "", 0, g.MeasureString("Xg", yTitleFont).Height)
            Dim xLabelHeight As Single = g.MeasureString("Xg", xLabelFont).Height
            Dim xTitleHeight As Single = If(chartArea.AxisX.Title = "", 0, g.MeasureString("Xg", xTitleFont).Height)
            Dim plot As New RectangleF(rect.X + yTitleWidth + labelWidth + 4, rect.Y + xLabelHeight / 2, 0, 0)
            plot.Width = rect.Right - plot.X - 8
            plot.Height = rect.Bottom - plot.Y - xLabelHeight - xTitleHeight - 4
            If plot.Width < 10 OrElse plot.Height < 10 Then Return
            If Not chartArea.BackColor.IsEmpty Then
                Using b As New SolidBrush(chartArea.BackColor)
                    g.FillRectangle(b, plot)
                End Using
            End If
            Dim toY As Func(Of Double, Single) = Function(v As Double) CSng(plot.Bottom - (Math.Max(yMin, Math.Min(yMax, v)) - yMin) / (yMax - yMin) * plot.Height)

            Dim right As New StringFormat With {.Alignment = StringAlignment.Far, .LineAlignment = StringAlignment.Center}
            Dim centre As New StringFormat With {.Alignment = StringAlignment.Center}
            For Each label As KeyValuePair(Of Double, String) In yLabels
                Dim y As Single = toY(label.Key)
                g.DrawString(label.Value, yLabelFont, textBrush, New RectangleF(plot.X - labelWidth - 4, y - xLabelHeight, labelWidth + 2, xLabelHeight * 2), right)
                If chartArea.AxisY.MajorGrid.Enabled Then g.DrawLine(Pens.LightGray, plot.X, y, plot.Right, y)
            Next
            If yTitleWidth > 0 Then
                Dim state As GraphicsState = g.Save()
                g.TranslateTransform(rect.X, plot.Y + plot.Height / 2)
                g.RotateTransform(-90)
                g.DrawString(chartArea.AxisY.Title, yTitleFont, textBrush, New RectangleF(-plot.Height / 2, 0, plot.Height, yTitleWidth), centre)
                g.Restore(state)
            End If
            If xTitleHeight > 0 Then g.DrawString(chartArea.AxisX.Title, xTitleFont, textBrush, New RectangleF(plot.X, rect.Bottom - xTitleHeight, plot.Width, xTitleHeight), centre)
            If count = 0 Then
                g.DrawRectangle(Pens.Black, plot.X, plot.Y, plot.Width, plot.Height)
                Return
            End If

            Dim slot As Single = plot.Width / count
            Dim labelSeries As Series = members.Find(Function(s) s.Points.Count = count)
            Dim labelStep As Integer = CInt(chartArea.AxisX.Interval)
            Dim widest As Single = g.MeasureString(XLabel(chartArea, labelSeries, count - 1), xLabelFont).Width + xLabelHeight
            If labelStep <= 0 OrElse labelStep * slot < widest Then labelStep = Math.Max(1, CInt(Math.Ceiling(widest / slot)))
            Dim i0 As Integer = CInt(chartArea.AxisX.IntervalOffset) Mod labelStep
            For i As Integer = i0 To count - 1 Step labelStep
                Dim x As Single = plot.X + (i + 0.5F) * slot
                g.DrawString(XLabel(chartArea, labelSeries, i), xLabelFont, textBrush, New RectangleF(x - widest / 2, plot.Bottom + 2, widest, xLabelHeight), centre)
                If chartArea.AxisX.MajorGrid.Enabled Then g.DrawLine(Pens.LightGray, x, plot.Y, x, plot.Bottom)
            Next

            Dim columnSeries As List(Of Series) = members.FindAll(Function(s) s.ChartType = SeriesChartType.Column OrElse s.ChartType = SeriesChartType.Pie)
            Dim hasStack As Boolean = members.Exists(Function(s) s.ChartType = SeriesChartType.StackedColumn)
            Dim columnWidth As Single = slot * 0.8F / Math.Max(1, columnSeries.Count + If(hasStack, 1, 0))
            Array.Clear(stackUp, 0, stackUp.Length)
            Array.Clear(stackDown, 0, stackDown.Length)
            Dim zero As Single = toY(0)
            Dim pointLabels As New List(Of Action)
            For Each s As Series In members
                If s.ChartType = SeriesChartType.Line Then
                    For i As Integer = 1 To s.Points.Count - 1
                        Using pen As New Pen(PointColor(s, s.Points(i)), 1.5F)
                            g.DrawLine(pen, plot.X + (i - 0.5F) * slot, toY(s.Points(i - 1).YValues(0)), plot.X + (i + 0.5F) * slot, toY(s.Points(i).YValues(0)))
                        End Using
                    Next
                    Continue For
                End If
                Dim left As Single = slot * 0.1F + If(s.ChartType = SeriesChartType.StackedColumn, columnSeries.Count, columnSeries.IndexOf(s)) * columnWidth
                For i As Integer = 0 To s.Points.Count - 1
                    Dim p As DataPoint = s.Points(i)
                    Dim v As Double = p.YValues(0)
                    Dim baseY As Single = zero
                    If s.ChartType = SeriesChartType.StackedColumn Then
                        If v >= 0 Then baseY = toY(stackUp(i)) : stackUp(i) += v : v = stackUp(i) Else baseY = toY(stackDown(i)) : stackDown(i) += v : v = stackDown(i)
                    End If
                    Dim top As Single = toY(v)
                    Using b As New SolidBrush(PointColor(s, p))
                        g.FillRectangle(b, plot.X + i * slot + left, Math.Min(top, baseY), Math.Max(1, columnWidth), Math.Abs(baseY - top))
                    End Using
                    If p.Label <> "" Then
                        Dim labelSize As SizeF = g.MeasureString(p.Label, FontOf(s.Font))
                        Dim labelAt As New PointF(plot.X + (i + 0.5F) * slot - labelSize.Width / 2, Math.Min(top, baseY) - labelSize.Height)
                        Dim labelFont As Font = FontOf(s.Font)
                        pointLabels.Add(Sub()
                                            Using b As New SolidBrush(If(p.LabelForeColor.IsEmpty, ForeColor, p.LabelForeColor))
                                                g.DrawString(p.Label, labelFont, b, labelAt)
                                            End Using
                                        End Sub)
                    End If
                Next
            Next
            pointLabels.ForEach(Sub(draw) draw())
            g.DrawLine(Pens.Black, plot.X, plot.Y, plot.X, plot.Bottom)
            g.DrawLine(Pens.Black, plot.X, plot.Bottom, plot.Right, plot.Bottom)
        End Sub

        Private Shared Function XLabel(ByVal chartArea As ChartArea, ByVal s As Series, ByVal index As Integer) As String
            If s Is Nothing OrElse index < 0 Then Return ""
            Dim p As DataPoint = s.Points(index)
            If p.AxisLabel <> "" Then Return p.AxisLabel
            If s.XValueType = ChartValueType.Date AndAlso p.XValue <> 0 Then Return Date.FromOADate(p.XValue).ToString(If(chartArea.AxisX.LabelStyle.Format = "", "d", chartArea.AxisX.LabelStyle.Format))
            If p.XValue = 0 Then Return CStr(index + 1)
            Return p.XValue.ToString(chartArea.AxisX.LabelStyle.Format)
        End Function

    End Class

    ''' <summary>A list of chart elements; it redraws its chart when it changes.</summary>
    Public Class ChartElementCollection(Of T As ChartNamedElement)
        Inherits System.Collections.ObjectModel.Collection(Of T)

        Private ReadOnly _chart As Chart

        Friend Sub New(ByVal chart As Chart)
            _chart = chart
        End Sub

        Default Public Overloads ReadOnly Property Item(ByVal name As String) As T
            Get
                For Each element As T In Me
                    If element.Name = name Then Return element
                Next
                Return Nothing
            End Get
        End Property

        Public Overloads Function Add(ByVal name As String) As T
            Dim element As T = CType(Activator.CreateInstance(GetType(T)), T)
            element.Name = name
            Add(element)
            Return element
        End Function

        Protected Overrides Sub InsertItem(ByVal index As Integer, ByVal item As T)
            item.Owner = _chart
            MyBase.InsertItem(index, item)
            _chart.Invalidate()
        End Sub

        Protected Overrides Sub RemoveItem(ByVal index As Integer)
            MyBase.RemoveItem(index)
            _chart.Invalidate()
        End Sub

        Protected Overrides Sub ClearItems()
            MyBase.ClearItems()
            _chart.Invalidate()
        End Sub
    End Class

    <Serializable()>
    Public MustInherit Class ChartNamedElement
        Public Property Name As String = ""
        <NonSerialized()> Friend Owner As Chart
    End Class

    <Serializable()>
    Public Class Title
        Inherits ChartNamedElement
        Public Property Font As Font

        Public Sub New()
        End Sub

        Public Sub New(ByVal text As String)
            Me.Text = text
        End Sub

        Public Property Text As String
            Get
                Return Name
            End Get
            Set(ByVal value As String)
                Name = value
            End Set
        End Property
    End Class

    <Serializable()>
    Public Class Legend
        Inherits ChartNamedElement
        Public Property Font As Font
        Public Property LegendStyle As LegendStyle
        Public Property Alignment As StringAlignment
        Public Property DockedToChartArea As String = ""
        Public Property Docking As Docking
        Public Property IsDockedInsideChartArea As Boolean = True
        Public Property MaximumAutoSize As Single = 50
        Public ReadOnly Property CustomItems As New LegendItemsCollection
    End Class

    <Serializable()>
    Public Class LegendItemsCollection
        Inherits List(Of LegendItem)

        Public Overloads Function Add(ByVal color As Color, ByVal text As String) As Integer
            Add(New LegendItem With {.Color = color, .Name = text})
            Return Count - 1
        End Function
    End Class

    <Serializable()>
    Public Class LegendItem
        Public Property Name As String = ""
        Public Property Color As Color
    End Class

    <Serializable()>
    Public Class ChartArea
        Inherits ChartNamedElement
        Public ReadOnly Property AxisX As New Axis
        Public ReadOnly Property AxisY As New Axis
        Public ReadOnly Property AxisX2 As New Axis
        Public ReadOnly Property Area3DStyle As New ChartArea3DStyle
        Public Property BackColor As Color
        Public Property ShadowColor As Color
        Public Property AlignmentOrientation As AreaAlignmentOrientations
        Public Property AlignmentStyle As AreaAlignmentStyles

        ''' <summary>The scale is worked out from the points at each drawing; this redraws the chart.</summary>
        Public Sub RecalculateAxesScale()
            If Owner IsNot Nothing Then Owner.Invalidate()
        End Sub
    End Class

    <Serializable()>
    Public Class ChartArea3DStyle
        Public Property Enable3D As Boolean
        Public Property PointDepth As Integer = 100
        Public Property Inclination As Integer = 30
    End Class

    <Serializable()>
    Public Class Axis
        Public Property Title As String = ""
        Public Property TitleFont As Font
        Public Property TitleAlignment As StringAlignment = StringAlignment.Center
        Public ReadOnly Property LabelStyle As New LabelStyle
        Public ReadOnly Property MajorGrid As New Grid With {.Enabled = True}
        Public ReadOnly Property MinorGrid As New Grid
        Public ReadOnly Property MajorTickMark As New Grid With {.Enabled = True}
        Public ReadOnly Property MinorTickMark As New Grid
        Public Property Enabled As AxisEnabled
        Public Property Interval As Double
        Public Property IntervalOffset As Double
        Public Property IntervalType As DateTimeIntervalType
        Public Property IntervalOffsetType As DateTimeIntervalType
        Public Property IntervalAutoMode As IntervalAutoMode
        Public Property IsStartedFromZero As Boolean = True
        Public Property IsMarksNextToAxis As Boolean = True
        Public Property IsLabelAutoFit As Boolean = True
        Public Property Crossing As Double = Double.NaN
        Public Property Minimum As Double = Double.NaN
        Public Property Maximum As Double = Double.NaN
    End Class

    <Serializable()>
    Public Class LabelStyle
        Public Property Font As Font
        Public Property Format As String = ""
        Public Property IntervalType As DateTimeIntervalType
        Public Property IntervalOffsetType As DateTimeIntervalType
    End Class

    <Serializable()>
    Public Class Grid
        Public Property Enabled As Boolean
    End Class

    <Serializable()>
    Public Class Series
        Inherits ChartNamedElement
        Public Property ChartType As SeriesChartType
        Public Property ChartArea As String = ""
        Public Property Legend As String = ""
        Public Property XValueType As ChartValueType
        Public Property IsVisibleInLegend As Boolean = True
        Public Property IsValueShownAsLabel As Boolean
        Public Property IsXValueIndexed As Boolean
        Public Property Font As Font
        Public Property LabelFormat As String = ""
        Public Property CustomProperties As String = ""
        Public ReadOnly Property SmartLabelStyle As New SmartLabelStyle
        Public ReadOnly Property Points As New DataPointCollection
    End Class

    <Serializable()>
    Public Class SmartLabelStyle
        Public Property Enabled As Boolean = True
    End Class

    <Serializable()>
    Public Class DataPointCollection
        Inherits List(Of DataPoint)

        ''' <summary>Adds a point; a text X value becomes the point's axis label, a date its OLE date.</summary>
        Public Function AddXY(ByVal xValue As Object, ByVal ParamArray yValue() As Object) As Integer
            Dim p As New DataPoint
            If TypeOf xValue Is String Then
                p.AxisLabel = CStr(xValue)
            ElseIf TypeOf xValue Is Date Then
                p.XValue = CDate(xValue).ToOADate()
            Else
                p.XValue = Convert.ToDouble(xValue)
            End If
            p.YValues = Array.ConvertAll(yValue, Function(y) Convert.ToDouble(y))
            Add(p)
            Return Count - 1
        End Function

        Public Sub DataBindXY(ByVal xValue As IEnumerable, ByVal ParamArray yValues() As IEnumerable)
            Clear()
            Dim ys As New List(Of IEnumerator)
            For Each column As IEnumerable In yValues
                ys.Add(column.GetEnumerator())
            Next
            For Each x As Object In xValue
                Dim y As New List(Of Object)
                For Each column As IEnumerator In ys
                    If Not column.MoveNext() Then Return
                    y.Add(column.Current)
                Next
                AddXY(x, y.ToArray())
            Next
        End Sub
    End Class

    <Serializable()>
    Public Class DataPoint
        Private ReadOnly _customProperties As New Dictionary(Of String, String)

        Public Property XValue As Double
        Public Property YValues As Double() = {0}
        Public Property Color As Color
        Public Property Label As String = ""
        Public Property LabelFormat As String = ""
        Public Property LabelForeColor As Color
        Public Property AxisLabel As String = ""
        Public Property MarkerStyle As MarkerStyle
        Public Property MarkerSize As Integer = 5
        Public Property MarkerColor As Color

        Default Public Property Item(ByVal name As String) As String
            Get
                Dim value As String = ""
                _customProperties.TryGetValue(name, value)
                Return value
            End Get
            Set(ByVal value As String)
                _customProperties(name) = value
            End Set
        End Property
    End Class

    ''' <summary>Copies a chart's series, areas, titles and legends through a stream.</summary>
    Public Class ChartSerializer
        Private ReadOnly _chart As Chart

        Friend Sub New(ByVal chart As Chart)
            _chart = chart
        End Sub

        Public Sub Save(ByVal stream As Stream)
            Dim content As Object() = {New List(Of Series)(_chart.Series), New List(Of ChartArea)(_chart.ChartAreas), New List(Of Title)(_chart.Titles), New List(Of Legend)(_chart.Legends)}
            Call New BinaryFormatter().Serialize(stream, content)
        End Sub

        ''' <summary>Reads what Save wrote, from the start of the stream.</summary>
        Public Sub Load(ByVal stream As Stream)
            If stream.CanSeek Then stream.Position = 0
            Dim content As Object() = CType(New BinaryFormatter().Deserialize(stream), Object())
            Fill(_chart.Series, CType(content(0), List(Of Series)))
            Fill(_chart.ChartAreas, CType(content(1), List(Of ChartArea)))
            Fill(_chart.Titles, CType(content(2), List(Of Title)))
            Fill(_chart.Legends, CType(content(3), List(Of Legend)))
        End Sub

        Private Shared Sub Fill(Of T As ChartNamedElement)(ByVal target As ChartElementCollection(Of T), ByVal items As List(Of T))
            target.Clear()
            For Each item As T In items
                target.Add(item)
            Next
        End Sub
    End Class

    Public Enum SeriesChartType
        Column
        Line
        Pie
        StackedColumn
    End Enum

    Public Enum ChartValueType
        Auto
        [Date]
        Int32
    End Enum

    Public Enum DateTimeIntervalType
        Auto
        Days
        Years
    End Enum

    Public Enum IntervalAutoMode
        VariableCount
    End Enum

    Public Enum LegendStyle
        Column
        Table
    End Enum

    Public Enum Docking
        Bottom
    End Enum

    Public Enum AntiAliasingStyles
        Graphics
        None
    End Enum

    Public Enum AxisEnabled
        Auto
    End Enum

    Public Enum MarkerStyle
        None
        Star10
    End Enum

    Public Enum ChartColorPalette
        None
    End Enum

    Public Enum AreaAlignmentStyles
        None
    End Enum

    Public Enum AreaAlignmentOrientations
        None
    End Enum

End Namespace
