' Stand-in for the Chart of System.Windows.Forms.DataVisualization, whose Mono copy throws
' NotImplementedException as soon as a title or series is added. Only the members that EOLO calls,
' spelled as the real Chart spells them; it draws the titles, then each series as a line, with the
' legend's names and the range of the values.
Namespace System.Windows.Forms.DataVisualization.Charting

    Public Enum SeriesChartType
        Line
    End Enum

    Public MustInherit Class ChartNamedElement
        Public Property Name As String
        Friend Chart As Chart
    End Class

    Public Class ChartNamedElementCollection(Of T As ChartNamedElement)
        Inherits Collection(Of T)

        Private ReadOnly owner As Chart

        Friend Sub New(owner As Chart)
            Me.owner = owner
        End Sub

        Default Public Overloads ReadOnly Property Item(name As String) As T
            Get
                ' A name with no element makes First throw InvalidOperationException in this stub,
                ' where the real collection throws ArgumentException.
                Return Me.First(Function(e) e.Name = name)
            End Get
        End Property

        ''' <summary>
        ''' A repeated name is accepted here, and Item then returns the first match; the real
        ''' collection rejects a duplicate name with ArgumentException.
        ''' </summary>
        Protected Overrides Sub InsertItem(index As Integer, item As T)
            MyBase.InsertItem(index, item)
            item.Chart = owner
            owner.Invalidate()
        End Sub
    End Class

    Public Class ChartArea
        Inherits ChartNamedElement
    End Class

    Public Class Legend
        Inherits ChartNamedElement
    End Class

    Public Class Title
        Inherits ChartNamedElement

        Private caption As String = ""

        Public Property Text As String
            Get
                Return caption
            End Get
            Set(value As String)
                caption = value
                Chart?.Invalidate()
            End Set
        End Property
    End Class

    Public Class DataPoint
        Public Property XValue As Double
        Public Property YValues As Double()
    End Class

    Public Class DataPointCollection
        Inherits Collection(Of DataPoint)

        Private ReadOnly series As Series

        Friend Sub New(series As Series)
            Me.series = series
        End Sub

        Public Function AddXY(xValue As Object, yValue As Object) As Integer
            Add(New DataPoint With {.XValue = Convert.ToDouble(xValue), .YValues = {Convert.ToDouble(yValue)}})
            Return Count - 1
        End Function

        ''' <summary>Adds a point whose X is its position, 1 for the first.</summary>
        Public Function AddY(yValue As Object) As Integer
            Return AddXY(Count + 1, yValue)
        End Function

        Protected Overrides Sub InsertItem(index As Integer, item As DataPoint)
            MyBase.InsertItem(index, item)
            series.Chart?.Invalidate()
        End Sub
    End Class

    Public Class Series
        Inherits ChartNamedElement

        Public Property ChartArea As String
        ''' <summary>
        ''' ChartType, like ChartArea and Legend below, is stored but never read: OnPaint draws
        ''' every series as a line in one plot, where the real Chart draws each series by its type
        ''' (Column when unset) in its named area.
        ''' </summary>
        Public Property ChartType As SeriesChartType
        Public Property Legend As String
        Public ReadOnly Property Points As DataPointCollection

        Public Sub New()
            Points = New DataPointCollection(Me)
        End Sub
    End Class

    Public Class Chart
        Inherits Control
        Implements Global.System.ComponentModel.ISupportInitialize

        Private Shared ReadOnly Palette As Color() = {Color.SteelBlue, Color.DarkOrange, Color.Firebrick, Color.SeaGreen}

        Public ReadOnly Property ChartAreas As ChartNamedElementCollection(Of ChartArea)
        Public ReadOnly Property Legends As ChartNamedElementCollection(Of Legend)
        Public ReadOnly Property Series As ChartNamedElementCollection(Of Series)
        Public ReadOnly Property Titles As ChartNamedElementCollection(Of Title)

        Public Sub New()
            ChartAreas = New ChartNamedElementCollection(Of ChartArea)(Me)
            Legends = New ChartNamedElementCollection(Of Legend)(Me)
            Series = New ChartNamedElementCollection(Of Series)(Me)
            Titles = New ChartNamedElementCollection(Of Title)(Me)
            DoubleBuffered = True
            ResizeRedraw = True
        End Sub

        Public Sub BeginInit() Implements Global.System.ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements Global.System.ComponentModel.ISupportInitialize.EndInit
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim g As Graphics = e.Graphics
            Dim top As Single = 4
            For Each t In Titles
                Dim size As SizeF = g.MeasureString(t.Text, Font)
                g.DrawString(t.Text, Font, Brushes.Black, (Width - size.Width) / 2, top)
                top += size.Height + 2
            Next
            Dim legendWidth As Single = If(Legends.Count > 0 AndAlso Series.Count > 0, Series.Max(Function(s) g.MeasureString(s.Name, Font).Width) + 24, 0)
            Dim plot As New RectangleF(44, top + 6, Width - 56 - legendWidth, Height - top - 30)
            Dim points = Series.SelectMany(Function(s) s.Points).ToList()
            If plot.Width <= 0 OrElse plot.Height <= 0 Then Return
            g.DrawRectangle(Pens.Gray, plot.X, plot.Y, plot.Width, plot.Height)
            If points.Count = 0 Then Return
            Dim xMin As Double = points.Min(Function(p) p.XValue), xMax As Double = points.Max(Function(p) p.XValue)
            Dim yMin As Double = points.Min(Function(p) p.YValues(0)), yMax As Double = points.Max(Function(p) p.YValues(0))
            If xMax = xMin Then xMax = xMin + 1
            If yMax = yMin Then yMax = yMin + 1
            g.DrawString(yMax.ToString("0"), Font, Brushes.Black, 2, plot.Top)
            g.DrawString(yMin.ToString("0"), Font, Brushes.Black, 2, plot.Bottom - Font.Height)
            g.DrawString(xMin.ToString("0"), Font, Brushes.Black, plot.Left, plot.Bottom + 2)
            g.DrawString(xMax.ToString("0"), Font, Brushes.Black, plot.Right - g.MeasureString(xMax.ToString("0"), Font).Width, plot.Bottom + 2)
            For i = 0 To Series.Count - 1
                Dim colour As Color = Palette(i Mod Palette.Length)
                Dim line As PointF() = Series(i).Points.Select(Function(p) New PointF(
                    CSng(plot.Left + (p.XValue - xMin) / (xMax - xMin) * plot.Width),
                    CSng(plot.Bottom - (p.YValues(0) - yMin) / (yMax - yMin) * plot.Height))).ToArray()
                Using pen As New Pen(colour, 2)
                    If line.Length > 1 Then g.DrawLines(pen, line)
                    If legendWidth > 0 Then
                        Dim y As Single = plot.Top + i * (Font.Height + 4)
                        g.DrawLine(pen, plot.Right + 6, y + Font.Height / 2.0F, plot.Right + 18, y + Font.Height / 2.0F)
                        g.DrawString(Series(i).Name, Font, Brushes.Black, plot.Right + 20, y)
                    End If
                End Using
            Next
        End Sub
    End Class
End Namespace
