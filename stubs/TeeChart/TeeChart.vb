''' Stand-in for the chart control Steema TeeChart (Steema.TeeChart.TChart with Line series), which
''' no registry here serves. The chart keeps each Line's points and paints each series as a polyline
''' scaled to its axes; the appearance settings that the designers make are kept and not drawn, and
''' ShowEditor opens no editor.
Imports System.Drawing
Imports System.Linq
Imports System.Windows.Forms

Namespace Steema.TeeChart.Drawing
    Public Enum BevelStyles
        None
        Raised
    End Enum

    Public Class Gradient
        Public Property StartColor As Color
        Public Property MiddleColor As Color
        Public Property EndColor As Color
        Public Property UseMiddle As Boolean
        Public Property SigmaFocus As Single
        Public Property SigmaScale As Single
    End Class

    Public Class ChartBrush
        Public Property Color As Color
        Public Property Solid As Boolean
        Public Property Visible As Boolean
        Public ReadOnly Property Gradient As New Gradient
    End Class

    Public Class ChartPen
        Public Property Color As Color
    End Class

    Public Class Bevel
        Public Property Outer As BevelStyles
    End Class

    ''' <summary>A part that only has a brush (shadow, image bevel).</summary>
    Public Class Fill
        Public ReadOnly Property Brush As New ChartBrush
    End Class

    Public Class ChartFont
        Public Property Bold As Boolean
        Public Property Size As Integer
        Public Property SizeFloat As Single
        Public ReadOnly Property Brush As New ChartBrush
        Public ReadOnly Property Shadow As New Fill
    End Class

    ''' <summary>Appearance of a part of the chart (panel, wall, legend, labels).</summary>
    Public Class Shape
        Public Property Visible As Boolean = True
        Public ReadOnly Property Bevel As New Bevel
        Public ReadOnly Property Brush As New ChartBrush
        Public ReadOnly Property Font As New ChartFont
        Public ReadOnly Property ImageBevel As New Fill
        Public ReadOnly Property Shadow As New Fill
    End Class

    Public Class TextShape
        Inherits Shape
        Public Property Angle As Integer
        Public Property Caption As String = ""
        Public Property Lines As String() = {}

        Friend ReadOnly Property Text As String
            Get
                ' TeeChart draws each entry of Lines on its own row; here they are joined by
                ' spaces into one row, and a non-empty Caption replaces them.
                Return If(Caption <> "", Caption, String.Join(" ", Lines))
            End Get
        End Property
    End Class
End Namespace

Namespace Steema.TeeChart.Styles
    Public Enum PointerSizeUnits
        Pixels
    End Enum

    Public Enum TailAlignment
        Automatic
    End Enum

    Public Enum ValueListOrder
        Ascending
    End Enum

    Public Enum VerticalAxis
        Left
        Right
    End Enum

    Public Class TailParams
        Public Property Align As TailAlignment
        Public Property CustomPointPos As PointF
        Public Property Margin As Single
        Public Property PointerHeight As Double
        Public Property PointerWidth As Double
    End Class

    Public Class Marks
        Inherits Drawing.Shape
        Public Property ArrowLength As Integer
        Public ReadOnly Property Arrow As New Drawing.Shape
        Public ReadOnly Property Pen As New Drawing.ChartPen
        Public ReadOnly Property Symbol As New Drawing.Shape
        Public ReadOnly Property TailParams As New TailParams
    End Class

    Public Class Pointer
        Public Property SizeDouble As Double
        Public Property SizeUnits As PointerSizeUnits
        Public Property Visible As Boolean
        Public ReadOnly Property Brush As New Drawing.ChartBrush
    End Class

    ''' <summary>The X or the Y values of a series.</summary>
    Public Class ValueList
        Friend ReadOnly Werte As New List(Of Double)
        ''' <summary>
        ''' DataMember is only stored and no values are read through it, whereas TeeChart fills the
        ''' list from the field it names in the series' data source.
        ''' </summary>
        Public Property DataMember As String
        ''' <summary>
        ''' Points stay in the order Add gives them and are never sorted, unlike TeeChart, which
        ''' keeps an ascending X list sorted as points are added; the line is drawn in insertion
        ''' order.
        ''' </summary>
        Public Property Order As ValueListOrder
        ''' <summary>The values are dates (OLE automation dates); the axis labels show times.</summary>
        Public Property DateTime As Boolean

        Public ReadOnly Property Minimum As Double
            Get
                Return If(Werte.Count = 0, 0, Werte.Min())
            End Get
        End Property

        Public ReadOnly Property Maximum As Double
            Get
                Return If(Werte.Count = 0, 0, Werte.Max())
            End Get
        End Property
    End Class

    ''' <summary>A line series: its points, drawn by the chart it was added to.</summary>
    Public Class Line
        Friend Chart As Control
        Public Property Color As Color
        Public Property ColorEach As Boolean
        Public Property OriginalCursor As Cursor
        Public Property UseExtendedNumRange As Boolean
        Public Property VertAxis As VerticalAxis
        Public ReadOnly Property Brush As New Drawing.ChartBrush
        Public ReadOnly Property Legend As New Drawing.Shape
        Public ReadOnly Property LinePen As New Drawing.ChartPen
        Public ReadOnly Property Marks As New Marks
        Public ReadOnly Property Pointer As New Pointer
        Public ReadOnly Property XValues As New ValueList
        Public ReadOnly Property YValues As New ValueList

        Public Sub Add(x As Double, y As Double)
            XValues.Werte.Add(x)
            YValues.Werte.Add(y)
            Chart?.Invalidate()
        End Sub

        Public Sub Clear()
            XValues.Werte.Clear()
            YValues.Werte.Clear()
            Chart?.Invalidate()
        End Sub
    End Class
