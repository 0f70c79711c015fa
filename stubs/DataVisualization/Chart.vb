' Stand-in for the chart control (System.Windows.Forms.DataVisualization.Charting) that Mono
' lacks: Mono's assembly of that name is an empty shell whose Chart throws. This one holds only
' what Form2 and Form5 use, binds a DataSet to column series and paints them as plain grouped
' columns with their values, the X categories, the axis title and a legend.
Imports System.Collections.ObjectModel
Imports System.ComponentModel

Namespace System.Windows.Forms.DataVisualization.Charting

    Public Enum SeriesChartType
        Column
    End Enum

    Public Class Grid
        ''' <summary>
        ''' Enabled is stored, but OnPaint draws no grid lines either way, unlike the library chart,
        ''' which draws the major grid while it is enabled.
        ''' </summary>
        Public Property Enabled As Boolean = True
    End Class

    Public Class Axis
        Public Property Title As String = ""
        Public ReadOnly Property MajorGrid As New Grid
        Public ReadOnly Property MinorGrid As New Grid
    End Class

    Public Class ChartArea
        Public Property Name As String
        Public Property BackColor As Color = Color.White
        Public ReadOnly Property AxisX As New Axis
    End Class

    Public Class Legend
        Public Property Name As String
    End Class

    Public Class DataPoint
        Public Property AxisLabel As String
        Public Property YValues As Double()
    End Class

    Public Class Series
        Public Property Name As String
        Public Property ChartArea As String
        Public Property Legend As String
        Public Property ChartType As SeriesChartType
        Public Property Label As String
        Public Property Font As Font
        Public Property XValueMember As String
        Public Property YValueMembers As String
        Public ReadOnly Property Points As New List(Of DataPoint)
    End Class

    Public Class SeriesCollection
        Inherits Collection(Of Series)

        Public Overloads Function Add(name As String) As Series
            Dim s As New Series With {.Name = name}
            Add(s)
            Return s
        End Function

        Default Public Overloads ReadOnly Property Item(name As String) As Series
            Get
                For Each s As Series In Me
                    If s.Name = name Then Return s
                Next
                Throw New ArgumentException("No series named " & name)
            End Get
        End Property
    End Class

    Public Class Chart
        Inherits Control
        Implements ISupportInitialize

        Private Shared ReadOnly Palette As Color() = {Color.SteelBlue, Color.Orange, Color.SeaGreen, Color.IndianRed}

        Public ReadOnly Property ChartAreas As New List(Of ChartArea)
        Public ReadOnly Property Legends As New List(Of Legend)
        Public ReadOnly Property Series As New SeriesCollection
        Public Property DataSource As Object
        Public Property BackSecondaryColor As Color

        Public Sub New()
            DoubleBuffered = True
        End Sub

        ''' <summary>
        ''' Makes each series' points from the first table of the bound DataSet: a point a row, X
        ''' from XValueMember, Y from YValueMembers. An empty cell makes no point.
        ''' </summary>
        Public Sub DataBind()
            Dim table As DataTable = CType(DataSource, DataSet).Tables(0)
            For Each s As Series In Series
                s.Points.Clear()
                For Each row As DataRow In table.Rows
                    If Not IsDBNull(row(s.YValueMembers)) Then
                        s.Points.Add(New DataPoint With {.AxisLabel = CStr(row(s.XValueMember)), .YValues = {CDbl(row(s.YValueMembers))}})
                    End If
                Next
            Next
            Invalidate()
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim g As Graphics = e.Graphics
            g.Clear(BackColor)
            If ChartAreas.Count = 0 Then Return
            ' Every series is painted in this first area whatever its ChartArea name says, unlike
            ' the library chart, which places each series in the area it names.
            Dim area As ChartArea = ChartAreas(0)

            ' Categories in the order the points came, and the largest value for the scale.
            Dim categories As New List(Of String)
            Dim top As Double = 1
            For Each s As Series In Series
                For Each p As DataPoint In s.Points
                    If Not categories.Contains(p.AxisLabel) Then categories.Add(p.AxisLabel)
                    top = Math.Max(top, p.YValues(0))
                Next
            Next

            Dim legendWidth As Integer = If(Legends.Count > 0, 60, 0)
            Dim plot As New Rectangle(10, 20, Width - 30 - legendWidth, Height - 70)
            If plot.Width <= 0 OrElse plot.Height <= 0 Then Return
            Using back As New SolidBrush(area.BackColor)
                g.FillRectangle(back, plot)
            End Using
            g.DrawLine(Pens.Black, plot.Left, plot.Bottom, plot.Right, plot.Bottom)

            Dim center As New StringFormat With {.Alignment = StringAlignment.Center}
            Dim slot As Single = If(categories.Count > 0, CSng(plot.Width / categories.Count), 0)
            Dim columnWidth As Single = If(Series.Count > 0, slot * 0.8F / Series.Count, 0)
            For c As Integer = 0 To categories.Count - 1
                Dim x As Single = plot.Left + c * slot
                g.DrawString(categories(c), Font, Brushes.Black, New RectangleF(x, plot.Bottom + 2, slot, 16), center)
            Next
            g.DrawString(area.AxisX.Title, Font, Brushes.Black, New RectangleF(plot.Left, plot.Bottom + 22, plot.Width, 16), center)

            For k As Integer = 0 To Series.Count - 1
                Dim s As Series = Series(k)
                Using fill As New SolidBrush(Palette(k Mod Palette.Length))
                    For Each p As DataPoint In s.Points
                        Dim h As Single = CSng(p.YValues(0) / top * (plot.Height - 20))
                        Dim x As Single = plot.Left + categories.IndexOf(p.AxisLabel) * slot + slot * 0.1F + k * columnWidth
                        g.FillRectangle(fill, x, plot.Bottom - h, columnWidth, h)
                        ' Only a Label of exactly "#VALY" prints the Y value, and any other label
                        ' text prints nothing, unlike the library chart, which replaces keywords
                        ' found anywhere in the label text.
                        If s.Label = "#VALY" Then
                            g.DrawString(p.YValues(0).ToString(), If(s.Font, Font), Brushes.Black, New RectangleF(x - 10, plot.Bottom - h - 14, columnWidth + 20, 14), center)
                        End If
                    Next
                    If legendWidth > 0 Then
                        g.FillRectangle(fill, plot.Right + 8, plot.Top + k * 18, 10, 10)
                        g.DrawString(s.Name, Font, Brushes.Black, plot.Right + 20, plot.Top + k * 18 - 2)
                    End If
                End Using
            Next
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
