' Stand-in for System.Windows.Forms.DataVisualization.Charting, whose Mono build is an empty shell
' (its chart, series and points throw NotImplementedException). Compiled into Icaro.exe, these
' types replace it for every caller: only the members the program calls, drawing line, point and
' (stacked) column series, axes, grids, custom labels and legends with GDI+.
Imports System.Collections.ObjectModel
Imports System.ComponentModel
Imports System.Drawing.Drawing2D

Namespace Global.System.Windows.Forms.DataVisualization.Charting

    ''' <summary>
    ''' Keeps the chart's settings in plain objects and draws them with GDI+ on each paint. Adding,
    ''' removing or clearing series, areas, legends or points invalidates the owning Chart. Its
    ''' OnPaint first calls Disponi, which splits the client area into legend strips and
    ''' equal-height chart areas and stores each axis's value range and pixel span. It then draws
    ''' the legends and the areas from that layout. Axis.ValueToPixelPosition reads only that stored
    ''' layout, so it holds after a paint or after HitTest, which reruns Disponi before testing
    ''' points.
    ''' </summary>
    Public Enum ChartDashStyle
        Dash = 1
        DashDot = 2
        DashDotDot = 3
        Dot = 4
        Solid = 5
    End Enum
    Public Enum SeriesChartType
        Point = 0
        Line = 3
        Column = 10
        StackedColumn = 11
    End Enum
    Public Enum MarkerStyle
        Circle = 2
    End Enum
    Public Enum ChartValueType
        Auto = 0
        DateTime = 2
    End Enum
    Public Enum Docking
        Top
        Right
        Bottom
        Left
    End Enum
    Public Enum LegendStyle
        Column
        Row
        Table
    End Enum
    Public Enum ChartElementType
        [Nothing]
        DataPoint
    End Enum
    Public Enum DateTimeIntervalType
        Number = 1
        Days = 2
    End Enum
    Public Enum TextOrientation
        Auto
    End Enum
    Public Enum LegendCellType
        Text
    End Enum

    Public Class ChartNamedElement
        Public Property Name As String = ""
    End Class

    ''' <summary>
    ''' Elements reachable by position or by name; a change repaints the chart.
    ''' </summary>
    Public Class ChartNamedElementCollection(Of T As {ChartNamedElement, New})
        Inherits Collection(Of T)
        Friend Grafico As Chart
        Default Public Overloads ReadOnly Property Item(ByVal nome As String) As T
            Get
                Dim el = FindByName(nome)
                If el Is Nothing Then Throw New ArgumentException($"'{nome}' not found in the collection.")
                Return el
            End Get
        End Property
        Public Function FindByName(ByVal nome As String) As T
            Return Me.FirstOrDefault(Function(x) x.Name = nome)
        End Function
        ''' <summary>
        ''' The library's collection throws ArgumentException when an element is added under a name
        ''' already in use. This one accepts duplicate names, and the name indexer then returns the
        ''' first match.
        ''' </summary>
        Protected Overrides Sub InsertItem(ByVal index As Integer, ByVal item As T)
            If item.Name = "" Then item.Name = GetType(T).Name & (Count + 1)
            If TypeOf item Is Series Then DirectCast(CObj(item), Series).Grafico = Grafico
            MyBase.InsertItem(index, item)
            Grafico?.Invalidate()
        End Sub
        Protected Overrides Sub RemoveItem(ByVal index As Integer)
            MyBase.RemoveItem(index)
            Grafico?.Invalidate()
        End Sub
        Protected Overrides Sub ClearItems()
            MyBase.ClearItems()
            Grafico?.Invalidate()
        End Sub
    End Class

    Public Class DataPoint
        Public Property XValue As Double
        Public Property YValues As Double() = {0}
        Public Property Color As Color = Color.Empty
        Public Property MarkerColor As Color = Color.Empty
        Public Property Tag As Object
        Public Property Label As String = ""
        Public Property LabelForeColor As Color = Color.Black
        Public Sub New(ByVal x As Double, ByVal y As Double)
            XValue = x
            YValues = {y}
        End Sub
    End Class

    Public Class DataPointCollection
        Inherits Collection(Of DataPoint)
        Private ReadOnly serie As Series
        Friend Sub New(ByVal s As Series)
            serie = s
        End Sub
        ''' <summary>
        ''' A date as x is kept as an OLE Automation date, and makes the series' x values dates.
        ''' </summary>
        Public Function AddXY(ByVal x As Object, ByVal y As Object) As Integer
            If TypeOf x Is Date Then
                If serie.XValueType = ChartValueType.Auto Then serie.XValueType = ChartValueType.DateTime
                x = CDate(x).ToOADate
            End If
            Add(New DataPoint(CDbl(x), CDbl(y)))
            Return Count - 1
        End Function
        Protected Overrides Sub InsertItem(ByVal index As Integer, ByVal item As DataPoint)
            MyBase.InsertItem(index, item)
            serie.Grafico?.Invalidate()
        End Sub
        Protected Overrides Sub ClearItems()
            MyBase.ClearItems()
            serie.Grafico?.Invalidate()
        End Sub
    End Class

    Public Class Series
        Inherits ChartNamedElement
        Friend Grafico As Chart
        Public Property ChartType As SeriesChartType = SeriesChartType.Column
        Public Property ChartArea As String = ""
        Public Property Color As Color = Color.Empty
        Public Property BorderWidth As Integer = 1
        Public Property BorderDashStyle As ChartDashStyle = ChartDashStyle.Solid
        Public Property IsVisibleInLegend As Boolean = True
        Public Property Enabled As Boolean = True
        Public Property LegendText As String = ""
        Public Property XValueType As ChartValueType
        Public Property MarkerStyle As MarkerStyle
        Public Property MarkerSize As Integer = 5
        Public Property MarkerColor As Color = Color.Empty
        Public Property MarkerBorderColor As Color = Color.Empty
        Public Property IsValueShownAsLabel As Boolean
        ''' <summary>
        ''' Stored but never shown: this stub draws no tooltips, while the library shows this text
        ''' when the pointer rests on a point.
        ''' </summary>
        Public Property ToolTip As String = ""
        ''' <summary>
        ''' "Name=value" pairs, comma separated; PointWidth is the column width (0.8 of the step
        ''' between x values when missing).
        ''' </summary>
        Public Property CustomProperties As String = ""
        Public ReadOnly Property Points As DataPointCollection
        Public Sub New()
            Points = New DataPointCollection(Me)
        End Sub
        Public Sub New(ByVal nome As String)
            Me.New()
            Name = nome
        End Sub
    End Class

    Public Class Grid
        Public Property Enabled As Boolean = True
        ''' <summary>
        ''' The library's default grid line colour is black; here it is light grey.
        ''' </summary>
        Public Property LineColor As Color = Color.LightGray
        Public Property LineDashStyle As ChartDashStyle = ChartDashStyle.Solid
        Public Property LineWidth As Integer = 1
    End Class

    Public Class LabelStyle
        Public Property Format As String = ""
        ''' <summary>
        ''' Stored but never read in this stub, so setting it to False hides no end label, unlike
        ''' the library.
        ''' </summary>
        Public Property IsEndLabelVisible As Boolean = True
        Public Property Enabled As Boolean = True
    End Class

    Public Class CustomLabel
        Public Property FromPosition As Double
        Public Property ToPosition As Double
        Public Property Text As String = ""
    End Class

    Public Class CustomLabelCollection
        Inherits Collection(Of CustomLabel)
        Public Overloads Function Add(ByVal da As Double, ByVal a As Double, ByVal testo As String) As CustomLabel
            Dim c As New CustomLabel With {.FromPosition = da, .ToPosition = a, .Text = testo}
            Add(c)
            Return c
        End Function
    End Class

    ''' <summary>
    ''' An axis: NaN bounds and a zero interval are worked out from the data at drawing time.
    ''' </summary>
    Public Class Axis
        Public Property Minimum As Double = Double.NaN
        Public Property Maximum As Double = Double.NaN
        Public Property Interval As Double
        Public Property IntervalType As DateTimeIntervalType
        Public Property Title As String = ""
        Public Property TitleAlignment As StringAlignment = StringAlignment.Center
        Public Property TextOrientation As TextOrientation
        Public ReadOnly Property LabelStyle As New LabelStyle
        Public ReadOnly Property MajorGrid As New Grid
        Public ReadOnly Property CustomLabels As New CustomLabelCollection
        ' Range and pixel span of the last layout.
        Friend vMin, vMax As Double
        Friend pxMin, pxMax As Single
        Public Function ValueToPixelPosition(ByVal v As Double) As Double
            If vMax = vMin Then Return pxMin
            Return pxMin + (v - vMin) / (vMax - vMin) * (pxMax - pxMin)
        End Function
    End Class

    ''' <summary>
    ''' Its settings are kept but nothing reads them. The user cannot move a cursor or select a
    ''' range with the mouse, as the library's cursor allows.
    ''' </summary>
    Public Class Cursor
        Public Property IsUserEnabled As Boolean
        Public Property IsUserSelectionEnabled As Boolean
        Public Property IntervalType As DateTimeIntervalType
    End Class

    Public Class ChartArea
        Inherits ChartNamedElement
        Public ReadOnly Property AxisX As New Axis
        Public ReadOnly Property AxisY As New Axis
        Public ReadOnly Property CursorY As New Cursor
        Public Property BackColor As Color = Color.White
        Friend Piano As Rectangle
    End Class

    Public Class Margins
        ''' <summary>
        ''' All four arguments are dropped and the class has no properties, unlike the library's
        ''' Margins, which keeps top, bottom, left and right.
        ''' </summary>
        Public Sub New(ByVal top As Integer, ByVal bottom As Integer, ByVal left As Integer, ByVal right As Integer)
        End Sub
    End Class

    Public Class LegendCell
        Public Property CellType As LegendCellType
        Public Property Text As String = ""
        Public Property BackColor As Color = Color.Empty
        Public Property CellSpan As Integer = 1
        Public Property Margins As Margins
        Public Sub New()
        End Sub
        Public Sub New(ByVal tipo As LegendCellType, ByVal testo As String)
            CellType = tipo
            Text = testo
        End Sub
    End Class

    Public Class LegendItem
        Public ReadOnly Property Cells As New Collection(Of LegendCell)
    End Class

    Public Class Legend
        Inherits ChartNamedElement
        Public Property Docking As Docking = Docking.Right
        Public Property LegendStyle As LegendStyle = LegendStyle.Table
        Public Property Enabled As Boolean = True
        Public ReadOnly Property CustomItems As New Collection(Of LegendItem)
        Public Sub New()
        End Sub
        Public Sub New(ByVal nome As String)
            Name = nome
        End Sub
    End Class

    Public Class HitTestResult
        Public Property ChartElementType As ChartElementType
        Public Property Series As Series
        Public Property PointIndex As Integer = -1
    End Class

    Public Class Chart
        Inherits Control
        Implements ISupportInitialize

        Private Shared ReadOnly tavolozza() As Color = {Color.FromArgb(65, 140, 240), Color.FromArgb(252, 180, 65), Color.FromArgb(224, 64, 10),
            Color.FromArgb(5, 100, 146), Color.FromArgb(191, 191, 191), Color.FromArgb(26, 59, 105), Color.FromArgb(255, 227, 130),
            Color.FromArgb(18, 156, 221), Color.FromArgb(202, 107, 75), Color.FromArgb(0, 92, 219)}
        Public ReadOnly Property Series As New ChartNamedElementCollection(Of Series) With {.Grafico = Me}
        Public ReadOnly Property ChartAreas As New ChartNamedElementCollection(Of ChartArea) With {.Grafico = Me}
        Public ReadOnly Property Legends As New ChartNamedElementCollection(Of Legend) With {.Grafico = Me}

        Public Sub New()
            BackColor = Color.White
            DoubleBuffered = True
            ResizeRedraw = True
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

        Private Function ColoreSerie(ByVal s As Series) As Color
            Return If(s.Color.IsEmpty, tavolozza(Series.IndexOf(s) Mod tavolozza.Length), s.Color)
        End Function

        Private Function SerieArea(ByVal a As ChartArea) As IEnumerable(Of Series)
            Return Series.Where(Function(s) s.Enabled AndAlso (s.ChartArea = a.Name OrElse (s.ChartArea = "" AndAlso a Is ChartAreas(0))))
        End Function

        Private Function VociLegenda(ByVal lg As Legend) As List(Of (Testo As String, Colore As Color))
            ' The library draws each legend cell in its own column with its own colour and
            ' margins. Here an item becomes one line of its non-empty cell texts joined by spaces,
            ' coloured by the first cell whose back colour is set.
            Dim voci = lg.CustomItems.Select(Function(v) (String.Join(" ", v.Cells.Where(Function(c) c.Text <> "").Select(Function(c) c.Text)),
                                                          v.Cells.Select(Function(c) c.BackColor).FirstOrDefault(Function(c) Not c.IsEmpty))).ToList
            If lg Is Legends.FirstOrDefault(Function(l) l.Enabled) Then
                voci.AddRange(Series.Where(Function(s) s.IsVisibleInLegend AndAlso s.Enabled).Select(Function(s) (If(s.LegendText <> "", s.LegendText, s.Name), ColoreSerie(s))))
            End If
            Return voci
        End Function

        ''' <summary>
        ''' Places legends and chart areas in the control and fits each area's axes to its data.
        ''' </summary>
        Private Sub Disponi()
            Dim r As New Rectangle(0, 0, Math.Max(ClientSize.Width, 50), Math.Max(ClientSize.Height, 50))
            Dim h As Integer = Font.Height + 6
            For Each lg In Legends.Where(Function(l) l.Enabled)
                Dim n = VociLegenda(lg).Count
                If n = 0 Then Continue For
                Select Case lg.Docking
                    Case Docking.Top : r.Y += h : r.Height -= h
                    Case Docking.Bottom : r.Height -= h
                    Case Else
                        Dim w = VociLegenda(lg).Max(Function(v) TextRenderer.MeasureText(v.Testo, Font).Width) + 30
                        r.Width -= w
                        If lg.Docking = Docking.Left Then r.X += w
                End Select
            Next
            Dim hArea = r.Height \ Math.Max(ChartAreas.Count, 1)
            For Each a In ChartAreas
                Dim ra As New Rectangle(r.X, r.Y + ChartAreas.IndexOf(a) * hArea, r.Width, hArea)
                a.Piano = Rectangle.FromLTRB(ra.Left + If(a.AxisY.Title = "", 50, 70), ra.Top + 10, ra.Right - 20, ra.Bottom - If(a.AxisX.Title = "", 25, 45))
                Dim punti = SerieArea(a).SelectMany(Function(s) s.Points).ToList
                Dim cumulate = SerieArea(a).Where(Function(s) s.ChartType = SeriesChartType.StackedColumn).SelectMany(Function(s) s.Points).
                    GroupBy(Function(p) p.XValue).SelectMany(Function(g) {g.Where(Function(p) p.YValues(0) > 0).Sum(Function(p) p.YValues(0)), g.Where(Function(p) p.YValues(0) < 0).Sum(Function(p) p.YValues(0))})
                Dim ys = punti.Select(Function(p) p.YValues(0)).Concat(cumulate).Where(Function(v) Not Double.IsNaN(v)).DefaultIfEmpty(0)
                Dim xs = punti.Select(Function(p) p.XValue).DefaultIfEmpty(0)
                Dim bColonne = SerieArea(a).Any(Function(s) s.ChartType <> SeriesChartType.Line AndAlso s.ChartType <> SeriesChartType.Point)
                Limiti(a.AxisX, xs.Min - If(bColonne, 0.5, 0), xs.Max + If(bColonne, 0.5, 0), a.Piano.Left, a.Piano.Right)
                Limiti(a.AxisY, Math.Min(ys.Min, If(bColonne, 0, ys.Min)), ys.Max, a.Piano.Bottom, a.Piano.Top)
            Next
        End Sub

        Private Shared Sub Limiti(ByVal ax As Axis, ByVal dMin As Double, ByVal dMax As Double, ByVal px0 As Single, ByVal px1 As Single)
            ax.vMin = If(Double.IsNaN(ax.Minimum), dMin, ax.Minimum)
            ax.vMax = If(Double.IsNaN(ax.Maximum), dMax, ax.Maximum)
            If ax.vMax <= ax.vMin Then ax.vMax = ax.vMin + 1
            ax.pxMin = px0
            ax.pxMax = px1
        End Sub

        ''' <summary>
        ''' The axis interval, or a round step giving about eight divisions.
        ''' </summary>
        Private Shared Function Passo(ByVal ax As Axis) As Double
            If ax.Interval > 0 Then Return ax.Interval
            Dim grezzo = (ax.vMax - ax.vMin) / 8
            Dim p10 = Math.Pow(10, Math.Floor(Math.Log10(grezzo)))
            Return {1, 2, 5, 10}.Select(Function(k) k * p10).First(Function(v) v >= grezzo)
        End Function

        Private Shared Function Penna(ByVal col As Color, ByVal spessore As Integer, ByVal stile As ChartDashStyle) As Pen
            Dim p As New Pen(col, Math.Max(spessore, 1))
            Select Case stile
                Case ChartDashStyle.Dash : p.DashStyle = DashStyle.Dash
                Case ChartDashStyle.DashDot : p.DashStyle = DashStyle.DashDot
                Case ChartDashStyle.DashDotDot : p.DashStyle = DashStyle.DashDotDot
                Case ChartDashStyle.Dot : p.DashStyle = DashStyle.Dot
            End Select
            Return p
        End Function

        Private Function Etichetta(ByVal a As ChartArea, ByVal ax As Axis, ByVal v As Double) As String
            ' A numeric label format ("0") keeps the axis numeric, as the energy signature's
            ' temperatures are, whatever the series were made for.
            Dim bDate = ax Is a.AxisX AndAlso Not ax.LabelStyle.Format.StartsWith("0") AndAlso SerieArea(a).Any(Function(s) s.XValueType = ChartValueType.DateTime)
            If bDate Then Return Date.FromOADate(v).ToString(If(ax.LabelStyle.Format = "", "dd/MM", ax.LabelStyle.Format))
            Return v.ToString(ax.LabelStyle.Format)
        End Function

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            Dim g = e.Graphics
            g.Clear(BackColor)
            Disponi()
            DisegnaLegende(g)
            For Each a In ChartAreas
                DisegnaArea(g, a)
            Next
            MyBase.OnPaint(e)
        End Sub

        Private Sub DisegnaLegende(ByVal g As Graphics)
            Dim y0 = 2, yBasso = ClientSize.Height - Font.Height - 4
            For Each lg In Legends.Where(Function(l) l.Enabled)
                Dim voci = VociLegenda(lg)
                If voci.Count = 0 Then Continue For
                Dim larghe = voci.Select(Function(v) TextRenderer.MeasureText(v.Testo, Font).Width + 30).ToList
                Dim x As Integer, y As Integer
                If lg.Docking = Docking.Top OrElse lg.Docking = Docking.Bottom Then
                    x = Math.Max(0, (ClientSize.Width - larghe.Sum) \ 2)
                    y = If(lg.Docking = Docking.Top, y0, yBasso)
                Else
                    x = If(lg.Docking = Docking.Right, ClientSize.Width - larghe.Max, 0)
                    y = 10
                End If
                For i As Integer = 0 To voci.Count - 1
                    Using b As New SolidBrush(voci(i).Colore)
                        g.FillRectangle(b, x + 4, y + 4, 16, Font.Height - 6)
                    End Using
                    TextRenderer.DrawText(g, voci(i).Testo, Font, New Drawing.Point(x + 24, y + 1), ForeColor)
                    If lg.Docking = Docking.Top OrElse lg.Docking = Docking.Bottom Then x += larghe(i) Else y += Font.Height + 4
                Next
            Next
        End Sub

        Private Sub DisegnaArea(ByVal g As Graphics, ByVal a As ChartArea)
            Dim pr = a.Piano
            Using b As New SolidBrush(a.BackColor)
                g.FillRectangle(b, pr)
            End Using
            For Each ax In {a.AxisX, a.AxisY}
                Dim bX = ax Is a.AxisX
                Dim tacche As New List(Of (Pos As Double, Testo As String))
                If ax.CustomLabels.Count > 0 Then
                    tacche.AddRange(ax.CustomLabels.Select(Function(c) ((c.FromPosition + c.ToPosition) / 2, c.Text)))
                Else
                    Dim st = Passo(ax)
                    If (ax.vMax - ax.vMin) / st <= 400 Then
                        For v = Math.Ceiling(ax.vMin / st - 0.000001) * st To ax.vMax + st * 0.000001 Step st
                            tacche.Add((v, Etichetta(a, ax, v)))
                        Next
                    End If
                End If
                For Each t In tacche
                    Dim p = CSng(ax.ValueToPixelPosition(t.Pos))
                    If ax.MajorGrid.Enabled AndAlso ax.CustomLabels.Count = 0 Then
                        Using pn = Penna(ax.MajorGrid.LineColor, ax.MajorGrid.LineWidth, ax.MajorGrid.LineDashStyle)
                            If bX Then g.DrawLine(pn, p, pr.Top, p, pr.Bottom) Else g.DrawLine(pn, pr.Left, p, pr.Right, p)
                        End Using
                    End If
                    If Not ax.LabelStyle.Enabled Then Continue For
                    Dim sz = TextRenderer.MeasureText(t.Testo, Font)
                    If bX Then
                        TextRenderer.DrawText(g, t.Testo, Font, New Drawing.Point(CInt(p - sz.Width / 2), pr.Bottom + 3), ForeColor)
                    Else
                        TextRenderer.DrawText(g, t.Testo, Font, New Drawing.Point(pr.Left - sz.Width - 3, CInt(p - sz.Height / 2)), ForeColor)
                    End If
                Next
                If ax.Title <> "" Then
                    Dim sz = TextRenderer.MeasureText(ax.Title, Font)
                    If bX Then
                        Dim x = If(ax.TitleAlignment = StringAlignment.Far, pr.Right - sz.Width, If(ax.TitleAlignment = StringAlignment.Near, pr.Left, pr.Left + (pr.Width - sz.Width) \ 2))
                        TextRenderer.DrawText(g, ax.Title, Font, New Drawing.Point(x, pr.Bottom + Font.Height + 8), ForeColor)
                    Else
                        Dim st = g.Save()
                        g.TranslateTransform(pr.Left - 68, pr.Top + (pr.Height + sz.Width) / 2.0F)
                        g.RotateTransform(-90)
                        Using b As New SolidBrush(ForeColor)
                            g.DrawString(ax.Title, Font, b, 0, 0)
                        End Using
                        g.Restore(st)
                    End If
                End If
            Next
            g.DrawRectangle(Pens.Black, pr)
            Dim clip = g.Clip
            g.SetClip(pr)
            Dim colonne = SerieArea(a).Where(Function(s) s.ChartType = SeriesChartType.Column).ToList
            Dim somme As New Dictionary(Of (Double, Boolean), Double)
            For Each s In SerieArea(a)
                Dim col = ColoreSerie(s)
                Select Case s.ChartType
                    Case SeriesChartType.Line
                        Using pn = Penna(col, s.BorderWidth, s.BorderDashStyle)
                            For Each tratto In Tratti(a, s)
                                If tratto.Count > 1 Then g.DrawLines(pn, tratto.ToArray)
                            Next
                        End Using
                    Case SeriesChartType.Point
                        For Each p In s.Points.Where(Function(q) Not Double.IsNaN(q.YValues(0)))
                            Using b As New SolidBrush({p.MarkerColor, p.Color, s.MarkerColor, col}.First(Function(c) Not c.IsEmpty))
                                g.FillEllipse(b, RettPunto(a, s, p))
                            End Using
                        Next
                    Case Else
                        For Each p In s.Points
                            Dim r = RettColonna(a, s, p, colonne, somme)
                            Using b As New SolidBrush(If(p.Color.IsEmpty, col, p.Color))
                                g.FillRectangle(b, r)
                            End Using
                        Next
                End Select
                For Each p In s.Points.Where(Function(q) q.Label <> "" OrElse s.IsValueShownAsLabel)
                    TextRenderer.DrawText(g, If(p.Label <> "", p.Label, p.YValues(0).ToString), Font,
                                          New Drawing.Point(CInt(a.AxisX.ValueToPixelPosition(p.XValue)), CInt(a.AxisY.ValueToPixelPosition(p.YValues(0))) - Font.Height), p.LabelForeColor)
                Next
            Next
            g.Clip = clip
        End Sub

        ''' <summary>
        ''' The line's runs of points, broken where a value is not a number.
        ''' </summary>
        Private Shared Function Tratti(ByVal a As ChartArea, ByVal s As Series) As List(Of List(Of PointF))
            Dim ris As New List(Of List(Of PointF)) From {New List(Of PointF)}
            For Each p In s.Points
                If Double.IsNaN(p.YValues(0)) Then
                    ris.Add(New List(Of PointF))
                Else
                    ris.Last.Add(New PointF(CSng(a.AxisX.ValueToPixelPosition(p.XValue)), CSng(a.AxisY.ValueToPixelPosition(p.YValues(0)))))
                End If
            Next
            Return ris
        End Function

        Private Shared Function RettPunto(ByVal a As ChartArea, ByVal s As Series, ByVal p As DataPoint) As RectangleF
            Dim m = Math.Max(s.MarkerSize, 2)
            Return New RectangleF(CSng(a.AxisX.ValueToPixelPosition(p.XValue)) - m / 2.0F, CSng(a.AxisY.ValueToPixelPosition(p.YValues(0))) - m / 2.0F, m, m)
        End Function

        ''' <summary>
        ''' A column's rectangle: side by side for plain columns, one on the other (positive up,
        ''' negative down) for stacked ones, whose running sums somme keeps.
        ''' </summary>
        Private Shared Function RettColonna(ByVal a As ChartArea, ByVal s As Series, ByVal p As DataPoint, ByVal colonne As List(Of Series), ByVal somme As Dictionary(Of (Double, Boolean), Double)) As RectangleF
            Dim xs = s.Points.Select(Function(q) q.XValue).Distinct.OrderBy(Function(v) v).ToList
            Dim dx = If(xs.Count > 1, Enumerable.Range(1, xs.Count - 1).Min(Function(i) xs(i) - xs(i - 1)), 1)
            Dim largh = s.CustomProperties.Split(","c).Where(Function(c) c.Trim.StartsWith("PointWidth=")).Select(Function(c) Val(c.Split("="c)(1))).DefaultIfEmpty(0.8).First
            Dim w = Math.Abs(a.AxisX.ValueToPixelPosition(dx) - a.AxisX.ValueToPixelPosition(0)) * largh
            Dim x = a.AxisX.ValueToPixelPosition(p.XValue) - w / 2
            Dim y0 As Double = 0, y1 = p.YValues(0)
            If s.ChartType = SeriesChartType.StackedColumn Then
                Dim k = (p.XValue, y1 >= 0)
                somme.TryGetValue(k, y0)
                y1 += y0
                somme(k) = y1
            ElseIf colonne.Count > 1 Then
                w /= colonne.Count
                x += w * colonne.IndexOf(s)
            End If
            Dim py0 = a.AxisY.ValueToPixelPosition(y0), py1 = a.AxisY.ValueToPixelPosition(y1)
            Return New RectangleF(CSng(x), CSng(Math.Min(py0, py1)), CSng(w), CSng(Math.Abs(py1 - py0)))
        End Function

        ''' <summary>
        ''' The data point under (x, y): a column containing it, or the nearest point or line vertex
        ''' within a few pixels.
        ''' </summary>
        Public Function HitTest(ByVal x As Integer, ByVal y As Integer) As HitTestResult
            Disponi()
            For Each a In ChartAreas.Where(Function(c) c.Piano.Contains(x, y))
                Dim colonne = SerieArea(a).Where(Function(s) s.ChartType = SeriesChartType.Column).ToList
                Dim somme As New Dictionary(Of (Double, Boolean), Double)
                Dim migliore As HitTestResult = Nothing, dMin As Double = 6
                For Each s In SerieArea(a)
                    For i As Integer = 0 To s.Points.Count - 1
                        Dim p = s.Points(i)
                        If Double.IsNaN(p.YValues(0)) Then Continue For
                        Dim bPunto = s.ChartType = SeriesChartType.Line OrElse s.ChartType = SeriesChartType.Point
                        Dim r = If(bPunto, RettPunto(a, s, p), RettColonna(a, s, p, colonne, somme))
                        Dim d = If(Not bPunto AndAlso r.Contains(x, y), 0, Math.Sqrt((r.X + r.Width / 2 - x) ^ 2 + (r.Y + r.Height / 2 - y) ^ 2))
                        If d < dMin Then
                            dMin = d
                            migliore = New HitTestResult With {.ChartElementType = ChartElementType.DataPoint, .Series = s, .PointIndex = i}
                        End If
                    Next
                Next
                If migliore IsNot Nothing Then Return migliore
            Next
            Return New HitTestResult
        End Function

    End Class

End Namespace
