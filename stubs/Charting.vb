' Stand-in for System.Windows.Forms.DataVisualization.Charting (Microsoft Chart Controls), whose Mono
' build throws NotImplementedException in Chart.BeginInit/EndInit/ResetAutoValues and binds no data.
' Members are those the chart forms' designers and code use. The chart binds its DataSource (a
' DataTable, DataView or DataSet) through each series' XValueMember/YValueMembers, on DataBind or
' at its next paint, and draws the points simply (columns, line, pie) with the series' labels
' (#VALX, #VALY, #VAL) and a value scale, so the figures of the data can be read.
Imports System.Collections.ObjectModel
Imports System.ComponentModel
Imports System.Drawing.Drawing2D

Namespace System.Windows.Forms.DataVisualization.Charting

    Public Enum SeriesChartType
        Line = 3
        Column = 10
        StackedColumn = 11
        Pie = 17
    End Enum
    Public Enum AreaAlignmentOrientations
        None = 0
        Horizontal = 2
    End Enum
    Public Enum ChartDashStyle
        Solid = 5
        Dot = 3
    End Enum
    Public Enum TextOrientation
        Auto = 0
        Rotated90 = 1
    End Enum
    Public Enum GradientStyle
        None = 0
        Center = 3
    End Enum
    Public Enum LabelOutsidePlotAreaStyle
        Yes = 0
        No = 1
    End Enum
    Public Enum LabelCalloutStyle
        None = 2
    End Enum

    Public MustInherit Class ChartNamedElement
        Public Property Name As String
    End Class

    Public Class ChartNamedElementCollection(Of T As ChartNamedElement)
        Inherits Collection(Of T)

        Default Public Overloads ReadOnly Property Item(name As String) As T
            Get
                Dim found = Me.FirstOrDefault(Function(e) e.Name = name)
                If found Is Nothing Then Throw New ArgumentException("No chart element named '" & name & "'.")
                Return found
            End Get
        End Property
    End Class

    Public Class ElementPosition
        Public Property Auto As Boolean = True
        Public Property X As Single
        Public Property Y As Single
        Public Property Width As Single
        Public Property Height As Single
    End Class

    ''' <summary>
    ''' These values are only stored, and this stub always draws flat, whereas the library draws the
    ''' area in 3D when Enable3D is set.
    ''' </summary>
    Public Class ChartArea3DStyle
        Public Property Enable3D As Boolean
        Public Property Inclination As Integer
        Public Property Rotation As Integer
    End Class

    Public Class LabelStyle
        Public Property Angle As Integer
    End Class

    Public Class Grid
        Public Property LineColor As Color = Color.Gray
        Public Property LineDashStyle As ChartDashStyle = ChartDashStyle.Solid
    End Class

    ''' <summary>
    ''' IsLabelAutoFit and TextOrientation are kept, but nothing in this stub reads them. Labels are
    ''' not fitted or turned automatically as in the library; only LabelStyle.Angle turns the X
    ''' labels.
    ''' </summary>
    Public Class Axis
        Public Property IsLabelAutoFit As Boolean = True
        Public Property TextOrientation As TextOrientation
        Public ReadOnly Property LabelStyle As New LabelStyle
        Public ReadOnly Property MajorGrid As New Grid
    End Class

    Public Class ChartArea
        Inherits ChartNamedElement
        Public Property AlignmentOrientation As AreaAlignmentOrientations
        Public Property BackColor As Color = Color.White
        Public Property BackGradientStyle As GradientStyle
        Public ReadOnly Property Area3DStyle As New ChartArea3DStyle
        Public ReadOnly Property Position As New ElementPosition
        Public ReadOnly Property AxisX As New Axis
        Public ReadOnly Property AxisX2 As New Axis
        Public ReadOnly Property AxisY As New Axis
    End Class

    ''' <summary>
    ''' These values are only stored. Labels are not moved apart to avoid overlaps as the library's
    ''' smart labels are.
    ''' </summary>
    Public Class SmartLabelStyle
        Public Property AllowOutsidePlotArea As LabelOutsidePlotAreaStyle
        Public Property CalloutStyle As LabelCalloutStyle
        Public Property MaxMovingDistance As Double
    End Class

    Public Class Series
        Inherits ChartNamedElement
        Public Property ChartArea As String = ""
        Public Property ChartType As SeriesChartType = SeriesChartType.Column
        Public Property IsValueShownAsLabel As Boolean
        Public Property Label As String = ""
        Public Property LabelAngle As Integer
        ''' <summary>
        ''' The three tooltip texts are kept but unused. This control shows no tooltips, unlike the
        ''' library's Chart, which shows them on hover.
        ''' </summary>
        Public Property ToolTip As String
        Public Property LabelToolTip As String
        Public Property LegendToolTip As String
        Public ReadOnly Property SmartLabelStyle As New SmartLabelStyle
        Public Property XValueMember As String = ""
        Public Property YValueMembers As String = ""
        Friend ReadOnly Points As New List(Of KeyValuePair(Of String, Double))

        Friend Function LabelOf(p As KeyValuePair(Of String, Double)) As String
            ' Only #VALX, #VALY and #VAL are replaced, using plain ToString. Other library
            ' keywords such as #PERCENT or #SERIESNAME, and format suffixes like {N2}, stay in the
            ' text as written.
            If Label <> "" Then Return Label.Replace("#VALX", p.Key).Replace("#VALY", p.Value.ToString()).Replace("#VAL", p.Value.ToString())
            Return If(IsValueShownAsLabel, p.Value.ToString(), "")
        End Function
    End Class

    Public Class Title
        Inherits ChartNamedElement
        Public Property Text As String = ""
        Public Property Font As Font = New Font(FontFamily.GenericSansSerif, 8)
    End Class

    Public Class Chart
        Inherits Control
        Implements ISupportInitialize

        Private Shared ReadOnly Palette As Color() = {Color.SteelBlue, Color.Orange, Color.SeaGreen, Color.IndianRed,
            Color.MediumPurple, Color.Goldenrod, Color.Teal, Color.SlateGray, Color.Sienna, Color.OliveDrab}
        Private _dataSource As Object
        Private _bound As Boolean

        Public ReadOnly Property ChartAreas As New ChartNamedElementCollection(Of ChartArea)
        Public ReadOnly Property Series As New ChartNamedElementCollection(Of Series)
        Public ReadOnly Property Titles As New ChartNamedElementCollection(Of Title)

        Public Sub New()
            SetStyle(ControlStyles.OptimizedDoubleBuffer Or ControlStyles.AllPaintingInWmPaint Or
                     ControlStyles.UserPaint Or ControlStyles.ResizeRedraw, True)
            BackColor = Color.White
        End Sub

        Public Property DataSource As Object
            Get
                Return _dataSource
            End Get
            Set(value As Object)
                _dataSource = value
                _bound = False
                Invalidate()
            End Set
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

        Public Sub ResetAutoValues()
            ' The value scale is worked out anew at each paint, so no automatic value is kept to reset.
        End Sub

        Public Sub DataBind()
            Dim view As DataView = Nothing
            If TypeOf _dataSource Is DataView Then view = DirectCast(_dataSource, DataView)
            If TypeOf _dataSource Is DataTable Then view = DirectCast(_dataSource, DataTable).DefaultView
            If TypeOf _dataSource Is DataSet Then view = DirectCast(_dataSource, DataSet).Tables(0).DefaultView
            For Each s In Series
                s.Points.Clear()
                If view Is Nothing OrElse s.YValueMembers = "" Then Continue For
                ' Only the first name in YValueMembers is bound, and a DBNull becomes 0. The
                ' library binds every listed column as a Y value and marks a DBNull point as
                ' empty.
                Dim yName = s.YValueMembers.Split(","c)(0).Trim()
                For i = 0 To view.Count - 1
                    Dim x = If(s.XValueMember = "", CStr(i + 1), Convert.ToString(view(i)(s.XValueMember)))
                    Dim y = view(i)(yName)
                    s.Points.Add(New KeyValuePair(Of String, Double)(x, If(IsDBNull(y), 0, Convert.ToDouble(y))))
                Next
            Next
            _bound = True
            Invalidate()
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            If Not _bound AndAlso _dataSource IsNot Nothing Then DataBind()
            Dim g = e.Graphics
            g.SmoothingMode = SmoothingMode.AntiAlias
            Dim top = 0
            For Each t In Titles
                Dim h = CInt(g.MeasureString(t.Text, t.Font).Height)
                TextRenderer.DrawText(g, t.Text, t.Font, New Rectangle(0, top, Width, h), ForeColor)
                top += h
            Next
            For Each a In ChartAreas
                Dim r = If(a.Position.Auto, New RectangleF(0, top, Width, Height - top),
                    New RectangleF(a.Position.X * Width / 100, a.Position.Y * Height / 100, a.Position.Width * Width / 100, a.Position.Height * Height / 100))
                Dim inArea = Series.Where(Function(s) s.ChartArea = a.Name OrElse (s.ChartArea = "" AndAlso a Is ChartAreas(0))).ToList()
                If inArea.Any(Function(s) s.ChartType = SeriesChartType.Pie) Then
                    DrawPie(g, a, inArea.First(Function(s) s.ChartType = SeriesChartType.Pie), r)
                Else
                    DrawXY(g, a, inArea, r)
                End If
            Next
        End Sub

        Private Sub DrawText(g As Graphics, text As String, x As Single, y As Single, angle As Integer)
            ' Centred on (x, y), turned by angle degrees.
            Dim size = g.MeasureString(text, Font)
            Dim state = g.Save()
            g.TranslateTransform(x, y)
            g.RotateTransform(angle)
            g.DrawString(text, Font, Brushes.Black, -size.Width / 2, -size.Height / 2)
            g.Restore(state)
        End Sub

        Private Sub DrawPie(g As Graphics, a As ChartArea, s As Series, r As RectangleF)
            Dim d = Math.Min(r.Width, r.Height) - 20
            If d <= 0 Then Return
            Dim box As New RectangleF(r.X + (r.Width - d) / 2, r.Y + (r.Height - d) / 2, d, d)
            Dim total = s.Points.Sum(Function(p) Math.Max(p.Value, 0))
            If total <= 0 Then Return
            Dim start = -90.0F
            For i = 0 To s.Points.Count - 1
                Dim sweep = CSng(Math.Max(s.Points(i).Value, 0) / total * 360)
                Using b As New SolidBrush(Palette(i Mod Palette.Length))
                    g.FillPie(b, box.X, box.Y, box.Width, box.Height, start, sweep)
                End Using
                g.DrawPie(Pens.White, box.X, box.Y, box.Width, box.Height, start, sweep)
                Dim mid = (start + sweep / 2) * Math.PI / 180
                DrawText(g, s.LabelOf(s.Points(i)), CSng(box.X + d / 2 + Math.Cos(mid) * d / 3), CSng(box.Y + d / 2 + Math.Sin(mid) * d / 3), 0)
                start += sweep
            Next
        End Sub

        Private Sub DrawXY(g As Graphics, a As ChartArea, list As List(Of Series), r As RectangleF)
            Dim values = list.SelectMany(Function(s) s.Points.Select(Function(p) p.Value)).ToList()
            Dim lo = Math.Min(0, If(values.Count > 0, values.Min(), 0)), hi = Math.Max(0, If(values.Count > 0, values.Max(), 0))
            If hi = lo Then hi = lo + 1
            Dim raw = (hi - lo) / 5, mag = Math.Pow(10, Math.Floor(Math.Log10(raw)))
            Dim stepY = {1, 2, 5, 10}.Select(Function(m) m * mag).First(Function(v) v >= raw)
            lo = Math.Floor(lo / stepY) * stepY : hi = Math.Ceiling(hi / stepY) * stepY
            Dim labelWidth = CSng(Math.Max(g.MeasureString(lo.ToString("#,##0.##"), Font).Width, g.MeasureString(hi.ToString("#,##0.##"), Font).Width)) + 6
            Dim xLabels = list.SelectMany(Function(s) s.Points.Select(Function(p) p.Key)).ToList()
            Dim xLabelHeight = If(a.AxisX.LabelStyle.Angle = 0, Font.Height,
                CInt(xLabels.Select(Function(x) g.MeasureString(x, Font).Width).DefaultIfEmpty(0).Max())) + 6
            Dim plot As New RectangleF(r.X + labelWidth, r.Y + 10, r.Width - labelWidth - 10, r.Height - xLabelHeight - 10)
            If plot.Width <= 0 OrElse plot.Height <= 0 Then Return
            Using b As New SolidBrush(a.BackColor)
                g.FillRectangle(b, plot)
            End Using
            Dim yOf = Function(v As Double) CSng(plot.Bottom - (v - lo) / (hi - lo) * plot.Height)
            ' Only AxisY's major grid is drawn. AxisX.MajorGrid is kept but unused, while the
            ' library draws vertical grid lines too.
            Using gridPen As New Pen(a.AxisY.MajorGrid.LineColor) With {.DashStyle = If(a.AxisY.MajorGrid.LineDashStyle = ChartDashStyle.Dot, DashStyle.Dot, DashStyle.Solid)}
                For v = lo To hi + stepY / 2 Step stepY
                    g.DrawLine(gridPen, plot.Left, yOf(v), plot.Right, yOf(v))
                    Dim t = v.ToString("#,##0.##")
                    g.DrawString(t, Font, Brushes.Black, plot.Left - g.MeasureString(t, Font).Width - 3, yOf(v) - Font.Height / 2)
                Next
            End Using
            g.DrawRectangle(Pens.Gray, plot.X, plot.Y, plot.Width, plot.Height)
            Dim n = list.Select(Function(s) s.Points.Count).DefaultIfEmpty(0).Max()
            If n = 0 Then Return
            Dim slot = plot.Width / n
            For j = 0 To n - 1
                Dim i = j
                Dim key = list.Where(Function(s) i < s.Points.Count).Select(Function(s) s.Points(i).Key).First()
                Dim w = g.MeasureString(key, Font).Width
                Dim angle = a.AxisX.LabelStyle.Angle
                DrawText(g, key, plot.Left + slot * (i + 0.5F), plot.Bottom + 3 + If(angle = 0, Font.Height, w) / 2, angle)
            Next
            For k = 0 To list.Count - 1
                Dim s = list(k)
                Dim color = Palette(k Mod Palette.Length)
                Dim pts = s.Points.Select(Function(p, i) New PointF(plot.Left + slot * (i + 0.5F), yOf(p.Value))).ToArray()
                If s.ChartType = SeriesChartType.Line Then
                    Using p As New Pen(color, 2)
                        If pts.Length > 1 Then g.DrawLines(p, pts)
                    End Using
                End If
                For i = 0 To pts.Length - 1
                    If s.ChartType = SeriesChartType.Line Then
                        Using b As New SolidBrush(color)
                            g.FillEllipse(b, pts(i).X - 3, pts(i).Y - 3, 6, 6)
                        End Using
                    Else
                        ' StackedColumn is drawn here the same as Column, with each series'
                        ' columns side by side in the slot, whereas the library stacks the series'
                        ' values in one column.
                        Dim colW = slot * 0.6F / list.Count, x0 = plot.Left + slot * (i + 0.2F) + colW * k
                        Dim y0 = yOf(0), y1 = pts(i).Y
                        Using b As New SolidBrush(color)
                            g.FillRectangle(b, x0, Math.Min(y0, y1), colW, Math.Abs(y0 - y1))
                        End Using
                        pts(i) = New PointF(x0 + colW / 2, y1)
                    End If
                    Dim label = s.LabelOf(s.Points(i))
                    If label = "" Then Continue For
                    Dim lw = g.MeasureString(label, Font).Width
                    Dim half = If(s.LabelAngle = 0, Font.Height, lw) / 2
                    DrawText(g, label, pts(i).X, Math.Max(plot.Top + half, pts(i).Y - half - 4), s.LabelAngle)
                Next
            Next
        End Sub
    End Class

End Namespace