End Namespace

Namespace Steema.TeeChart
    Public Enum LegendAlignments
        Bottom
    End Enum

    Public Enum LegendStyles
        Series
    End Enum

    Public Class Axis
        Private ReadOnly Chart As Control
        Friend Automatic As Boolean = True
        Friend Minimum, Maximum As Double
        Public Property FixedLabelSize As Boolean
        Public ReadOnly Property Labels As New Drawing.Shape
        Public ReadOnly Property Title As New Drawing.TextShape

        Friend Sub New(Chart As Control)
            Me.Chart = Chart
        End Sub

        ''' <summary>Fixes the axis range; until then it follows the values of its series.</summary>
        Public Sub SetMinMax(Min As Double, Max As Double)
            Minimum = Min : Maximum = Max : Automatic = False
            Chart.Invalidate()
        End Sub
    End Class

    Public Class Axes
        Public ReadOnly Property Left As Axis
        Public ReadOnly Property Right As Axis
        Public ReadOnly Property Top As Axis
        Public ReadOnly Property Bottom As Axis
        Public ReadOnly Property Depth As Axis
        Public ReadOnly Property DepthTop As Axis

        Friend Sub New(Chart As Control)
            Left = New Axis(Chart) : Right = New Axis(Chart) : Top = New Axis(Chart)
            Bottom = New Axis(Chart) : Depth = New Axis(Chart) : DepthTop = New Axis(Chart)
        End Sub
    End Class

    Public Class Legend
        Inherits Drawing.Shape
        Public Property Alignment As LegendAlignments
        ''' <summary>
        ''' The legend is never painted here, so its check boxes cannot hide a series as they can in
        ''' TeeChart.
        ''' </summary>
        Public Property CheckBoxes As Boolean
        Public Property LegendStyle As LegendStyles
        Public ReadOnly Property Symbol As New Drawing.Shape
        Public ReadOnly Property Title As New Drawing.TextShape
    End Class

    Public Class Walls
        Public ReadOnly Property Back As New Drawing.Shape
        Public ReadOnly Property Bottom As New Drawing.Shape
        Public ReadOnly Property Left As New Drawing.Shape
        Public ReadOnly Property Right As New Drawing.Shape
    End Class

    Public Class SeriesCollection
        Inherits ObjectModel.Collection(Of Styles.Line)
        Private ReadOnly Chart As Control

        Friend Sub New(Chart As Control)
            Me.Chart = Chart
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As Styles.Line)
            item.Chart = Chart
            MyBase.InsertItem(index, item)
            Chart.Invalidate()
        End Sub
    End Class

    ''' <summary>The chart: paints the header, the axes with their titles and each series as a line.</summary>
    Public Class TChart
        Inherits Control
        Private Shared ReadOnly Farben As Color() = {Color.SteelBlue, Color.OrangeRed, Color.SeaGreen, Color.Goldenrod}
        Public ReadOnly Property Axes As Axes
        Public ReadOnly Property Series As SeriesCollection
        Public ReadOnly Property Header As New Drawing.TextShape
        ''' <summary>
        ''' Only Header is painted; SubHeader, Footer and SubFooter are kept but never drawn, unlike
        ''' TeeChart.
        ''' </summary>
        Public ReadOnly Property SubHeader As New Drawing.TextShape
        Public ReadOnly Property Footer As New Drawing.TextShape
        Public ReadOnly Property SubFooter As New Drawing.TextShape
        Public ReadOnly Property Legend As New Legend
        Public ReadOnly Property Panel As New Drawing.Shape
        Public ReadOnly Property Walls As New Walls
        ''' <summary>
        ''' Zoom is only a settings holder; dragging the mouse does not zoom, whereas TeeChart
        ''' allows zooming by default.
        ''' </summary>
        Public ReadOnly Property Zoom As New Drawing.Shape

        Public Sub New()
            Axes = New Axes(Me)
            Series = New SeriesCollection(Me)
            DoubleBuffered = True
            ResizeRedraw = True
            BackColor = Color.White
        End Sub

        ''' <summary>There is no chart editor here.</summary>
        Public Sub ShowEditor()
        End Sub

        ''' <summary>Range of an axis: fixed by SetMinMax or that of the given values.</summary>
        Private Shared Function Bereich(a As Axis, Listen As IEnumerable(Of Styles.ValueList)) As Double()
            Dim Werte = Listen.SelectMany(Function(l) l.Werte).ToList()
            Dim lo As Double = If(a.Automatic, If(Werte.Count = 0, 0, Werte.Min()), a.Minimum)
            Dim hi As Double = If(a.Automatic, If(Werte.Count = 0, 1, Werte.Max()), a.Maximum)
            If hi = lo Then lo -= 1 : hi += 1
            Return {lo, hi}
        End Function

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim g = e.Graphics
            Dim h = CInt(Font.GetHeight(g)) + 4
            Dim Plot As New Rectangle(70, 3 * h, Width - 140, Height - 5 * h)
            If Plot.Width < 10 OrElse Plot.Height < 10 Then Return
            Dim Zentriert As New StringFormat With {.Alignment = StringAlignment.Center}
            g.DrawString(Header.Text, Font, Brushes.Black, Width / 2.0F, 4, Zentriert)

            Dim Rechts = Series.Where(Function(s) s.VertAxis = Styles.VerticalAxis.Right).ToList()
            Dim Links = Series.Except(Rechts).ToList()
            Dim x = Bereich(Axes.Bottom, Series.Select(Function(s) s.XValues))
            Dim yl = Bereich(Axes.Left, Links.Select(Function(s) s.YValues))
            Dim yr = Bereich(Axes.Right, Rechts.Select(Function(s) s.YValues))
            Dim Datum = Series.Any(Function(s) s.XValues.DateTime)

            ' Grid and labels: five steps on each axis; a vertical axis title in its first series' colour
            For k = 0 To 4
                Dim px = Plot.Left + Plot.Width * k / 4.0F, py = Plot.Bottom - Plot.Height * k / 4.0F
                g.DrawLine(Pens.Gainsboro, px, Plot.Top, px, Plot.Bottom)
                g.DrawLine(Pens.Gainsboro, Plot.Left, py, Plot.Right, py)
                Dim vx = x(0) + (x(1) - x(0)) * k / 4
                g.DrawString(If(Datum, System.DateTime.FromOADate(vx).ToString("T"), vx.ToString("G5")), Font, Brushes.Black, px, Plot.Bottom + 4, Zentriert)
                g.DrawString((yl(0) + (yl(1) - yl(0)) * k / 4).ToString("G5"), Font, Brushes.Black, New RectangleF(0, py - h / 2.0F, Plot.Left - 4, h), New StringFormat With {.Alignment = StringAlignment.Far})
                If Rechts.Count > 0 Then g.DrawString((yr(0) + (yr(1) - yr(0)) * k / 4).ToString("G5"), Font, Brushes.Black, Plot.Right + 4, py - h / 2.0F)
            Next
            g.DrawRectangle(Pens.Gray, Plot)
            For Each a In {Axes.Left, Axes.Right}
                Dim Erste = If(a Is Axes.Left, Links, Rechts).FirstOrDefault()
                If Erste Is Nothing Then Continue For
                Using b As New SolidBrush(Farbe(Erste))
                    g.DrawString(a.Title.Text, Font, b, If(a Is Axes.Left, 4, Plot.Right - 60), h + 2)
                End Using
            Next

            g.SetClip(Plot)
            g.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias
            For Each s In Series
                Dim y = If(s.VertAxis = Styles.VerticalAxis.Right, yr, yl)
                Dim Punkte = s.XValues.Werte.Zip(s.YValues.Werte, Function(vx, vy) New PointF(
                    Plot.Left + CSng((vx - x(0)) / (x(1) - x(0)) * Plot.Width),
                    Plot.Bottom - CSng((vy - y(0)) / (y(1) - y(0)) * Plot.Height))).ToArray()
                Using p As New Pen(Farbe(s), 2)
                    If Punkte.Length > 1 Then g.DrawLines(p, Punkte)
                    If Punkte.Length = 1 Then g.DrawEllipse(p, Punkte(0).X - 2, Punkte(0).Y - 2, 4, 4)
                End Using
            Next
        End Sub

        Private Function Farbe(s As Styles.Line) As Color
            ' A series whose Color was never set keeps Color.Empty and gets a palette colour
            ' chosen by its index only at paint time, so reading its Color still gives Empty,
            ' unlike TeeChart, which gives the series a colour when it is added.
            Return If(s.Color.IsEmpty, Farben(Series.IndexOf(s) Mod Farben.Length), s.Color)
        End Function
    End Class
End Namespace
