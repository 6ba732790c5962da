' Stand-in for National Instruments Measurement Studio's ScatterGraph (commercial, served by no
' registry). A plain renderer with only the members that frmPlots and its designer use: it paints
' the caption, each axis' caption and the ends of its range, and every point inside the ranges
' as a small diamond, on screen and, through Draw, on a printed page.
Imports System.Collections.ObjectModel
Imports System.ComponentModel
Imports System.Drawing
Imports System.Windows.Forms

Namespace NationalInstruments.UI
    Public Enum PointStyle
        EmptyDiamond
    End Enum
    Public Enum AxisMode
        Fixed
    End Enum
    Public Enum XAxisPosition
        Bottom
    End Enum
    Public Enum YAxisPosition
        Left
    End Enum

    Public Class Range
        Public ReadOnly Property Minimum As Double
        Public ReadOnly Property Maximum As Double
        Public Sub New(minimum As Double, maximum As Double)
            Me.Minimum = minimum
            Me.Maximum = maximum
        End Sub
        ' Where value falls between the ends, 0 to 1; Nothing outside the range.
        Friend Function Fraction(value As Double) As Double?
            If value < Minimum OrElse value > Maximum Then Return Nothing
            Return If(Maximum = Minimum, 0.5, (value - Minimum) / (Maximum - Minimum))
        End Function
    End Class

    Public Class ComponentDrawArgs
        Public ReadOnly Property Graphics As Graphics
        Public ReadOnly Property Bounds As Rectangle
        Public Sub New(graphics As Graphics, bounds As Rectangle)
            Me.Graphics = graphics
            Me.Bounds = bounds
        End Sub
    End Class

    ' A plot or an axis: the graph that holds it, which it repaints when it changes.
    Public MustInherit Class GraphPart
        Friend Graph As Control
    End Class

    Public MustInherit Class Axis
        Inherits GraphPart
        Public Property Mode As AxisMode
        Public Property Caption As String = ""
        Private _range As New Range(0, 10)

        ' A new range repaints the graph that holds the axis.
        Public Property Range As Range
            Get
                Return _range
            End Get
            Set(value As Range)
                _range = value
                If Graph IsNot Nothing Then Graph.Invalidate()
            End Set
        End Property

        ' Writes text into a layout rectangle of the page. Where a page unit is not a pixel of the
        ' device (a printed page, in 1/100 inch), the text is written in points: Mono's printing
        ' places text as though its page unit were a point, so that most of it fell off the page.
        Protected Shared Sub DrawText(g As Graphics, text As String, layout As RectangleF, format As StringFormat)
            Dim font = SystemFonts.DefaultFont
            Dim pointsPerUnit = font.GetHeight(72) / font.GetHeight(g)
            If Math.Round(72 / pointsPerUnit) = Math.Round(g.DpiY) Then
                g.DrawString(text, font, Brushes.Black, layout, format)
                Return
            End If
            Dim unit = g.PageUnit
            g.PageUnit = GraphicsUnit.Point
            g.DrawString(text, font, Brushes.Black, New RectangleF(layout.X * pointsPerUnit, layout.Y * pointsPerUnit, layout.Width * pointsPerUnit, layout.Height * pointsPerUnit), format)
            g.PageUnit = unit
        End Sub
    End Class

    Public Class XAxis
        Inherits Axis
        Public Sub Draw(args As ComponentDrawArgs, position As XAxisPosition)
            Dim b = args.Bounds
            Using f As New StringFormat With {.Alignment = StringAlignment.Center}
                DrawText(args.Graphics, Caption, New RectangleF(b.X, b.Bottom - 16, b.Width, 16), f)
            End Using
            DrawText(args.Graphics, Range.Minimum.ToString("G6"), New RectangleF(b.X, b.Y, b.Width, 16), StringFormat.GenericDefault)
            Using f As New StringFormat With {.Alignment = StringAlignment.Far}
                DrawText(args.Graphics, Range.Maximum.ToString("G6"), New RectangleF(b.X, b.Y, b.Width, 16), f)
            End Using
        End Sub
    End Class

    Public Class YAxis
        Inherits Axis
        Public Sub Draw(args As ComponentDrawArgs, position As YAxisPosition)
            Dim b = args.Bounds
            Using f As New StringFormat With {.Alignment = StringAlignment.Far}
                DrawText(args.Graphics, Range.Maximum.ToString("G6"), New RectangleF(b.X, b.Y, b.Width - 2, 16), f)
                DrawText(args.Graphics, Caption, New RectangleF(b.X, b.Y + b.Height \ 2 - 8, b.Width - 2, 32), f)
                DrawText(args.Graphics, Range.Minimum.ToString("G6"), New RectangleF(b.X, b.Bottom - 16, b.Width - 2, 16), f)
            End Using
        End Sub
    End Class

    Public Class ScatterPlot
        Inherits GraphPart
        Public Property PointColor As Color = Color.Red
        ''' <summary>
        ''' PointStyle is stored but never read in this stub, which draws every point as a diamond
        ''' outline, whereas Measurement Studio's ScatterPlot draws the point style that is set.
        ''' </summary>
        Public Property PointStyle As PointStyle
        ''' <summary>
        ''' ToolTipsEnabled is only stored, so this stub shows no tool tips, unlike Measurement
        ''' Studio, which shows a point's values when the mouse hovers over it and this is true.
        ''' </summary>
        Public Property ToolTipsEnabled As Boolean
        Public Property XAxis As XAxis
        Public Property YAxis As YAxis
        Friend XData As Double() = {}
        Friend YData As Double() = {}

        Public Sub PlotXY(xValues As Double(), yValues As Double())
            XData = xValues
            YData = yValues
            If Graph IsNot Nothing Then Graph.Invalidate()
        End Sub

        Public Sub Draw(args As ComponentDrawArgs)
            Dim b = args.Bounds
            Using pen As New Pen(PointColor)
                For i = 0 To Math.Min(XData.Length, YData.Length) - 1
                    Dim fx = XAxis.Range.Fraction(XData(i)), fy = YAxis.Range.Fraction(YData(i))
                    If fx.HasValue AndAlso fy.HasValue Then
                        Dim x = CInt(b.X + fx.Value * b.Width), y = CInt(b.Bottom - fy.Value * b.Height)
                        args.Graphics.DrawPolygon(pen, {New Point(x, y - 4), New Point(x + 4, y), New Point(x, y + 4), New Point(x - 4, y)})
                    End If
                Next
            End Using
        End Sub
    End Class

    Public Class ItemCollection(Of T)
        Inherits Collection(Of T)
        Public Sub AddRange(values As T())
            For Each value In values
                Add(value)
            Next
        End Sub
    End Class
End Namespace

Namespace NationalInstruments.UI.WindowsForms
    Public Class ScatterGraph
        Inherits Control
        Implements ISupportInitialize

        Public ReadOnly Property Plots As New PartCollection(Of ScatterPlot)(Me)
        Public ReadOnly Property XAxes As New PartCollection(Of XAxis)(Me)
        Public ReadOnly Property YAxes As New PartCollection(Of YAxis)(Me)
        ''' <summary>
        ''' UseColorGenerator is only stored, so each plot keeps its own PointColor in this stub,
        ''' whereas Measurement Studio gives plots generated colors when this is true.
        ''' </summary>
        Public Property UseColorGenerator As Boolean
        Public Property Caption As String = ""

        Public Sub New()
            DoubleBuffered = True
            BackColor = Color.White
        End Sub

        Public Sub ClearData()
            For Each plot In Plots
                plot.PlotXY({}, {})
            Next
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim g = e.Graphics, c = ClientRectangle
            Using f As New StringFormat With {.Alignment = StringAlignment.Center}
                g.DrawString(Caption, Font, Brushes.Black, New RectangleF(c.X, c.Y + 2, c.Width, 16), f)
            End Using
            Dim plotArea As New Rectangle(c.X + 60, c.Y + 20, c.Width - 70, c.Height - 56)
            If XAxes.Count > 0 Then XAxes(0).Draw(New ComponentDrawArgs(g, New Rectangle(plotArea.X, plotArea.Bottom + 2, plotArea.Width, 32)), XAxisPosition.Bottom)
            If YAxes.Count > 0 Then YAxes(0).Draw(New ComponentDrawArgs(g, New Rectangle(c.X, plotArea.Y, 60, plotArea.Height)), YAxisPosition.Left)
            g.DrawRectangle(Pens.Black, plotArea)
            For Each plot In Plots
                plot.Draw(New ComponentDrawArgs(g, plotArea))
            Next
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            SuspendLayout()
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            ResumeLayout()
        End Sub

        Public Class PartCollection(Of T As GraphPart)
            Inherits ItemCollection(Of T)
            Private ReadOnly owner As ScatterGraph
            Friend Sub New(owner As ScatterGraph)
                Me.owner = owner
            End Sub
            Protected Overrides Sub InsertItem(index As Integer, part As T)
                part.Graph = owner
                MyBase.InsertItem(index, part)
            End Sub
        End Class
    End Class
End Namespace
