' A plain stand-in for the chart control of System.Windows.Forms.DataVisualization, whose Mono build is
' a shell. It holds only the types and members that the Charts screen uses, and paints the titles, the
' axis titles, the Y axis range and the line of each series through its points, with their X labels
' and, where set, each point's marker and label.
Imports System.Collections.ObjectModel
Imports System.ComponentModel

Namespace System.Windows.Forms.DataVisualization.Charting

    ''' <summary>
    ''' Only True is declared, so every axis starts with Enabled set to True. The library's enum
    ''' also has Auto and False, and an axis there starts at Auto. OnPaint here reads Enabled on no
    ''' axis.
    ''' </summary>
    Public Enum AxisEnabled
        [True]
    End Enum

    Public Enum SeriesChartType
        Line
    End Enum

    ''' <summary>
    ''' Only None and Square exist here, while the library has more styles. OnPaint draws a 6-pixel
    ''' filled square for Square and no marker for any other value.
    ''' </summary>
    Public Enum MarkerStyle
        None
        Square
    End Enum

    Public Class Axis
        Public Property Enabled As AxisEnabled
        Public Property Title As String = ""
        Public Property TitleFont As Font = Control.DefaultFont
        Public Property Minimum As Double = Double.NaN
        Public Property Maximum As Double = Double.NaN
        Public Property Interval As Double = Double.NaN
    End Class

    Public Class ChartArea
        Public Property Name As String
        Public ReadOnly Property AxisX As New Axis
        Public ReadOnly Property AxisY As New Axis
    End Class

    Public Class ElementPosition
        Public Property Auto As Boolean = True
        Public Property X As Single
        Public Property Y As Single
        Public Property Width As Single
        Public Property Height As Single
    End Class

    Public Class Title
        Public Property Font As Font = Control.DefaultFont
        Public Property Name As String
        Public Property Text As String = ""
        Public Property Alignment As ContentAlignment = ContentAlignment.MiddleCenter
        Public ReadOnly Property Position As New ElementPosition
    End Class

    Public Class DataPoint
        Public Property XLabel As String
        Public Property YValue As Double
        Public Property Label As String
        Public Property MarkerStyle As MarkerStyle
    End Class

    Public Class DataPointCollection
        Inherits Collection(Of DataPoint)

        ''' <summary>Adds a point and returns its index.</summary>
        Public Function AddXY(xValue As Object, yValue As Object) As Integer
            Add(New DataPoint With {.XLabel = CStr(xValue), .YValue = CDbl(yValue)})
            Return Count - 1
        End Function
    End Class

    Public Class Series
        Public Property Name As String
        Public Property ChartType As SeriesChartType
        Public Property Label As String
        Public Property Font As Font = Control.DefaultFont
        Public ReadOnly Property Points As New DataPointCollection
        ''' <summary>
        ''' A series with no colour set is drawn blue here, whereas the library leaves Color empty
        ''' and takes a colour from the chart's palette.
        ''' </summary>
        Public Property Color As Color = Color.Blue
        Public Property BorderWidth As Integer = 1
    End Class

    Public Class SeriesCollection
        Inherits Collection(Of Series)

        Public Overloads Function IndexOf(name As String) As Integer
            For i = 0 To Count - 1
                If Item(i).Name = name Then Return i
            Next
            Return -1
        End Function
    End Class

    Public Class Chart
        Inherits Control
        Implements ISupportInitialize

        Public ReadOnly Property ChartAreas As New Collection(Of ChartArea)
        Public ReadOnly Property Titles As New Collection(Of Title)
        Public ReadOnly Property Series As New SeriesCollection

        Public Sub New()
            DoubleBuffered = True
            BackColor = Color.White
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

        Protected Overrides Sub OnResize(e As EventArgs)
            MyBase.OnResize(e)
            Invalidate()
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim g = e.Graphics
            Dim centred As New StringFormat With {.Alignment = StringAlignment.Center}
            Dim top = 10.0F
            For Each title In Titles
                Dim size = g.MeasureString(title.Text, title.Font)
                Dim box = New RectangleF(0, top, Width, size.Height)
                If title.Position.Auto Then
                    top += size.Height
                Else
                    box = New RectangleF(title.Position.X * Width / 100, title.Position.Y * Height / 100,
                                         title.Position.Width * Width / 100, size.Height)
                    top = Math.Max(top, box.Bottom)
                End If
                g.DrawString(title.Text, title.Font, Brushes.Black, box, centred)
            Next
            ' Only the first chart area is drawn, inside fixed margins: 110 pixels left, 40 right,
            ' 90 below and 30 under the last title. The library lays out every area itself.
            If ChartAreas.Count = 0 Then Return
            Dim area = ChartAreas(0)
            Dim plot = Rectangle.FromLTRB(110, CInt(top) + 30, Width - 40, Height - 90)
            If plot.Width < 10 OrElse plot.Height < 10 Then Return

            ' The Y range is the axis Minimum and Maximum, or the points' own range where unset.
            Dim values = Series.SelectMany(Function(s) s.Points).Select(Function(p) p.YValue).ToList()
            Dim low = If(Double.IsNaN(area.AxisY.Minimum), If(values.Count > 0, values.Min(), 0), area.AxisY.Minimum)
            Dim high = If(Double.IsNaN(area.AxisY.Maximum), If(values.Count > 0, values.Max(), 1), area.AxisY.Maximum)
            If high <= low Then high = low + 1
            Dim toY = Function(v As Double) CSng(plot.Bottom - (v - low) / (high - low) * plot.Height)

            g.DrawRectangle(Pens.Black, plot)
            Dim stepY = area.AxisY.Interval
            If Double.IsNaN(stepY) OrElse stepY <= 0 OrElse (high - low) / stepY > 50 Then stepY = (high - low) / 5
            Dim right As New StringFormat With {.Alignment = StringAlignment.Far, .LineAlignment = StringAlignment.Center}
            For i = 0 To CInt(Math.Floor((high - low) / stepY + 0.000001))
                Dim v = low + i * stepY
                g.DrawLine(Pens.LightGray, plot.Left, toY(v), plot.Right, toY(v))
                g.DrawString(v.ToString("G6"), Font, Brushes.Black, New RectangleF(0, toY(v) - 10, plot.Left - 4, 20), right)
            Next
            g.DrawString(area.AxisX.Title, area.AxisX.TitleFont, Brushes.Black,
                         New RectangleF(plot.Left, plot.Bottom + 45, plot.Width, 40), centred)
            Dim state = g.Save()
            g.TranslateTransform(10, plot.Top + plot.Height / 2.0F)
            g.RotateTransform(-90)
            g.DrawString(area.AxisY.Title, area.AxisY.TitleFont, Brushes.Black, 0, 0, centred)
            g.Restore(state)

            For Each line In Series
                Dim count = line.Points.Count
                If count = 0 Then Continue For
                Dim spacing = CSng(plot.Width / count)
                Dim labelEvery = If(Double.IsNaN(area.AxisX.Interval), Math.Max(1, CInt(Math.Ceiling(count * 80 / plot.Width))), CInt(area.AxisX.Interval))
                Dim corners = line.Points.Select(Function(p, i) New PointF(plot.Left + (i + 0.5F) * spacing, toY(p.YValue))).ToArray()
                g.SetClip(plot)
                If count > 1 Then
                    Using pen As New Pen(line.Color, line.BorderWidth)
                        g.DrawLines(pen, corners)
                    End Using
                End If
                g.ResetClip()
                For i = 0 To count - 1
                    Dim point = line.Points(i)
                    If i Mod labelEvery = 0 Then
                        g.DrawString(point.XLabel, Font, Brushes.Black, New RectangleF(corners(i).X - 40, plot.Bottom + 4, 80, 40), centred)
                    End If
                    If point.MarkerStyle = MarkerStyle.Square Then g.FillRectangle(New SolidBrush(line.Color), corners(i).X - 3, corners(i).Y - 3, 6, 6)
                    If Not String.IsNullOrEmpty(point.Label) Then
                        g.DrawString(point.Label, line.Font, Brushes.Black, New RectangleF(corners(i).X - 60, corners(i).Y - 28, 120, 24), centred)
                    End If
                Next
            Next
        End Sub
    End Class
End Namespace
