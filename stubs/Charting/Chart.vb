' Stand-in for the framework's chart control (System.Windows.Forms.DataVisualization.Charting),
' which under Mono is an empty shell that throws NotImplementedException. It holds only the members
' the program uses, and paints the title, the axes with their titles and each Line series.
Imports System.Collections.ObjectModel
Imports System.ComponentModel
Imports System.Drawing
Imports System.Drawing.Drawing2D
Imports System.Windows.Forms

Namespace System.Windows.Forms.DataVisualization.Charting

    Public Enum SeriesChartType
        Line
    End Enum

    Public Enum DateTimeIntervalType
        Number
    End Enum

    Public MustInherit Class ChartNamedElement
        Public Property Name As String = ""
    End Class

    ''' <summary>
    ''' Elements are found by position, as in Titles(0), or by name, as in Series("R2").
    ''' </summary>
    Public Class NamedCollection(Of T As ChartNamedElement)
        Inherits Collection(Of T)

        Default Public Overloads ReadOnly Property Item(ByVal name As String) As T
            Get
                For Each element As T In Me
                    If element.Name = name Then Return element
                Next
                Throw New ArgumentException("No chart element is named " & name)
            End Get
        End Property
    End Class

    Public Class SeriesCollection
        Inherits NamedCollection(Of Series)

        Public Overloads Function Add(ByVal name As String) As Series
            Dim new_series As New Series With {.Name = name}
            Add(new_series)
            Return new_series
        End Function
    End Class

    Public Class DataPointCollection
        Inherits List(Of PointF)

        Public Function AddXY(ByVal x As Double, ByVal y As Double) As Integer
            ' The stub keeps each point as a single-precision PointF, so X and Y lose digits
            ' beyond about seven. The library's DataPoint holds them as doubles.
            Add(New PointF(CSng(x), CSng(y)))
            Return Count - 1
        End Function
    End Class

    ''' <summary>
    ''' Serves for the grids, the tick mark and the scale break style of an axis alike.
    ''' </summary>
    Public Class Grid
        ''' <summary>
        ''' This stub never paints grids, whatever Enabled says. The library draws the major grid by
        ''' default.
        ''' </summary>
        Public Property Enabled As Boolean = True
        Public Property LineColor As Color = Color.Black
    End Class

    Public Class Axis
        ''' <summary>
        ''' NaN until set: the painted range is then taken from the points.
        ''' </summary>
        Public Property Minimum As Double = Double.NaN
        Public Property Maximum As Double = Double.NaN
        Public Property Interval As Double
        Public Property Title As String = ""
        Public Property TitleForeColor As Color = Color.Black
        Public Property LineColor As Color = Color.Black
        Public Property IntervalType As DateTimeIntervalType
        Public Property IntervalOffsetType As DateTimeIntervalType
        Public ReadOnly Property MajorGrid As New Grid
        Public ReadOnly Property MinorGrid As New Grid
        Public ReadOnly Property MinorTickMark As New Grid
        Public ReadOnly Property ScaleBreakStyle As New Grid
    End Class

    Public Class ChartArea
        Inherits ChartNamedElement
        Public ReadOnly Property AxisX As New Axis
        Public ReadOnly Property AxisY As New Axis
        Public Property BackColor As Color
        Public Property BackSecondaryColor As Color
        Public Property BorderColor As Color
    End Class

    Public Class Legend
        Inherits ChartNamedElement
        Public Property Enabled As Boolean = True
    End Class

    Public Class Title
        Inherits ChartNamedElement
        Public Property Text As String = ""
    End Class

    Public Class Series
        Inherits ChartNamedElement
        Public Property ChartType As SeriesChartType
        Public Property BorderWidth As Integer = 1
        Public Property ChartArea As String = ""
        Public Property IsVisibleInLegend As Boolean = True
        Public Property LabelForeColor As Color = Color.Black
        Public Property Legend As String = ""
        Public Property MarkerBorderWidth As Integer = 1
        Public ReadOnly Property Points As New DataPointCollection
    End Class

    Public Class BorderSkin
        Public Property PageColor As Color
    End Class

    Public Class Chart
        Inherits Control
        Implements ISupportInitialize

        Public ReadOnly Property ChartAreas As New NamedCollection(Of ChartArea)
        Public ReadOnly Property Legends As New NamedCollection(Of Legend)
        Public ReadOnly Property Series As New SeriesCollection
        Public ReadOnly Property Titles As New NamedCollection(Of Title)
        Public Property BorderlineColor As Color
        Public ReadOnly Property BorderSkin As New BorderSkin

        Public Sub New()
            SetStyle(ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw, True)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            Invalidate()
        End Sub

        ''' <summary>
        ''' Repaints at once, so the points added since the last paint show.
        ''' </summary>
        Public Shadows Sub Update()
            Invalidate()
            MyBase.Update()
        End Sub

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim g As Graphics = e.Graphics
            g.SmoothingMode = SmoothingMode.AntiAlias
            ' The stub paints only the first chart area and ignores each series' ChartArea and
            ' Legend names, and it draws no legend. The library places each series in its named
            ' area and shows legends.
            Dim area As ChartArea = If(ChartAreas.Count > 0, ChartAreas(0), New ChartArea)
            Dim plot As New Rectangle(70, 30, Math.Max(Width - 95, 10), Math.Max(Height - 85, 10))
            If area.BackColor <> Color.Empty Then
                Using back As New SolidBrush(area.BackColor)
                    g.FillRectangle(back, plot)
                End Using
            End If
            If Titles.Count > 0 AndAlso Titles(0).Text <> "" Then
                Using title_font As New Font(Font.FontFamily, Font.Size * 1.2F, FontStyle.Bold)
                    Dim size As SizeF = g.MeasureString(Titles(0).Text, title_font)
                    g.DrawString(Titles(0).Text, title_font, Brushes.Black, (Width - size.Width) / 2, 5)
                End Using
            End If

            Dim x_range As Double() = range_of(area.AxisX, Function(p) p.X)
            Dim y_range As Double() = range_of(area.AxisY, Function(p) p.Y)
            draw_axes(g, area, plot, x_range, y_range)

            Dim old_clip As Region = g.Clip
            g.SetClip(plot)
            For Each line_series As Series In Series
                If line_series.ChartType = SeriesChartType.Line AndAlso line_series.Points.Count > 1 Then
                    Dim screen(line_series.Points.Count - 1) As PointF
                    For i As Integer = 0 To line_series.Points.Count - 1
                        screen(i) = New PointF(CSng(plot.Left + (line_series.Points(i).X - x_range(0)) / (x_range(1) - x_range(0)) * plot.Width),
                                               CSng(plot.Bottom - (line_series.Points(i).Y - y_range(0)) / (y_range(1) - y_range(0)) * plot.Height))
                    Next
                    ' The stub draws every series in SteelBlue. The library gives each series its
                    ' own palette colour.
                    Using line_pen As New Pen(Color.SteelBlue, Math.Max(line_series.BorderWidth, 1))
                        g.DrawLines(line_pen, screen)
                    End Using
                End If
            Next
            g.Clip = old_clip
        End Sub

        ''' <summary>
        ''' The axis' Minimum and Maximum where set, else the smallest and largest point value; an
        ''' empty range is widened by one on each side.
        ''' </summary>
        Private Function range_of(ByVal axis As Axis, ByVal pick As Func(Of PointF, Double)) As Double()
            Dim low As Double = axis.Minimum
            Dim high As Double = axis.Maximum
            Dim values = Series.SelectMany(Function(s) s.Points).Select(pick).ToList()
            ' A range taken from the points gets a twentieth of room, so lines along its ends show.
            Dim room As Double = If(values.Count > 0, (values.Max() - values.Min()) / 20, 0)
            If Double.IsNaN(low) Then low = If(values.Count > 0, values.Min() - room, 0)
            If Double.IsNaN(high) Then high = If(values.Count > 0, values.Max() + room, 1)
            If high <= low Then
                low -= 1
                high += 1
            End If
            Return {low, high}
        End Function

        Private Sub draw_axes(ByVal g As Graphics, ByVal area As ChartArea, ByVal plot As Rectangle, ByVal x_range As Double(), ByVal y_range As Double())
            Using x_pen As New Pen(area.AxisX.LineColor), y_pen As New Pen(area.AxisY.LineColor)
                g.DrawLine(x_pen, plot.Left, plot.Bottom, plot.Right, plot.Bottom)
                g.DrawLine(y_pen, plot.Left, plot.Top, plot.Left, plot.Bottom)
            End Using
            Dim x_step As Double = If(area.AxisX.Interval > 0, area.AxisX.Interval, (x_range(1) - x_range(0)) / 5)
            If (x_range(1) - x_range(0)) / x_step > 50 Then x_step = (x_range(1) - x_range(0)) / 5
            Dim x_value As Double = x_range(0)
            Do While x_value <= x_range(1) + x_step / 1000
                Dim x_pixel As Single = CSng(plot.Left + (x_value - x_range(0)) / (x_range(1) - x_range(0)) * plot.Width)
                g.DrawLine(Pens.Gray, x_pixel, plot.Bottom, x_pixel, plot.Bottom + 4)
                Dim label As String = Math.Round(x_value, 3).ToString()
                g.DrawString(label, Font, Brushes.Black, x_pixel - g.MeasureString(label, Font).Width / 2, plot.Bottom + 5)
                x_value += x_step
            Loop
            ' The Y axis always gets six evenly spaced labels here, and AxisY.Interval is ignored.
            ' The library uses that interval to space its labels.
            For i As Integer = 0 To 5
                Dim y_value As Double = y_range(0) + (y_range(1) - y_range(0)) * i / 5
                Dim y_pixel As Single = CSng(plot.Bottom - plot.Height * i / 5)
                Dim label As String = Math.Round(y_value, 3).ToString()
                g.DrawLine(Pens.Gray, plot.Left - 4, y_pixel, plot.Left, y_pixel)
                g.DrawString(label, Font, Brushes.Black, plot.Left - 6 - g.MeasureString(label, Font).Width, y_pixel - Font.Height / 2)
            Next
            Using x_title As New SolidBrush(area.AxisX.TitleForeColor), y_title As New SolidBrush(area.AxisY.TitleForeColor)
                Dim size As SizeF = g.MeasureString(area.AxisX.Title, Font)
                g.DrawString(area.AxisX.Title, Font, x_title, plot.Left + (plot.Width - size.Width) / 2, plot.Bottom + 8 + Font.Height)
                size = g.MeasureString(area.AxisY.Title, Font)
                Dim state As GraphicsState = g.Save()
                g.TranslateTransform(4, plot.Top + (plot.Height + size.Width) / 2)
                g.RotateTransform(-90)
                g.DrawString(area.AxisY.Title, Font, y_title, 0, 0)
                g.Restore(state)
            End Using
        End Sub
    End Class

End Namespace
